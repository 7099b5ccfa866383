Public Class ClsTbXDastgahAccess
    ''' <summary>
    ''' Returns whatever _ReadData yields for a SELECT on Tb87, filtered by the set fields of
    ''' InfoClsTbXDastgahData joined with And. With no field set there is no WHERE clause and every
    ''' row is read. Leaving _Var_TypeDataBase at None targets the current global database.
    ''' </summary>
    Public Function _Search_ClsTbXDastgahData(ByVal InfoClsTbXDastgahData As ClsTbXDastgahData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXDastgahData
        Try
            ' Conditions build up here and get a " And " prefix from the second one on, so the
            ' order of the If blocks below fixes both the clause order and the parameter order.
            Dim _Std_Search_Condition As String = String.Empty
            Dim DB As New ClsDataBase
            With InfoClsTbXDastgahData
                ' The same test appears in _Insert and _Update, so in all three methods an
                ' explicit database type always selects the plain-column form.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' In this mode the select list comes from GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase, not the caption form used in the
                    ' other branch.
                    DB._StrSql += " Select " & ClsTbXDastgahData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    DB._StrSql += " From Tb87"

                    ' A code of zero compares equal to Nothing, so zero means no code filter here.
                    ' In _Insert and _Update, -1 is the skip value instead.
                    If ._Code_TbXDastgah <> Nothing Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        ' The decrypt helper gets column Col2012 and base name Code_TbXDastgah
                        ' with _Select_Condition. Its output stands where the plain branch writes
                        ' Col2012=@Code_TbXDastgah, and the parameter added next has that name.
                        _Std_Search_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2012", "Code_TbXDastgah", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' The name and value lists are parallel: each Add to _lstParameterName is
                        ' followed by exactly one Add to _lstParameterValue, and every block in
                        ' this class keeps that pairing.
                        DB._lstParameterName.Add("@Code_TbXDastgah")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDastgah))
                    End If
                    ' In VB a Nothing string compares equal to String.Empty, so both empty and
                    ' Nothing text skip this filter.
                    If ._Text_TbXDastgah <> String.Empty Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2013", "TeXt_TbXDastgah", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        DB._lstParameterName.Add("@TeXt_TbXDastgah")
                        ' Text values pass through ClsGlobal._FixFarsi_Hokm before binding, as
                        ' they do in _Insert and _Update, so writes and searches apply the same
                        ' conversion.
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDastgah))
                    End If
                    If ._Index_TbXDastgah <> String.Empty Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2014", "IndeX_TbXDastgah", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        DB._lstParameterName.Add("@IndeX_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDastgah))
                    End If
                Else
                    ' This plain form is used when a database type is passed explicitly or the
                    ' current database is neither Network nor Local_SqlExperss. The select list is
                    ' the caption form, and conditions compare columns directly to parameters.
                    DB._StrSql += " Select " & ClsTbXDastgahData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    DB._StrSql += " From Tb87"

                    ' Example: Code 5, Text empty, Index "A" and ID 0 give "... From Tb87 WHERE
                    ' Col2012=@Code_TbXDastgah And Col2014=@IndeX_TbXDastgah", with values "5" and
                    ' the converted "A" in that order.
                    If ._Code_TbXDastgah <> Nothing Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += "Col2012=@Code_TbXDastgah"
                        DB._lstParameterName.Add("@Code_TbXDastgah")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDastgah))
                    End If
                    If ._Text_TbXDastgah <> String.Empty Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += "Col2013=@TeXt_TbXDastgah"
                        DB._lstParameterName.Add("@TeXt_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDastgah))
                    End If
                    If ._Index_TbXDastgah <> String.Empty Then
                        If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                        _Std_Search_Condition += "Col2014=@IndeX_TbXDastgah"
                        DB._lstParameterName.Add("@IndeX_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDastgah))
                    End If
                End If
                ' The ID filter sits outside the mode branch, so it is plain
                ' Col2011=@ID_TbXDastgah in both forms. An ID of zero equals Nothing and adds no
                ' filter.
                If ._ID_TbXDastgah <> Nothing Then
                    If Not _Std_Search_Condition = String.Empty Then _Std_Search_Condition += " And "
                    _Std_Search_Condition += "Col2011=@ID_TbXDastgah"
                    DB._lstParameterName.Add("@ID_TbXDastgah")
                    DB._lstParameterValue.Add(CStr(._ID_TbXDastgah))
                End If
            End With
            ' Only a non-empty condition adds WHERE, so an InfoTable with every field unset reads
            ' the whole table.
            If Not _Std_Search_Condition = String.Empty Then
                DB._StrSql += " WHERE " & _Std_Search_Condition
            End If
            ' IIf sends an empty path when no database type is given and _StrPath otherwise. A new
            ' ClsTbXDastgahData is passed to _ReadData, and whatever _ReadData returns is the
            ' result.
            Return DB._ReadData(New ClsTbXDastgahData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            ' The error is shown and swallowed, and callers receive an empty ClsTbXDastgahData
            ' instead of an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXDastgahData
        End Try
    End Function


    ''' <summary>
    ''' Inserts one Tb87 row from the set fields and returns what _InsertData returns. It returns -1
    ''' when no field is set or an exception is caught. The ID field is not among the inserted
    ''' columns.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXDastgahData As ClsTbXDastgahData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' _First turns true after the first column, so each later column is preceded by " , "
            ' in both the column list and the value list, keeping the two lists the same length.
            Dim _First As Boolean = False
            Dim _Camma As String = " , "
            Dim DB As New ClsDataBase
            Dim _Str_Into_Col_Name As String = String.Empty
            Dim _Str_Into_Value As String = String.Empty

            With InfoClsTbXDastgahData
                ' Both branches add the same columns in the same order (Col2012, Col2013,
                ' Col2014); only the value expression differs.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' -1 marks the code as unset, and any other value, zero included, is inserted.
                    If ._Code_TbXDastgah <> -1 Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2012"
                        ' The encrypt helper gets the base name twice with _Insert_Value. Its
                        ' output takes the place in the VALUES list where the plain branch puts
                        ' @Code_TbXDastgah.
                        _Str_Into_Value += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXDastgah", "Code_TbXDastgah", ClsGlobal._TypeItem._Insert_Value)
                        DB._lstParameterName.Add("@Code_TbXDastgah")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDastgah))
                    End If
                    If ._Text_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2013"
                        _Str_Into_Value += ClsGlobal._GetString_EncryptByPassPhrase("TeXt_TbXDastgah", "TeXt_TbXDastgah", ClsGlobal._TypeItem._Insert_Value)
                        DB._lstParameterName.Add("@TeXt_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDastgah))
                    End If
                    If ._Index_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2014"
                        _Str_Into_Value += ClsGlobal._GetString_EncryptByPassPhrase("IndeX_TbXDastgah", "IndeX_TbXDastgah", ClsGlobal._TypeItem._Insert_Value)
                        DB._lstParameterName.Add("@IndeX_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDastgah))
                    End If
                Else
                    ' In the plain form values are bare parameter names. A fully set InfoTable
                    ' gives " Insert into Tb87 ( Col2012 , Col2013 , Col2014 ) values (
                    ' @Code_TbXDastgah , @TeXt_TbXDastgah , @IndeX_TbXDastgah )".
                    If ._Code_TbXDastgah <> -1 Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2012"
                        _Str_Into_Value += "@Code_TbXDastgah"
                        DB._lstParameterName.Add("@Code_TbXDastgah")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDastgah))
                    End If
                    If ._Text_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2013"
                        _Str_Into_Value += "@TeXt_TbXDastgah"
                        DB._lstParameterName.Add("@TeXt_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDastgah))
                    End If
                    If ._Index_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Str_Into_Col_Name += _Camma
                            _Str_Into_Value += _Camma
                        End If
                        _First = True
                        _Str_Into_Col_Name += "Col2014"
                        _Str_Into_Value += "@IndeX_TbXDastgah"
                        DB._lstParameterName.Add("@IndeX_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDastgah))
                    End If
                End If
            End With

            ' When every field was unset this returns -1 without touching the database, the same
            ' value the catch block returns.
            If _Str_Into_Col_Name.Trim = String.Empty Or _Str_Into_Value.Trim = String.Empty Then
                Return -1
            End If

            ' The column and value lists are wrapped in parentheses only after both are complete,
            ' since the separators depend on _First.
            Dim _Str_Sql_Insert As String = String.Empty
            _Str_Sql_Insert += " Insert into Tb87"
            _Str_Sql_Insert += " ( " & _Str_Into_Col_Name & " )"
            _Str_Sql_Insert += " values ( " & _Str_Into_Value & " )"

            DB._StrSql = _Str_Sql_Insert
            ' The same path rule as the search applies: an empty path when the type is None.
            Return DB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Updates the Tb87 row whose Col2011 equals the ID field, setting only the fields not at their
    ''' unset value. It returns _ExecuteData's Boolean, or False when nothing is set or an exception
    ''' is caught.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXDastgahData As ClsTbXDastgahData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _Update_Str As String = String.Empty
            Dim _First As Boolean = False
            Dim _Camma As String = " , "
            Dim DB As New ClsDataBase
            ' "Set " is written first, and the assignments follow it, separated by " , " once
            ' _First is true.
            _Update_Str += " Update Tb87 Set "
            With InfoClsTbXDastgahData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' As in _Insert, -1 skips the code, so this method cannot store -1 as a code.
                    If ._Code_TbXDastgah <> -1 Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        ' The encrypt helper gets column Col2012 and base name Code_TbXDastgah
                        ' with _Update_Value. Its output stands in the SET list where the plain
                        ' branch writes Col2012=@Code_TbXDastgah.
                        _Update_Str += ClsGlobal._GetString_EncryptByPassPhrase("Col2012", "Code_TbXDastgah", ClsGlobal._TypeItem._Update_Value)
                        DB._lstParameterName.Add("@Code_TbXDastgah")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDastgah))
                    End If
                    If ._Text_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += ClsGlobal._GetString_EncryptByPassPhrase("Col2013", "TeXt_TbXDastgah", ClsGlobal._TypeItem._Update_Value)
                        DB._lstParameterName.Add("@TeXt_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDastgah))
                    End If
                    If ._Index_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += ClsGlobal._GetString_EncryptByPassPhrase("Col2014", "IndeX_TbXDastgah", ClsGlobal._TypeItem._Update_Value)
                        DB._lstParameterName.Add("@IndeX_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDastgah))
                    End If
                Else
                    If ._Code_TbXDastgah <> -1 Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += "Col2012=@Code_TbXDastgah"
                        DB._lstParameterName.Add("@Code_TbXDastgah")
                        DB._lstParameterValue.Add(CStr(._Code_TbXDastgah))
                    End If
                    If ._Text_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += "Col2013=@TeXt_TbXDastgah"
                        DB._lstParameterName.Add("@TeXt_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDastgah))
                    End If
                    If ._Index_TbXDastgah <> String.Empty Then
                        If _First Then
                            _Update_Str += _Camma
                        End If
                        _First = True
                        _Update_Str += "Col2014=@IndeX_TbXDastgah"
                        DB._lstParameterName.Add("@IndeX_TbXDastgah")
                        DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDastgah))
                    End If
                End If
                ' The key is bound as @Col2011, a name separate from the set parameters, and the
                ' ID is bound as given with no unset check.
                _Update_Str += " Where Col2011=@Col2011"
                DB._lstParameterName.Add("@Col2011")
                ' Added last, so the key value is the final entry in both parameter lists.
                DB._lstParameterValue.Add(CStr(._ID_TbXDastgah))
            End With

            ' With no field set the Set list is empty, so nothing is updated.
            If Not _First Then
                Return False
            End If

            DB._StrSql = _Update_Str
            Return DB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the Tb87 row whose Col2011 equals NSerial and returns _ExecuteData's result, or
    ''' False after showing an exception.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim DB As New ClsDataBase
            ' NSerial is written into the SQL text with CStr instead of being bound, so no
            ' parameters are added for this statement.
            DB._StrSql = " Delete From Tb87 Where Col2011  =  " & CStr(NSerial)
            ' Unlike the other methods, _StrPath is passed on unchanged even when
            ' _Var_TypeDataBase is None.
            Return DB._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
