Public Class ClsTbXUNITSAccess
#Region " Select "
    ''' <summary>
    ''' Returns the rows of Tb111 that match every set field of the InfoTable combined with And,
    ''' read by ClsDataBase._ReadData into a new ClsTbXUNITSData; with no field set it reads the
    ''' whole table.
    ''' </summary>
    Public Function _Search_ClsTbXUNITSData(ByVal InfoClsTbXUNITSData As ClsTbXUNITSData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXUNITSData
        Try
            ' Collects the conditions without the WHERE keyword, so the keyword is added only when
            ' at least one condition exists.
            Dim _StrWHERE As String = String.Empty
            '///Object Class  ClsDataBase
            Dim _DB As New ClsDataBase
            With InfoClsTbXUNITSData
                ' The helper branch is taken only when the caller leaves the type at None; passing
                ' any explicit type, even Network, falls to the plain branch below. Because And
                ' and Or are not short-circuit, both sides are always evaluated.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    '///Add Static Columns
                    _DB._StrSql += " Select " & ClsTbXUNITSData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    '///Add Table Name
                    _DB._StrSql += " From Tb111"
                    ' -1 means "no filter", so a code of 0 is still searched for. For example,
                    ' Code=5, empty text and Prov=3 give two conditions joined by " And ", with
                    ' parameters @Code_TbXUNITS then @Prov_TbXUNITS.
                    If ._Code_TbXUNITS <> -1 Then
                        ' Prefixes " And " to every condition except the first.
                        If _StrWHERE <> String.Empty Then _StrWHERE += " And "
                        _StrWHERE += ClsGlobal._GetString_DecryptByPassPhrase("Col2108", "Code_TbXUNITS", ClsGlobal._TypeItem._Select_Condition)
                        ' Names and values are appended in the same order, so index n of
                        ' _lstParameterName always pairs with index n of _lstParameterValue; keep
                        ' each Add pair together when editing.
                        _DB._lstParameterName.Add("@Code_TbXUNITS")
                        _DB._lstParameterValue.Add(._Code_TbXUNITS)
                    End If
                    ' Text values go through ClsGlobal._FixFarsi_Hokm before binding, as they do
                    ' in _Insert and _Update, so searched text is transformed the same way as
                    ' stored text.
                    If ._Text_TbXUNITS <> String.Empty Then
                        If _StrWHERE <> String.Empty Then _StrWHERE += " And "
                        _StrWHERE += ClsGlobal._GetString_DecryptByPassPhrase("Col2109", "Text_TbXUNITS", ClsGlobal._TypeItem._Select_Condition)
                        _DB._lstParameterName.Add("@Text_TbXUNITS")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXUNITS))
                    End If
                    ' A prov of 0 is the sentinel, so rows whose prov is 0 cannot be filtered for.
                    If ._Prov_TbXUNITS <> 0 Then
                        If _StrWHERE <> String.Empty Then _StrWHERE += " And "
                        _StrWHERE += ClsGlobal._GetString_DecryptByPassPhrase("Col2110", "Prov_TbXUNITS", ClsGlobal._TypeItem._Select_Condition)
                        _DB._lstParameterName.Add("@Prov_TbXUNITS")
                        _DB._lstParameterValue.Add(._Prov_TbXUNITS)
                    End If

                Else
                    '///Add Static Columns
                    _DB._StrSql += " Select " & ClsTbXUNITSData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    '///Add Table Name
                    _DB._StrSql += " From Tb111"
                    If ._Code_TbXUNITS <> -1 Then
                        If _StrWHERE <> String.Empty Then _StrWHERE += " And "
                        ' The plain form binds the same parameter names as the helper branch. For
                        ' example, Code=5 alone yields " Select ... From Tb111 WHERE
                        ' Col2108=@Code_TbXUNITS".
                        _StrWHERE += "Col2108=@Code_TbXUNITS"
                        _DB._lstParameterName.Add("@Code_TbXUNITS")
                        _DB._lstParameterValue.Add(._Code_TbXUNITS)
                    End If
                    If ._Text_TbXUNITS <> String.Empty Then
                        If _StrWHERE <> String.Empty Then _StrWHERE += " And "
                        _StrWHERE += "Col2109=@Text_TbXUNITS"
                        _DB._lstParameterName.Add("@Text_TbXUNITS")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXUNITS))
                    End If
                    If ._Prov_TbXUNITS <> 0 Then
                        If _StrWHERE <> String.Empty Then _StrWHERE += " And "
                        _StrWHERE += "Col2110=@Prov_TbXUNITS"
                        _DB._lstParameterName.Add("@Prov_TbXUNITS")
                        _DB._lstParameterValue.Add(._Prov_TbXUNITS)
                    End If

                End If

                ' The ID filter sits outside both branches and is always written as plain Col2107
                ' text; 0 means no ID filter.
                If ._ID_TbXUNITS <> 0 Then
                    If _StrWHERE <> String.Empty Then _StrWHERE += " And "
                    _StrWHERE += "Col2107=@ID_TbXUNITS"
                    _DB._lstParameterName.Add("@ID_TbXUNITS")
                    _DB._lstParameterValue.Add(._ID_TbXUNITS)
                End If

            End With
            ' The read that follows passes an empty path whenever the type is None and passes
            ' _StrPath only with an explicit type.
            If _StrWHERE <> String.Empty Then _DB._StrSql += " WHERE " + _StrWHERE
            '///Read data And Return the Result
            Return _DB._ReadData(New ClsTbXUNITSData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' Returns a new, empty ClsTbXUNITSData instead of Nothing, so callers can use the
            ' result without a null check.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXUNITSData
        End Try
    End Function
#End Region
#Region " Insert "
    ''' <summary>
    ''' Returns the Long result of ClsDataBase._InsertData, or -1 when no field is set or an
    ''' exception occurs.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXUNITSData As ClsTbXUNITSData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' Records whether a column has already been written, so " , " goes before every column
            ' and value except the first.
            Dim _Is_Push_First_Data As Boolean = False
            Dim _Constr_Insert As String = " , "
            '///Object Class  ClsDataBase
            Dim _DB As New ClsDataBase
            Dim _StrSqlColumn As String = String.Empty
            Dim _StrSqlValue As String = String.Empty
            With InfoClsTbXUNITSData
                ' In this branch column names stay plain, while each value placeholder comes from
                ' ClsGlobal._GetString_EncryptByPassPhrase, called with the parameter name as both
                ' of its first two arguments.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' Col2107 is never written by this method; only the code, text and prov
                    ' columns can be inserted.
                    If ._Code_TbXUNITS <> -1 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Insert
                            _StrSqlValue += _Constr_Insert
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2108"
                        _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXUNITS", "Code_TbXUNITS", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Code_TbXUNITS")
                        _DB._lstParameterValue.Add(._Code_TbXUNITS)
                    End If
                    If ._Text_TbXUNITS <> String.Empty Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Insert
                            _StrSqlValue += _Constr_Insert
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2109"
                        _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXUNITS", "Text_TbXUNITS", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Text_TbXUNITS")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXUNITS))
                    End If
                    If ._Prov_TbXUNITS <> 0 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Insert
                            _StrSqlValue += _Constr_Insert
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2110"
                        _StrSqlValue += ClsGlobal._GetString_EncryptByPassPhrase("Prov_TbXUNITS", "Prov_TbXUNITS", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Prov_TbXUNITS")
                        _DB._lstParameterValue.Add(._Prov_TbXUNITS)
                    End If
                Else
                    ' Plain branch example: Text="abc", Code=-1 and Prov=0 give " Insert into
                    ' Tb111 ( Col2109 ) values ( @Text_TbXUNITS )" with one bound parameter.
                    If ._Code_TbXUNITS <> -1 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Insert
                            _StrSqlValue += _Constr_Insert
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2108"
                        _StrSqlValue += "@Code_TbXUNITS"
                        _DB._lstParameterName.Add("@Code_TbXUNITS")
                        _DB._lstParameterValue.Add(._Code_TbXUNITS)
                    End If
                    If ._Text_TbXUNITS <> String.Empty Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Insert
                            _StrSqlValue += _Constr_Insert
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2109"
                        _StrSqlValue += "@Text_TbXUNITS"
                        _DB._lstParameterName.Add("@Text_TbXUNITS")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXUNITS))
                    End If
                    If ._Prov_TbXUNITS <> 0 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Insert
                            _StrSqlValue += _Constr_Insert
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2110"
                        _StrSqlValue += "@Prov_TbXUNITS"
                        _DB._lstParameterName.Add("@Prov_TbXUNITS")
                        _DB._lstParameterValue.Add(._Prov_TbXUNITS)
                    End If
                End If
            End With
            ' With no set field the statement would have empty column and value lists, so -1 is
            ' returned without touching the database.
            If _StrSqlColumn.Trim = String.Empty Or _StrSqlValue.Trim = String.Empty Then Return -1

            Dim _Strcmd As String = String.Empty
            _Strcmd += " Insert into Tb111"
            ' The column list and the value list were built in the same order, so the placeholders
            ' line up with their columns by position.
            _Strcmd += " ( " & _StrSqlColumn & " ) values ( " & _StrSqlValue & " )"
            _DB._StrSql = _Strcmd
            Return _DB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' An error also returns -1, the same value as "nothing to insert", so callers cannot
            ' tell the two apart.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

