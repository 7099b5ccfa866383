Public Class ClsTbXMadrakExtraAccess
    Public Function _Search_ClsTbXMadrakExtraData(ByVal InfoClsTbXMadrakExtraData As ClsTbXMadrakExtraData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXMadrakExtraData
        Try
            Dim _WhereString As String = ""
            Dim _DB As New ClsDataBase
            With InfoClsTbXMadrakExtraData

                ' The pass-phrase branch is taken only when the caller leaves the type as None.
                ' Any explicit type forces the plain branch, even if the global database is
                ' Network. The same test appears in _Insert and _Update, so all three methods pick
                ' the same column form for a given call.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list itself comes from GetSqlCommand in its decrypting form, so
                    ' columns are read back through the same pass-phrase scheme used to write
                    ' them.
                    _DB._StrSql &= " Select " & ClsTbXMadrakExtraData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _DB._StrSql &= " From Tb99"
                    ' -1 is the "not set" sentinel for Code, so a real code of -1 can never be
                    ' used as a filter.
                    If ._Code_TbXMadrakExtra <> -1 Then

                        If _WhereString <> "" Then _WhereString &= " And "
                        ' The helper gets the column and the parameter name without "@". The name
                        ' added to the list just below must match the one the fragment refers to.
                        _WhereString &= ClsGlobal._GetString_DecryptByPassPhrase("Col2059", "Code_TbXMadrakExtra", ClsGlobal._TypeItem._Select_Condition)
                        ' Names and values are kept as two parallel lists, so each Add pair must
                        ' stay together and in the same order.
                        _DB._lstParameterName.Add("@Code_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(._Code_TbXMadrakExtra)

                    End If

                    If ._Text_TbXMadrakExtra <> "" Then

                        If _WhereString <> "" Then _WhereString &= " And "
                        _WhereString &= ClsGlobal._GetString_DecryptByPassPhrase("Col2060", "Text_TbXMadrakExtra", ClsGlobal._TypeItem._Select_Condition)
                        _DB._lstParameterName.Add("@Text_TbXMadrakExtra")
                        ' Text values go through _FixFarsi_Hokm before binding. _Insert and
                        ' _Update apply the same call, so searched and stored text pass through
                        ' the same normalization.
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrakExtra))

                    End If

                    If ._Index_TbXMadrakExtra <> "" Then

                        If _WhereString <> "" Then _WhereString &= " And "
                        _WhereString &= ClsGlobal._GetString_DecryptByPassPhrase("Col2061", "Index_TbXMadrakExtra", ClsGlobal._TypeItem._Select_Condition)
                        _DB._lstParameterName.Add("@Index_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrakExtra))

                    End If

                Else
                    ' The plain branch uses the caption form of the select list and compares raw
                    ' columns directly.
                    _DB._StrSql &= " Select " & ClsTbXMadrakExtraData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _DB._StrSql &= " From Tb99"
                    If ._Code_TbXMadrakExtra <> -1 Then

                        If _WhereString <> "" Then _WhereString &= " And "
                        _WhereString &= "Col2059=@Code_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Code_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(._Code_TbXMadrakExtra)

                    End If

                    If ._Text_TbXMadrakExtra <> "" Then

                        If _WhereString <> "" Then _WhereString &= " And "
                        _WhereString &= "Col2060=@Text_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Text_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrakExtra))

                    End If

                    If ._Index_TbXMadrakExtra <> "" Then

                        If _WhereString <> "" Then _WhereString &= " And "
                        _WhereString &= "Col2061=@Index_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Index_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrakExtra))

                    End If

                End If
                ' The ID filter is added in both branches, always as plain Col2058 text, and after
                ' the other conditions. Comparing with Nothing tests against the type's default
                ' value, so a default ID adds no filter.
                If ._ID_TbXMadrakExtra <> Nothing Then

                    If _WhereString <> "" Then _WhereString &= " And "
                    _WhereString &= "Col2058=@ID_TbXMadrakExtra"
                    _DB._lstParameterName.Add("@ID_TbXMadrakExtra")
                    _DB._lstParameterValue.Add(._ID_TbXMadrakExtra)

                End If
            End With
            ' With no conditions there is no WHERE clause, and every row of Tb99 is read.
            If _WhereString <> "" Then _DB._StrSql &= " WHERE " & _WhereString
            ' The path is forwarded only when an explicit database type is given; with None an
            ' empty path is sent. IIf returns Object, which the call converts implicitly.
            Return CType(_DB._ReadData(New ClsTbXMadrakExtraData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), ClsTbXMadrakExtraData)
        Catch ex As Exception
            ' On failure an empty ClsTbXMadrakExtraData is returned, which a caller cannot tell
            ' apart from a search with no matches.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXMadrakExtraData
        End Try
    End Function

    ''' <summary>
    ''' Returns -1 when no field is set or when an error occurs; otherwise it returns whatever
    ''' _InsertData reports.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXMadrakExtraData As ClsTbXMadrakExtraData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' One flag controls the separator for both the field list and the value list, so the
            ' two lists always gain entries in step.
            Dim _Check As Boolean = False
            Dim _Comma As String = " , "
            Dim _DB As New ClsDataBase
            Dim _ExStrFiald As String = "", _ExStrValue As String = ""
            With InfoClsTbXMadrakExtraData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXMadrakExtra <> -1 Then
                        ' In a single-line If, statements after the colon belong to the Then part,
                        ' so both lists get a comma only when an earlier field was added.
                        If _Check Then _ExStrFiald &= _Comma : _ExStrValue &= _Comma
                        _Check = True
                        _ExStrFiald &= "Col2059"
                        ' In this mode the value slot holds the helper's fragment for the
                        ' parameter, not the bare "@Code_TbXMadrakExtra".
                        _ExStrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXMadrakExtra", "Code_TbXMadrakExtra", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Code_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(._Code_TbXMadrakExtra)
                    End If

                    If ._Text_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStrFiald &= _Comma : _ExStrValue &= _Comma
                        _Check = True
                        _ExStrFiald &= "Col2060"
                        _ExStrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXMadrakExtra", "Text_TbXMadrakExtra", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Text_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrakExtra))
                    End If

                    If ._Index_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStrFiald &= _Comma : _ExStrValue &= _Comma
                        _Check = True
                        _ExStrFiald &= "Col2061"
                        _ExStrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXMadrakExtra", "Index_TbXMadrakExtra", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Index_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrakExtra))
                    End If

                Else
                    If ._Code_TbXMadrakExtra <> -1 Then
                        If _Check Then _ExStrFiald &= _Comma : _ExStrValue &= _Comma
                        _Check = True
                        _ExStrFiald &= "Col2059"
                        _ExStrValue &= "@Code_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Code_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(._Code_TbXMadrakExtra)
                    End If

                    If ._Text_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStrFiald &= _Comma : _ExStrValue &= _Comma
                        _Check = True
                        _ExStrFiald &= "Col2060"
                        _ExStrValue &= "@Text_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Text_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrakExtra))
                    End If

                    If ._Index_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStrFiald &= _Comma : _ExStrValue &= _Comma
                        _Check = True
                        _ExStrFiald &= "Col2061"
                        _ExStrValue &= "@Index_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Index_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrakExtra))
                    End If

                End If
            End With

            ' With no set fields the method returns -1 before touching the database, which is the
            ' same value used for an exception.
            If _ExStrFiald.Trim = "" Or _ExStrValue.Trim = "" Then Return -1
            Dim _Str As String = ""
            _Str &= " Insert into Tb99"
            ' For example, in the plain branch with Code=3 and Text="x", this gives " Insert into
            ' Tb99 ( Col2059 , Col2060 ) values ( @Code_TbXMadrakExtra , @Text_TbXMadrakExtra )".
            _Str &= " ( " & _ExStrFiald & " ) values ( " & _ExStrValue & " )"
            _DB._StrSql = _Str
            Return _DB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Only set fields are written; unset ones keep their stored values. The target row is chosen
    ''' by the record's ID.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXMadrakExtraData As ClsTbXMadrakExtraData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ExStr As String = ""
            Dim _Check As Boolean = False
            Dim _Comma As String = " , "
            Dim _DB As New ClsDataBase
            ' The SET list is appended field by field after this prefix, with the same comma flag
            ' pattern as _Insert.
            _ExStr &= " Update Tb99 Set "
            With InfoClsTbXMadrakExtraData

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXMadrakExtra <> -1 Then
                        If _Check Then _ExStr &= _Comma
                        _Check = True
                        ' The update-value fragment pairs column Col2059 with the Code parameter,
                        ' so the value is written in its pass-phrase form in this mode.
                        _ExStr &= ClsGlobal._GetString_EncryptByPassPhrase("Col2059", "Code_TbXMadrakExtra", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Code_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(._Code_TbXMadrakExtra)
                    End If

                    If ._Text_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStr &= _Comma
                        _Check = True
                        _ExStr &= ClsGlobal._GetString_EncryptByPassPhrase("Col2060", "Text_TbXMadrakExtra", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Text_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrakExtra))
                    End If

                    If ._Index_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStr &= _Comma
                        _Check = True
                        _ExStr &= ClsGlobal._GetString_EncryptByPassPhrase("Col2061", "Index_TbXMadrakExtra", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Index_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrakExtra))
                    End If

                Else
                    If ._Code_TbXMadrakExtra <> -1 Then
                        If _Check Then _ExStr &= _Comma
                        _Check = True
                        _ExStr &= "Col2059=@Code_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Code_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(._Code_TbXMadrakExtra)
                    End If

                    If ._Text_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStr &= _Comma
                        _Check = True
                        _ExStr &= "Col2060=@Text_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Text_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrakExtra))
                    End If

                    If ._Index_TbXMadrakExtra <> "" Then
                        If _Check Then _ExStr &= _Comma
                        _Check = True
                        _ExStr &= "Col2061=@Index_TbXMadrakExtra"
                        _DB._lstParameterName.Add("@Index_TbXMadrakExtra")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrakExtra))
                    End If

                End If
                ' With nothing to set the method returns False before any WHERE clause or database
                ' call; returning inside With leaves the method directly.
                If Not _Check Then Return False
                ' The row key is always bound last, under its own @Col2058 name. The ID is not
                ' checked, so a default ID targets rows whose Col2058 equals that default.
                _ExStr &= " Where Col2058=@Col2058"
                _DB._lstParameterName.Add("@Col2058")
                _DB._lstParameterValue.Add(._ID_TbXMadrakExtra)
            End With
            _DB._StrSql = _ExStr
            ' The Boolean result comes straight from _ExecuteData.
            Return _DB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes by the Col2058 key in every mode. Col2058 is not one of the pass-phrase fields
    ''' handled by the search, insert and update branches.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _DB As New ClsDataBase
            ' The Long is formatted straight into the SQL text, so no parameter lists are filled
            ' for this statement.
            _DB._StrSql = " Delete From Tb99 Where Col2058  =  " & NSerial
            ' Here the path is forwarded as given, whatever _Var_TypeDataBase is.
            Return _DB._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
