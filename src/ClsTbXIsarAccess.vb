Public Class ClsTbXIsarAccess

#Region "Search"
    Public Function _Search_ClsTbXIsarData(ByVal InfoClsTbXIsarData As ClsTbXIsarData.InfoTable,
                                           Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None,
                                           Optional ByVal _StrPath As String = "") As ClsTbXIsarData
        Try
            ' Collects the conditions separately, so that " WHERE " is added only when at least
            ' one exists, and " And " only between two conditions.
            Dim _StrWhere As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase
            With InfoClsTbXIsarData
                ' Passing any explicit database type selects the plain comparisons below, even for
                ' a server database. The select list also changes with this choice, between
                ' _Select_Source_By_DecryptByPassPhrase and _Select_Source_By_Caption.
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                    _ClsDataBase._StrSql &= " Select " & ClsTbXIsarData.GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql &= " From Tb95"

                    ' -1 marks the code as unset, so a code of -1 can never be searched for.
                    If ._Code_TbXIsar <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If

                        ' The helper gets the column, the parameter name without "@" and
                        ' _Select_Condition. The parameter added next must carry that same name
                        ' with "@".
                        _StrWhere &= _GetString_DecryptByPassPhrase("Col2040", "Code_TbXIsar", _TypeItem._Select_Condition)
                        ' Names and values go into two parallel lists and are always added in
                        ' pairs, so the same index in both lists refers to the same parameter.
                        _ClsDataBase._lstParameterName.Add("@Code_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXIsar)
                    End If
                    If ._Text_TbXIsar <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If

                        _StrWhere &= _GetString_DecryptByPassPhrase("Col2041", "Text_TbXIsar", _TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXIsar")
                        ' Text values pass through _FixFarsi_Hokm before binding, here and in
                        ' Insert and Update, so stored and searched text go through the same step.
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXIsar))
                    End If
                    If ._Index_TbXIsar <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If

                        _StrWhere &= _GetString_DecryptByPassPhrase("Col2042", "Index_TbXIsar", _TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXIsar))
                    End If

                Else
                    ' Reached when a database type is given, or when the current database is
                    ' neither Network nor Local_SqlExperss.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXIsarData.GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql &= " From Tb95"
                    If ._Code_TbXIsar <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If
                        _StrWhere &= "Col2040=@Code_TbXIsar"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXIsar)
                    End If
                    If ._Text_TbXIsar <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If
                        _StrWhere &= "Col2041=@Text_TbXIsar"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXIsar))
                    End If
                    If ._Index_TbXIsar <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere &= " And "
                        End If
                        _StrWhere &= "Col2042=@Index_TbXIsar"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXIsar))
                    End If
                End If

                ' The ID condition sits outside the branch and is always a plain comparison. 0
                ' means unset, so an ID of 0 is never searched for.
                If ._ID_TbXIsar <> 0 Then
                    If _StrWhere <> String.Empty Then
                        _StrWhere &= " And "
                    End If
                    _StrWhere &= "Col2039=@ID_TbXIsar"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXIsar")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXIsar)
                End If


            End With

            If _StrWhere <> String.Empty Then
                _ClsDataBase._StrSql &= " WHERE " & _StrWhere
            End If

            ' The path is passed only when a database type was named. With the default None, an
            ' empty string is passed whatever _StrPath holds.
            Return _ClsDataBase._ReadData(New ClsTbXIsarData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            ' On error the caller gets a fresh, empty ClsTbXIsarData after the message box, not an
            ' exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXIsarData
        End Try
    End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' Inserts one row made only from the set fields. The ID column Col2039 is never written here.
    ''' Returns whatever _InsertData returns, or -1 when nothing is set or an exception occurs.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXIsarData As ClsTbXIsarData.InfoTable,
                            Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None,
                            Optional ByVal _StrPath As String = "") As Long
        Try

            ' _Flag becomes True after the first field is written, so each later field is preceded
            ' by a comma in both the field list and the value list.
            Dim _Flag As Boolean = False
            Dim _StrComma As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            Dim _StrField As String = String.Empty
            Dim _StrValue As String = String.Empty
            With InfoClsTbXIsarData
                ' Uses the same branch rule as the search. Both lists are always extended
                ' together, so field and value positions stay aligned.
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXIsar <> -1 Then
                        If _Flag = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _Flag = True
                        _StrField &= "Col2040"
                        ' The helper's second argument is the bare parameter name, which matches
                        ' the "@" name added just after it.
                        _StrValue &= _GetString_EncryptByPassPhrase("Code_TbXIsar", "Code_TbXIsar", _TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXIsar)
                    End If
                    If ._Text_TbXIsar <> String.Empty Then
                        If _Flag = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _Flag = True
                        _StrField &= "Col2041"
                        _StrValue &= _GetString_EncryptByPassPhrase("Text_TbXIsar", "Text_TbXIsar", _TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXIsar))
                    End If
                    If ._Index_TbXIsar <> String.Empty Then
                        If _Flag = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _Flag = True
                        _StrField &= "Col2042"
                        _StrValue &= _GetString_EncryptByPassPhrase("Index_TbXIsar", "Index_TbXIsar", _TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXIsar))
                    End If
                Else

                    ' Example (plain form, Code 5, Text "a", Index empty): " Insert into Tb95 (
                    ' Col2040 , Col2041 ) values ( @Code_TbXIsar , @Text_TbXIsar )" with two
                    ' parameters.
                    If ._Code_TbXIsar <> -1 Then
                        If _Flag = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _Flag = True
                        _StrField &= "Col2040"
                        _StrValue &= "@Code_TbXIsar"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXIsar)
                    End If

                    If ._Text_TbXIsar <> String.Empty Then
                        If _Flag = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _Flag = True
                        _StrField &= "Col2041"
                        _StrValue &= "@Text_TbXIsar"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXIsar))
                    End If

                    If ._Index_TbXIsar <> String.Empty Then
                        If _Flag = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _Flag = True
                        _StrField &= "Col2042"
                        _StrValue &= "@Index_TbXIsar"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXIsar))
                    End If
                End If

            End With

            ' If every field is unset, the method returns -1 without contacting the database.
            If _StrField.Trim = String.Empty Or _StrValue.Trim = String.Empty Then Return -1

            Dim _StrSql As String = String.Empty
            _StrSql &= " Insert into Tb95"
            ' The field list and value list are used exactly as built above, so their order must
            ' match the order in which parameters were added.
            _StrSql &= " ( " & _StrField & " ) values ( " & _StrValue & " )"

            _ClsDataBase._StrSql = _StrSql
            Return _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' Failure also yields -1, the same as the nothing-to-insert case.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
#End Region

#Region "Update"
    ''' <summary>
    ''' Sets the given fields on the row whose Col2039 equals the info's ID. Unset fields keep their
    ''' stored values. Returns False without running anything when no field is set.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXIsarData As ClsTbXIsarData.InfoTable,
                            Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None,
                            Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrSql As String = String.Empty
            Dim _Flag As Boolean = False
            Dim _StrComma As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            ' SET items are appended straight onto the statement, with _Flag deciding whether a
            ' comma comes first.
            _StrSql &= " Update Tb95 Set "
            With InfoClsTbXIsarData
                ' Uses the same branch rule as Search and Insert, with _Update_Value given to the
                ' pass-phrase helper.
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXIsar <> -1 Then
                        If _Flag = True Then
                            _StrSql &= _StrComma
                        End If
                        _Flag = True
                        _StrSql &= _GetString_EncryptByPassPhrase("Col2040", "Code_TbXIsar", _TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXIsar)
                    End If
                    If ._Text_TbXIsar <> String.Empty Then
                        If _Flag = True Then
                            _StrSql &= _StrComma
                        End If
                        _Flag = True
                        _StrSql &= _GetString_EncryptByPassPhrase("Col2041", "Text_TbXIsar", _TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXIsar))
                    End If
                    If ._Index_TbXIsar <> String.Empty Then
                        If _Flag = True Then
                            _StrSql &= _StrComma
                        End If
                        _Flag = True
                        _StrSql &= _GetString_EncryptByPassPhrase("Col2042", "Index_TbXIsar", _TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXIsar")
                        _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXIsar))
                    End If
                Else
                ' Example (Code -1, Text "x", Index "y"): " Update Tb95 Set Col2041=@Text_TbXIsar
                ' , Col2042=@Index_TbXIsar Where Col2039=@Col2039".
                If ._Code_TbXIsar <> -1 Then
                    If _Flag = True Then
                        _StrSql &= _StrComma
                    End If
                    _Flag = True
                    _StrSql &= "Col2040=@Code_TbXIsar"
                    _ClsDataBase._lstParameterName.Add("@Code_TbXIsar")
                    _ClsDataBase._lstParameterValue.Add(._Code_TbXIsar)
                End If
                If ._Text_TbXIsar <> String.Empty Then
                    If _Flag = True Then
                        _StrSql &= _StrComma
                    End If
                    _Flag = True
                    _StrSql &= "Col2041=@Text_TbXIsar"
                    _ClsDataBase._lstParameterName.Add("@Text_TbXIsar")
                    _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXIsar))
                End If
                If ._Index_TbXIsar <> String.Empty Then
                    If _Flag = True Then
                        _StrSql &= _StrComma
                    End If
                    _Flag = True
                    _StrSql &= "Col2042=@Index_TbXIsar"
                    _ClsDataBase._lstParameterName.Add("@Index_TbXIsar")
                    _ClsDataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXIsar))
                End If

                End If

                ' With no field set, no SQL is sent at all. The parameter here is
                ' named @Col2039, while the search uses @ID_TbXIsar for the same column.
                If _Flag = False Then Return False
                ' The WHERE is added only after at least one SET item exists, so the statement is
                ' never left with an empty SET.
                _StrSql &= " Where Col2039=@Col2039"
                _ClsDataBase._lstParameterName.Add("@Col2039")
                ' The ID is bound as is, with no check for 0 as in the search. An ID of 0
                ' therefore targets rows whose Col2039 is 0.
                _ClsDataBase._lstParameterValue.Add(._ID_TbXIsar)

            End With

            _ClsDataBase._StrSql = _StrSql
            ' Returns the Boolean from _ExecuteData. The path is passed only when a database type
            ' was named.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Removes the rows whose Col2039 equals NSerial. Returns the result of _ExecuteData, or False
    ''' on error.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long,
                            Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None,
                            Optional ByVal _StrPath As String = "") As Boolean
        Try

            Dim _ClsDataBase As New ClsDataBase
            ' The serial is written directly into the SQL text, not bound as a parameter. Because
            ' it is a Long, it always appears as digits.
            _ClsDataBase._StrSql = " Delete From Tb95 Where Col2039  =  " & NSerial
            ' Unlike the other three methods, _StrPath is passed as given even when the database
            ' type is None.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region

End Class