#End Region
#Region " Update "
    ''' <summary>
    ''' Sets only the fields that differ from their sentinels on the row whose Col2107 equals
    ''' ._ID_TbXUNITS, and returns the Boolean from _ExecuteData.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXUNITSData As ClsTbXUNITSData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrSqlColumn As String = String.Empty
            Dim _Is_Push_First_Data As Boolean = False
            Dim _Constr_Update As String = " , "
            '///Object Class  ClsDataBase
            Dim _DB As New ClsDataBase
            ' The whole statement is built in _StrSqlColumn, starting with the fixed prefix that
            ' the SET fragments are appended to.
            _StrSqlColumn += " Update Tb111 Set "
            With InfoClsTbXUNITSData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXUNITS <> -1 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Update
                        End If
                        _Is_Push_First_Data = True
                        ' The helper receives the column and the parameter name and returns the
                        ' full assignment fragment for the encrypted branch.
                        _StrSqlColumn += ClsGlobal._GetString_EncryptByPassPhrase("Col2108", "Code_TbXUNITS", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Code_TbXUNITS")
                        _DB._lstParameterValue.Add(._Code_TbXUNITS)
                    End If
                    If ._Text_TbXUNITS <> String.Empty Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Update
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += ClsGlobal._GetString_EncryptByPassPhrase("Col2109", "Text_TbXUNITS", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Text_TbXUNITS")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXUNITS))
                    End If
                    If ._Prov_TbXUNITS <> 0 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Update
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += ClsGlobal._GetString_EncryptByPassPhrase("Col2110", "Prov_TbXUNITS", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Prov_TbXUNITS")
                        _DB._lstParameterValue.Add(._Prov_TbXUNITS)
                    End If
                Else
                    If ._Code_TbXUNITS <> -1 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Update
                        End If
                        _Is_Push_First_Data = True
                        ' Plain branch example: Code=7 and Prov=2 give " Update Tb111 Set
                        ' Col2108=@Code_TbXUNITS , Col2110=@Prov_TbXUNITS Where Col2107=@Col2107".
                        _StrSqlColumn += "Col2108=@Code_TbXUNITS"
                        _DB._lstParameterName.Add("@Code_TbXUNITS")
                        _DB._lstParameterValue.Add(._Code_TbXUNITS)
                    End If
                    If ._Text_TbXUNITS <> String.Empty Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Update
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2109=@Text_TbXUNITS"
                        _DB._lstParameterName.Add("@Text_TbXUNITS")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXUNITS))
                    End If
                    If ._Prov_TbXUNITS <> 0 Then
                        If _Is_Push_First_Data = True Then
                            _StrSqlColumn += _Constr_Update
                        End If
                        _Is_Push_First_Data = True
                        _StrSqlColumn += "Col2110=@Prov_TbXUNITS"
                        _DB._lstParameterName.Add("@Prov_TbXUNITS")
                        _DB._lstParameterValue.Add(._Prov_TbXUNITS)
                    End If
                End If
                ' Without any SET fragment the text would be "Set  Where ...", which is not a
                ' valid statement, so the method returns False before the database is called.
                If Not _Is_Push_First_Data Then Return False
                ' The key parameter is added last, after all SET parameters, keeping the name and
                ' value lists aligned. ._ID_TbXUNITS is not checked against 0 here, so an ID of 0
                ' targets rows whose Col2107 is 0.
                _StrSqlColumn += " Where Col2107=@Col2107"
                _DB._lstParameterName.Add("@Col2107")
                _DB._lstParameterValue.Add(._ID_TbXUNITS)
            End With
            _DB._StrSql = _StrSqlColumn
            Return _DB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' Any exception is shown to the user and reported as False, the same result as an
            ' update with no fields.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region
#Region " Delete "
    ''' <summary>
    ''' Removes the rows whose Col2107 equals NSerial and returns the Boolean from _ExecuteData.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            '///Object Class  ClsDataBase
            Dim _DB As New ClsDataBase
            ' The key is written straight into the SQL text instead of being bound, so both
            ' parameter lists stay empty. As a Long it renders as digits only; 42 gives " Delete
            ' From Tb111 Where Col2107  =  42".
            _DB._StrSql = " Delete From Tb111 Where Col2107  =  " & NSerial
            ' _StrPath is passed on as given, without the None check used by the other methods.
            Return _DB._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' A failed delete is reported as False after the message box closes.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region
End Class
