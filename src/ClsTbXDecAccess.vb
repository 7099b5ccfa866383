Public Class ClsTbXDecAccess
    ''' <summary>
    ''' Returns _ReadData's result for Tb88, filtered on the set fields joined with And. With
    ''' nothing set, the full table is read.
    ''' </summary>
    Public Function _Search_ClsTbXDecData(ByVal InfoClsTbXDecData As ClsTbXDecData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXDecData
        Try
            ' This starts empty so the first condition gets no " And " prefix, and the test in
            ' each block relies on that.
            Dim _Std_Search_Condition As String = String.Empty
            Dim DB As New ClsDataBase
            With InfoClsTbXDecData
                ' Passing any database type other than None forces the plain branch, whatever
                ' ClsGlobal._Current_DataBase holds.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    DB._StrSql += " Select " & ClsTbXDecData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    DB._StrSql += " From Tb88"

                    ' Here the code filter is skipped only for -1, so a code of zero is searched
                    ' for. The ID filter below treats zero as unset instead.
                    If ._Code_TbXDec <> -1 Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        ' Column Col2016 and base name Code_TbXDec go to the decrypt helper with
                        ' _Select_Condition, and the @Code_TbXDec parameter added next supplies
                        ' the compared value.
                        _Std_Search_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2016", "Code_TbXDec", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        DB._lstParameterName.Add("@Code_TbXDec")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDec))
                    End If
                    ' Empty text and Nothing text compare equal in VB, and neither adds a
                    ' condition.
                    If ._Text_TbXDec <> String.Empty Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2017", "Text_TbXDec", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        DB._lstParameterName.Add("@Text_TbXDec")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDec))
                    End If

                Else
                    ' The caption select list and direct column comparisons are used when a type
                    ' is passed or the current database is of another kind.
                    DB._StrSql += " Select " & ClsTbXDecData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    DB._StrSql += " From Tb88"

                    ' Example: Code 3, Text empty and ID 7 give " WHERE Col2016=@Code_TbXDec And
                    ' Col2015=@ID_TbXDec", with values "3" then "7".
                    If ._Code_TbXDec <> -1 Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += "Col2016=@Code_TbXDec"
                        DB._lstParameterName.Add("@Code_TbXDec")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDec))
                    End If
                    If ._Text_TbXDec <> String.Empty Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += "Col2017=@Text_TbXDec"
                        DB._lstParameterName.Add("@Text_TbXDec")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDec))
                    End If

                End If
                ' This filter is shared by both modes and is always plain. It is added last, so it
                ' ends both the condition and the parameter lists.
                If ._ID_TbXDec <> Nothing Then
                    If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                    _Std_Search_Condition += "Col2015=@ID_TbXDec"
                    DB._lstParameterName.Add("@ID_TbXDec")
                    DB._lstParameterValue.Add(CStr(._ID_TbXDec))
                End If
            End With
            If Not _Std_Search_Condition = String.Empty Then
                DB._StrSql += " WHERE " & _Std_Search_Condition
            End If
            ' With _Var_TypeDataBase left at None the path argument becomes empty, so _StrPath
            ' only has an effect together with an explicit type.
            Return DB._ReadData(New ClsTbXDecData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXDecData
        End Try
    End Function


    ''' <summary>
    ''' Inserts a Tb88 row from the code and text fields and returns _InsertData's result. It
    ''' returns -1 when both fields are unset or on an exception. The ID is not part of the insert.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXDecData As ClsTbXDecData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' Once this is true, each further column adds " , " to both lists, so columns and
            ' values stay paired.
            Dim _First As Boolean = False
            Dim _Camma As String = " , "
            Dim DB As New ClsDataBase
            Dim _Str_Into_Col_Name As String = String.Empty
            Dim _Str_Into_Value As String = String.Empty

            With InfoClsTbXDecData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' -1 means unset, and every other code, zero included, is written.
                    If ._Code_TbXDec <> -1 Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2016"
                        ' In the encrypted form the helper builds the VALUES entry from base name
                        ' Code_TbXDec with _Insert_Value, while the column list still holds plain
                        ' Col2016.
                        _Str_Into_Value += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXDec", "Code_TbXDec", ClsGlobal._TypeItem._Insert_Value)
                        DB._lstParameterName.Add("@Code_TbXDec")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDec))
                    End If
                    If ._Text_TbXDec <> String.Empty Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2017"
                        _Str_Into_Value += ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXDec", "Text_TbXDec", ClsGlobal._TypeItem._Insert_Value)
                        DB._lstParameterName.Add("@Text_TbXDec")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDec))
                    End If

                Else
                    ' In the plain form, with both fields set, the statement is " Insert into Tb88
                    ' ( Col2016 , Col2017 ) values ( @Code_TbXDec , @Text_TbXDec )".
                    If ._Code_TbXDec <> -1 Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2016"
                        _Str_Into_Value += "@Code_TbXDec"
                        DB._lstParameterName.Add("@Code_TbXDec")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDec))
                    End If
                    If ._Text_TbXDec <> String.Empty Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2017"
                        _Str_Into_Value += "@Text_TbXDec"
                        DB._lstParameterName.Add("@Text_TbXDec")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDec))
                    End If

                End If
            End With

            ' Nothing was set, so -1 is returned before any database call.
            If _Str_Into_Col_Name.Trim = String.Empty Or _Str_Into_Value.Trim = String.Empty Then
                Return -1
            End If

            Dim _Str_Sql_Insert As String = String.Empty
            _Str_Sql_Insert += " Insert into Tb88"
            _Str_Sql_Insert += " ( " & _Str_Into_Col_Name & " )"
            _Str_Sql_Insert += " values ( " & _Str_Into_Value & " )"

            DB._StrSql = _Str_Sql_Insert
            ' The path argument is empty for type None and _StrPath otherwise, as in the search.
            Return DB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Updates the Tb88 row whose Col2015 equals the ID field, and returns False without running
    ''' SQL when neither the code nor the text is set.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXDecData As ClsTbXDecData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _Update_Str As String = String.Empty
            Dim _First As Boolean = False
            Dim _Camma As String = " , "
            Dim DB As New ClsDataBase
            ' The SET assignments follow, with " , " before each one after the first.
            _Update_Str += " Update Tb88 Set "
            With InfoClsTbXDecData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' A code of -1 is left out of the SET list, so this method cannot store -1 as
                    ' a code.
                    If ._Code_TbXDec <> -1 Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        ' The encrypt helper gets column Col2016 and base name Code_TbXDec with
                        ' _Update_Value. Its output takes the place of the plain
                        ' Col2016=@Code_TbXDec.
                        _Update_Str += ClsGlobal._GetString_EncryptByPassPhrase("Col2016", "Code_TbXDec", ClsGlobal._TypeItem._Update_Value)
                        DB._lstParameterName.Add("@Code_TbXDec")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDec))
                    End If
                    If ._Text_TbXDec <> String.Empty Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += ClsGlobal._GetString_EncryptByPassPhrase("Col2017", "Text_TbXDec", ClsGlobal._TypeItem._Update_Value)
                        DB._lstParameterName.Add("@Text_TbXDec")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDec))
                    End If

                Else
                    If ._Code_TbXDec <> -1 Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += "Col2016=@Code_TbXDec"
                        DB._lstParameterName.Add("@Code_TbXDec")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDec))
                    End If
                    If ._Text_TbXDec <> String.Empty Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += "Col2017=@Text_TbXDec"
                        DB._lstParameterName.Add("@Text_TbXDec")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDec))
                    End If

                End If
                ' This is checked before the WHERE clause and key parameter are added, so an early
                ' return leaves DB unused.
                If Not _First Then Return False
                ' The key is bound as @Col2015, distinct from the set parameters, with no unset
                ' check on the ID.
                _Update_Str += " Where Col2015=@Col2015"
                DB._lstParameterName.Add("@Col2015")
                DB._lstParameterValue.Add(CStr(._ID_TbXDec))
            End With

            DB._StrSql = _Update_Str
            Return DB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the Tb88 row whose Col2015 equals NSerial, and returns _ExecuteData's result, or
    ''' False on an exception.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim DB As New ClsDataBase
            ' NSerial is embedded in the SQL as text, so DB gets no parameters for this statement.
            DB._StrSql = " Delete From Tb88 Where Col2015  =  " & CStr(NSerial)
            ' _StrPath goes to _ExecuteData as given, without the empty-path substitution the
            ' other methods apply for type None.
            Return DB._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
