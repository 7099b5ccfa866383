Public Class ClsTbXRastehAccess

    ''' <summary>
    ''' Returns the rows of Tb105 that match every set field of the InfoTable, joined with And, or
    ''' every row when no field is set; on any exception it shows the message and returns an empty
    ''' ClsTbXRastehData.
    ''' </summary>
    Public Function _Search_ClsTbXRastehData(ByVal InfoClsTbXRastehData As ClsTbXRastehData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXRastehData
        Try
            ' Collects the WHERE fragments so that " And " is placed only between two conditions
            ' and never before the first one.
            Dim _StrCondition As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase
            With InfoClsTbXRastehData
                ' Takes the helper-built branch only when the caller gave no explicit database
                ' type and the current database is Network or Local_SqlExperss; an explicit type
                ' always takes the plain branch, even for those two kinds.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list comes from ClsTbXRastehData.GetSqlCommand, so a column added
                    ' to the data class must also be known there for this query to return it.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXRastehData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql &= " From Tb105"

                    ' A code of -1 means "not searched on", so a real code of -1 can never be used
                    ' as a filter.
                    If ._Code_TbXRasteh <> -1 Then
                        If _StrCondition <> String.Empty Then
                            _StrCondition &= " And "
                        End If
                        ' The condition text comes from the helper, while the parameter name added
                        ' below must match the "Code_TbXRasteh" name handed to it, or the query
                        ' will reference an unbound parameter.
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2085", "Code_TbXRasteh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Names and values go into two parallel lists, so each Add here must be
                        ' paired with exactly one Add to the value list in the same order.
                        _ClsDataBase._lstParameterName.Add("@Code_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> "" Then
                        If _StrCondition <> String.Empty Then
                            _StrCondition &= " And "
                        End If
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2086", "Text_TbXRasteh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXRasteh")
                        ' Text values pass through ClsGlobal._FixFarsi_Hokm here as in _Insert and
                        ' _Update, so a search compares against text that went through the same
                        ' step before it was stored.
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRasteh))
                    End If

                    If ._Index_TbXRasteh <> "" Then
                        If _StrCondition <> String.Empty Then
                            _StrCondition &= " And "
                        End If
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2087", "Index_TbXRasteh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRasteh))
                    End If
                Else
                    ' The plain branch selects through the caption form of GetSqlCommand and
                    ' compares columns directly with their parameters.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXRastehData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql &= " From Tb105"

                    If ._Code_TbXRasteh <> -1 Then
                        If _StrCondition <> String.Empty Then
                            _StrCondition &= " And "
                        End If
                        ' Example: code 5 and text "abc" with index empty and ID 0 give " WHERE
                        ' Col2085=@Code_TbXRasteh And Col2086=@Text_TbXRasteh" with two
                        ' parameters, 5 and the adjusted "abc".
                        _StrCondition &= "Col2085=@Code_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> "" Then
                        If _StrCondition <> String.Empty Then
                            _StrCondition &= " And "
                        End If
                        _StrCondition &= "Col2086=@Text_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRasteh))
                    End If

                    If ._Index_TbXRasteh <> "" Then
                        If _StrCondition <> String.Empty Then
                            _StrCondition &= " And "
                        End If
                        _StrCondition &= "Col2087=@Index_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRasteh))
                    End If
                End If


                ' The ID filter is shared by both branches and always written as a plain
                ' comparison; an ID of 0 means "not searched on".
                If ._ID_TbXRasteh <> 0 Then
                    If _StrCondition <> String.Empty Then
                        _StrCondition &= " And "
                    End If
                    _StrCondition &= "Col2084=@ID_TbXRasteh"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXRasteh")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXRasteh)
                End If
            End With

            ' Without any set field no WHERE is added, so the whole of Tb105 is read.
            If _StrCondition <> String.Empty Then
                _ClsDataBase._StrSql &= " WHERE " & _StrCondition
            End If

            ' The path is passed on only when an explicit database type was given; with None an
            ' empty path is sent whatever the caller supplied.
            Return _ClsDataBase._ReadData(New ClsTbXRastehData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            ' The caption of the message box is a fixed Farsi string; the caller sees only an
            ' empty result afterwards and cannot tell an error from no match.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXRastehData
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row holding the set fields and returns what _InsertData returns; it returns -1
    ''' when no field is set or when an exception is caught, without running any statement in either
    ''' case.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXRastehData As ClsTbXRastehData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' Becomes True after the first column is written, so that the " , " separator goes
            ' only between entries of the column and value lists.
            Dim _Condition As Boolean = False
            Dim _StrFeild As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            Dim _Str_col As String = String.Empty
            Dim _Str_Value As String = String.Empty
            Dim _Str_Com As String
            With InfoClsTbXRastehData
                ' Same branch choice as in the search, so a row written here through the helper
                ' form is read back through the matching helper form when the settings are the
                ' same.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXRasteh <> -1 Then
                        If _Condition = True Then
                            _Str_col &= _StrFeild
                            _Str_Value &= _StrFeild
                        End If
                        _Condition = True
                        _Str_col &= "Col2085"
                        ' In this branch the value placeholder is built by the helper from the
                        ' parameter name, while the column name is still written plainly into
                        ' _Str_col.
                        _Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXRasteh", "Code_TbXRasteh", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_col &= _StrFeild
                            _Str_Value &= _StrFeild
                        End If
                        _Condition = True
                        _Str_col &= "Col2086"
                        _Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXRasteh", "Text_TbXRasteh", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRasteh))
                    End If

                    If ._Index_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_col &= _StrFeild
                            _Str_Value &= _StrFeild
                        End If
                        _Condition = True
                        _Str_col &= "Col2087"
                        _Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXRasteh", "Index_TbXRasteh", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRasteh))
                    End If
                Else
                    ' Column and value lists are built side by side, so the nth column always
                    ' lines up with the nth value placeholder.
                    If ._Code_TbXRasteh <> -1 Then
                        If _Condition = True Then
                            _Str_col &= _StrFeild
                            _Str_Value &= _StrFeild
                        End If
                        _Condition = True
                        _Str_col &= "Col2085"
                        _Str_Value &= "@Code_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_col &= _StrFeild
                            _Str_Value &= _StrFeild
                        End If
                        _Condition = True
                        _Str_col &= "Col2086"
                        _Str_Value &= "@Text_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRasteh))
                    End If

                    If ._Index_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_col &= _StrFeild
                            _Str_Value &= _StrFeild
                        End If
                        _Condition = True
                        _Str_col &= "Col2087"
                        _Str_Value &= "@Index_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRasteh))
                    End If
                End If

            End With

            ' Both lists are empty together when code is -1 and text and index are empty, and an
            ' INSERT with empty parentheses is never sent.
            If _Str_col.Trim = String.Empty Or _Str_Value.Trim = String.Empty Then
                Return -1
            End If

            _Str_Com = String.Empty
            _Str_Com &= " Insert into Tb105"
            ' Example: text "x" and index "y" with code -1 give " Insert into Tb105 ( Col2086 ,
            ' Col2087 ) values ( @Text_TbXRasteh , @Index_TbXRasteh )".
            _Str_Com &= " ( " & _Str_col & " ) values ( " & _Str_Value & " )"
            _ClsDataBase._StrSql = _Str_Com
            ' The ID column Col2084 is never written by this method; its value is left to the
            ' database and to whatever _InsertData returns.
            Return _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Sets only the fields of the InfoTable that differ from their unset marker on the row whose
    ''' Col2084 equals _ID_TbXRasteh; it returns False without executing when no field is set, and
    ''' False on any exception.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXRastehData As ClsTbXRastehData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _Str_Com As String = String.Empty
            Dim _Condition As Boolean = False
            Dim _StrFeild As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            ' The SET list is appended straight onto the command text, with _Condition deciding
            ' whether a " , " comes first.
            _Str_Com &= " Update Tb105 Set "

            With InfoClsTbXRastehData
                ' The helper form builds each "column = value" pair from the column name and the
                ' parameter name, so the two names passed must match the parameter added on the
                ' following lines.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXRasteh <> -1 Then
                        If _Condition = True Then
                            _Str_Com &= _StrFeild
                        End If
                        _Condition = True
                        _Str_Com &= ClsGlobal._GetString_EncryptByPassPhrase("Col2085", "Code_TbXRasteh", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_Com &= _StrFeild
                        End If
                        _Condition = True
                        _Str_Com &= ClsGlobal._GetString_EncryptByPassPhrase("Col2086", "Text_TbXRasteh", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRasteh))
                    End If

                    If ._Index_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_Com &= _StrFeild
                        End If
                        _Condition = True
                        _Str_Com &= ClsGlobal._GetString_EncryptByPassPhrase("Col2087", "Index_TbXRasteh", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRasteh))
                    End If
                Else
                    If ._Code_TbXRasteh <> -1 Then
                        If _Condition = True Then
                            _Str_Com &= _StrFeild
                        End If
                        _Condition = True
                        _Str_Com &= "Col2085=@Code_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_Com &= _StrFeild
                        End If
                        _Condition = True
                        _Str_Com &= "Col2086=@Text_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRasteh))
                    End If

                    If ._Index_TbXRasteh <> "" Then
                        If _Condition = True Then
                            _Str_Com &= _StrFeild
                        End If
                        _Condition = True
                        _Str_Com &= "Col2087=@Index_TbXRasteh"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXRasteh")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRasteh))
                    End If
                End If

                ' The row key is always bound from _ID_TbXRasteh, with no check for 0, so an ID of
                ' 0 updates whatever rows have Col2084 equal to 0.
                _Str_Com &= " Where Col2084=@Col2084"
                _ClsDataBase._lstParameterName.Add("@Col2084")
                _ClsDataBase._lstParameterValue.Add(._ID_TbXRasteh)
            End With
            ' Checked after the WHERE text is added, so a command that would have an empty SET
            ' list is built but never run.
            If _Condition = False Then
                Return False
            End If
            _ClsDataBase._StrSql = _Str_Com
            ' As in the other methods, the path reaches the database layer only when a database
            ' type was given explicitly.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the rows of Tb105 whose Col2084 equals NSerial, returning the result of
    ''' _ExecuteData, or False after showing the message on an exception.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            ' The serial is written into the text directly, with no parameter, so both parameter
            ' lists stay empty for this call.
            _ClsDataBase._StrSql = " Delete From Tb105 Where Col2084  =  " & NSerial
            ' Unlike the other methods, the path is passed on as given, even when the database
            ' type is None.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
