Public Class ClsTbXRESHJOBAccess
    ''' <summary>
    ''' Joins one condition per set field with " And ", so a row must match all of them. With no
    ''' field set it reads the whole table. Example: Code=5 with Text, Index and ID unset gives "
    ''' Select ... From Tb106 WHERE " plus the single Code condition.
    ''' </summary>
    Public Function _Search_ClsTbXRESHJOBData(ByVal InfoClsTbXRESHJOBData As ClsTbXRESHJOBData.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXRESHJOBData
        Try
            Dim Str_Where As String = String.Empty
            Dim objDB As New ClsDataBase
            With InfoClsTbXRESHJOBData
                ' The first form applies only when the caller left the type as None. An explicit
                ' type, even Network, always takes the plain form below.
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                    ' The select list comes from GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase, while the plain form asks for
                    ' _Select_Source_By_Caption.
                    objDB._StrSql &= " Select " & ClsTbXRESHJOBData.GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    objDB._StrSql &= " From Tb106"

                    ' -1 means "not set" for Code, so this method cannot search for a Code of -1.
                    If ._Code_TbXRESHJOB <> -1 Then
                        ' " And " is added only when a condition is already present, so the joined
                        ' text never begins with a separator.
                        If Not Str_Where = String.Empty Then
                            Str_Where &= " And "
                        End If
                        ' The helper builds the condition text from the column name and the
                        ' parameter name, for use in a select condition.
                        Str_Where &= _GetString_DecryptByPassPhrase("Col2089", "Code_TbXRESHJOB", _TypeItem._Select_Condition, False, "", False)
                        ' Each name is added together with its value, which keeps the two lists
                        ' aligned by index.
                        objDB._lstParameterName.Add("@Code_TbXRESHJOB")
                        objDB._lstParameterValue.Add(._Code_TbXRESHJOB)
                    End If

                    If Not ._Text_TbXRESHJOB = String.Empty Then
                        If Not Str_Where = String.Empty Then
                            Str_Where &= " And "
                        End If
                        Str_Where &= _GetString_DecryptByPassPhrase("Col2090", "Text_TbXRESHJOB", _TypeItem._Select_Condition, False, "", False)
                        objDB._lstParameterName.Add("@Text_TbXRESHJOB")
                        ' Text and Index values go through _FixFarsi_Hokm before binding, here and
                        ' in insert and update alike, so searched and stored strings receive the
                        ' same transform. Code and ID are bound unchanged.
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXRESHJOB))
                    End If

                    If Not ._Index_TbXRESHJOB = String.Empty Then
                        If Not Str_Where = String.Empty Then
                            Str_Where &= " And "
                        End If
                        Str_Where &= _GetString_DecryptByPassPhrase("Col2091", "Index_TbXRESHJOB", _TypeItem._Select_Condition, False, "", False)
                        objDB._lstParameterName.Add("@Index_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXRESHJOB))
                    End If

                Else
                    objDB._StrSql &= " Select " & ClsTbXRESHJOBData.GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                    objDB._StrSql &= " From Tb106"
                    If ._Code_TbXRESHJOB <> -1 Then
                        If Not Str_Where = String.Empty Then
                            Str_Where &= " And "
                        End If
                        ' In the plain form the column is compared directly with the parameter.
                        Str_Where &= "Col2089=@Code_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Code_TbXRESHJOB")
                        objDB._lstParameterValue.Add(._Code_TbXRESHJOB)
                    End If

                    If Not ._Text_TbXRESHJOB = String.Empty Then
                        If Not Str_Where = String.Empty Then
                            Str_Where &= " And "
                        End If
                        Str_Where &= "Col2090=@Text_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Text_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXRESHJOB))
                    End If

                    If Not ._Index_TbXRESHJOB = String.Empty Then
                        If Not Str_Where = String.Empty Then
                            Str_Where &= " And "
                        End If
                        Str_Where &= "Col2091=@Index_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Index_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXRESHJOB))
                    End If

                End If
                ' The ID filter sits outside both branches, so it is always the plain
                ' "Col2088=@ID_TbXRESHJOB" and comes after the other conditions. An ID equal to
                ' Nothing, its type's default value, adds no filter.
                If ._ID_TbXRESHJOB <> Nothing Then
                    If Not Str_Where = String.Empty Then
                        Str_Where &= " And "
                    End If
                    Str_Where &= "Col2088=@ID_TbXRESHJOB"
                    objDB._lstParameterName.Add("@ID_TbXRESHJOB")
                    objDB._lstParameterValue.Add(._ID_TbXRESHJOB)
                End If

            End With
            ' Without any condition no WHERE clause is written, and every row of Tb106 is
            ' returned.
            If Not Str_Where = String.Empty Then
                objDB._StrSql &= " WHERE " & Str_Where
            End If

            ' With type None an empty path is passed, so _StrPath reaches _ReadData only when the
            ' caller names a database type.
            Return objDB._ReadData(New ClsTbXRESHJOBData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception
            ' Any failure shows the message and returns a new ClsTbXRESHJOBData, so callers get an
            ' object rather than an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXRESHJOBData
        End Try
    End Function

    ''' <summary>
    ''' Returns the value from _InsertData, or -1 when no field is set or an error occurs. Col2088
    ''' never appears in the column list, so the insert does not write it.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXRESHJOBData As ClsTbXRESHJOBData.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            Dim HasField As Boolean = False
            Dim Comma As String = " , "
            Dim objDB As New ClsDataBase

            Dim StrField As String = String.Empty
            Dim StrValue As String = String.Empty

            With InfoClsTbXRESHJOBData
                ' Uses the same branch rule as the search: the value expression is produced by a
                ' helper only with no explicit type and a Network or Local_SqlExperss current
                ' database.
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXRESHJOB <> -1 Then
                        ' HasField records that a column has already been written, so the separator
                        ' only goes before the second and later items. Example: Code=5, Text set,
                        ' Index empty gives "Col2089 , Col2090" and "@Code_TbXRESHJOB ,
                        ' @Text_TbXRESHJOB".
                        If HasField Then
                            StrField &= Comma
                            StrValue &= Comma
                        End If
                        HasField = True
                        StrField &= "Col2089"
                        ' The encrypt helper is given the parameter name twice, with
                        ' _Insert_Value, and its result fills the values list in the same position
                        ' as the column name.
                        StrValue &= _GetString_EncryptByPassPhrase("Code_TbXRESHJOB", "Code_TbXRESHJOB", _TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@Code_TbXRESHJOB")
                        objDB._lstParameterValue.Add(._Code_TbXRESHJOB)
                    End If
                    If Not ._Text_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrField &= Comma
                            StrValue &= Comma
                        End If
                        HasField = True
                        StrField &= "Col2090"
                        StrValue &= _GetString_EncryptByPassPhrase("Text_TbXRESHJOB", "Text_TbXRESHJOB", _TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@Text_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXRESHJOB))
                    End If
                    If Not ._Index_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrField &= Comma
                            StrValue &= Comma
                        End If
                        HasField = True
                        StrField &= "Col2091"
                        StrValue &= _GetString_EncryptByPassPhrase("Index_TbXRESHJOB", "Index_TbXRESHJOB", _TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@Index_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXRESHJOB))
                    End If

                Else
                    If ._Code_TbXRESHJOB <> -1 Then
                        If HasField Then
                            StrField &= Comma
                            StrValue &= Comma
                        End If
                        HasField = True
                        StrField &= "Col2089"
                        ' In the plain form the value is just the parameter placeholder.
                        StrValue &= "@Code_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Code_TbXRESHJOB")
                        objDB._lstParameterValue.Add(._Code_TbXRESHJOB)
                    End If
                    If Not ._Text_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrField &= Comma
                            StrValue &= Comma
                        End If
                        HasField = True
                        StrField &= "Col2090"
                        StrValue &= "@Text_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Text_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXRESHJOB))
                    End If
                    If Not ._Index_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrField &= Comma
                            StrValue &= Comma
                        End If
                        HasField = True
                        StrField &= "Col2091"
                        StrValue &= "@Index_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Index_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXRESHJOB))
                    End If

                End If
            End With
            ' With no field set, the method returns -1 before touching the database, the same
            ' value the error path returns.
            If StrField.Trim = String.Empty Or StrValue.Trim = String.Empty Then Return -1
            Dim StrIns As String = String.Empty
            StrIns &= " Insert into Tb106"
            ' Example in the plain form, with Code and Text set: " Insert into Tb106 ( Col2089 ,
            ' Col2090 ) values ( @Code_TbXRESHJOB , @Text_TbXRESHJOB )".
            StrIns &= " ( " & StrField & " ) values ( " & StrValue & " )"
            objDB._StrSql = StrIns
            ' The path is blanked when the type is None, as in the search.
            Return objDB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Updates the row whose Col2088 equals _ID_TbXRESHJOB. A Code of -1 or an empty string leaves
    ''' that column unchanged, so this method cannot set a column to those values. With no field
    ''' set nothing is sent and False is returned.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXRESHJOBData As ClsTbXRESHJOBData.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim StrUpdate As String = String.Empty
            Dim HasField As Boolean = False
            Dim Comma As String = " , "
            Dim objDB As New ClsDataBase
            ' The statement prefix is written before it is known whether any field is set. The
            ' early return further down makes sure that a bare prefix is never executed.
            StrUpdate &= " Update Tb106 Set "
            With InfoClsTbXRESHJOBData
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXRESHJOB <> -1 Then
                        If HasField Then
                            StrUpdate &= Comma
                        End If
                        HasField = True
                        ' For update, the encrypt helper gets the column name and the parameter
                        ' name with _Update_Value, unlike insert, which passes the parameter name
                        ' twice.
                        StrUpdate &= _GetString_EncryptByPassPhrase("Col2089", "Code_TbXRESHJOB", _TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@Code_TbXRESHJOB")
                        objDB._lstParameterValue.Add(._Code_TbXRESHJOB)
                    End If

                    If Not ._Text_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrUpdate &= Comma
                        End If
                        HasField = True
                        StrUpdate &= _GetString_EncryptByPassPhrase("Col2090", "Text_TbXRESHJOB", _TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@Text_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXRESHJOB))
                    End If

                    If Not ._Index_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrUpdate &= Comma
                        End If
                        HasField = True
                        StrUpdate &= _GetString_EncryptByPassPhrase("Col2091", "Index_TbXRESHJOB", _TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@Index_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXRESHJOB))
                    End If

                Else
                    If ._Code_TbXRESHJOB <> -1 Then
                        If HasField Then
                            StrUpdate &= Comma
                        End If
                        HasField = True
                        ' Plain form: a direct assignment of the parameter to the column.
                        StrUpdate &= "Col2089=@Code_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Code_TbXRESHJOB")
                        objDB._lstParameterValue.Add(._Code_TbXRESHJOB)
                    End If

                    If Not ._Text_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrUpdate &= Comma
                        End If
                        HasField = True
                        StrUpdate &= "Col2090=@Text_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Text_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXRESHJOB))
                    End If

                    If Not ._Index_TbXRESHJOB = String.Empty Then
                        If HasField Then
                            StrUpdate &= Comma
                        End If
                        HasField = True
                        StrUpdate &= "Col2091=@Index_TbXRESHJOB"
                        objDB._lstParameterName.Add("@Index_TbXRESHJOB")
                        objDB._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXRESHJOB))
                    End If

                End If

                If Not HasField Then Return False
                ' The key parameter is named @Col2088, not @ID_TbXRESHJOB as in the search, and is
                ' added last in both lists. Plain example: " Update Tb106 Set
                ' Col2090=@Text_TbXRESHJOB Where Col2088=@Col2088".
                StrUpdate &= " Where Col2088=@Col2088"
                objDB._lstParameterName.Add("@Col2088")
                objDB._lstParameterValue.Add(._ID_TbXRESHJOB)
            End With
            objDB._StrSql = StrUpdate
            ' The Boolean comes straight from _ExecuteData.
            Return objDB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            ' On any exception the message is shown and False is returned, the same as when no
            ' field is set.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes rows whose Col2088 equals NSerial. There is no branch on the database type. The Long
    ''' is formatted directly into the statement text, so no parameters are registered.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim objDB As New ClsDataBase
            objDB._StrSql = " Delete From Tb106 Where Col2088  =  " & NSerial
            ' Unlike the other methods, _StrPath is forwarded as given even when the type is None.
            Return objDB._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            ' On any exception the message is shown and False is returned.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
