Public Class ClsTbXMilitaryAccess
#Region "Select Misarel"
    Public Function _Search_ClsTbXMilitaryData(ByVal InfoClsTbXMilitaryData As ClsTbXMilitaryData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXMilitaryData
        Try
            ' Conditions are gathered here so that WHERE is added only once at least one exists;
            ' each later condition puts " And " in front when the string is already non-empty.
            Dim StrWher As String = String.Empty
            Dim _DB As New ClsDataBase
            With InfoClsTbXMilitaryData
                '<> -1 <> "" <> 0 <> False
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' In this branch the select list and the conditions come from ClsGlobal
                    ' helpers with the decrypt-by-pass-phrase option, so the SQL differs from the
                    ' plain branch while the parameter names stay the same.
                    _DB._StrSql &= " Select " & ClsTbXMilitaryData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _DB._StrSql &= " From Tb101"
                    If ._Code_TbXMilitary <> -1 Then
                        If StrWher <> String.Empty Then StrWher &= " And "
                        StrWher &= ClsGlobal._GetString_DecryptByPassPhrase("Col2067", "Code_TbXMilitary", ClsGlobal._TypeItem._Select_Condition)
                        ' The name and the value are added together, so both parameter lists keep
                        ' the same index for each parameter.
                        _DB._lstParameterName.Add("@Code_TbXMilitary")
                        _DB._lstParameterValue.Add(._Code_TbXMilitary)
                    End If
                    If ._Text_TbXMilitary <> String.Empty Then
                        If StrWher <> String.Empty Then StrWher &= " And "
                        StrWher &= ClsGlobal._GetString_DecryptByPassPhrase("Col2068", "Text_TbXMilitary", ClsGlobal._TypeItem._Select_Condition)
                        _DB._lstParameterName.Add("@Text_TbXMilitary")
                        ' Text and index values pass through ClsGlobal._FixFarsi_Hokm before
                        ' binding in both branches of search, insert and update, so stored and
                        ' searched values get the same conversion.
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMilitary))
                    End If
                    If ._Index_TbXMilitary <> String.Empty Then
                        If StrWher <> String.Empty Then StrWher &= " And "
                        StrWher &= ClsGlobal._GetString_DecryptByPassPhrase("Col2069", "Index_TbXMilitary", ClsGlobal._TypeItem._Select_Condition)
                        _DB._lstParameterName.Add("@Index_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMilitary))
                    End If
                Else
                    ' Taken when a database type is passed explicitly or the current database is
                    ' neither Network nor Local_SqlExperss; the select list uses the caption
                    ' option, and conditions are plain column=@parameter comparisons.
                    _DB._StrSql &= " Select " & ClsTbXMilitaryData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _DB._StrSql &= " From Tb101"
                    If ._Code_TbXMilitary <> -1 Then
                        If StrWher <> String.Empty Then StrWher &= " And "
                        StrWher &= "Col2067=@Code_TbXMilitary"
                        _DB._lstParameterName.Add("@Code_TbXMilitary")
                        _DB._lstParameterValue.Add(._Code_TbXMilitary)
                    End If
                    If ._Text_TbXMilitary <> String.Empty Then
                        If StrWher <> String.Empty Then StrWher &= " And "
                        StrWher &= "Col2068=@Text_TbXMilitary"
                        _DB._lstParameterName.Add("@Text_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMilitary))
                    End If
                    If ._Index_TbXMilitary <> String.Empty Then
                        If StrWher <> String.Empty Then StrWher &= " And "
                        StrWher &= "Col2069=@Index_TbXMilitary"
                        _DB._lstParameterName.Add("@Index_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMilitary))
                    End If
                End If
                ' The ID filter sits outside the branch, so it is always a plain comparison on
                ' Col2066 whatever the database type, and it is added last.
                If ._ID_TbXMilitary <> Nothing Then
                    If StrWher <> String.Empty Then StrWher &= " And "
                    StrWher &= "Col2066=@ID_TbXMilitary"
                    _DB._lstParameterName.Add("@ID_TbXMilitary")
                    _DB._lstParameterValue.Add(._ID_TbXMilitary)
                End If
            End With
            If StrWher <> String.Empty Then _DB._StrSql &= " WHERE " & StrWher
            ' The path is forwarded only when a database type is given explicitly; with None an
            ' empty string is passed instead of _StrPath.
            Return _DB._ReadData(New ClsTbXMilitaryData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' On any exception the message is shown and an empty ClsTbXMilitaryData is returned,
            ' so the caller gets an empty result object rather than an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXMilitaryData
        End Try
    End Function
#End Region

#Region "Insert Misarel"
    ''' <summary>
    ''' Inserts one Tb101 row containing only the set fields and returns what _InsertData returns,
    ''' or -1 when no field is set or an exception occurs. The ID column Col2066 is never written
    ''' here.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXMilitaryData As ClsTbXMilitaryData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' _Status records whether a column has already been appended, so a comma goes before
            ' every column except the first; for example, code and index set give "Col2067 ,
            ' Col2069" and matching value expressions.
            Dim _Status As Boolean = False
            Dim _Comma As String = " , "
            Dim _DB As New ClsDataBase()
            Dim Str_Field As String = String.Empty
            Dim Str_Value As String = String.Empty
            Dim StrSql As String = ""

            With InfoClsTbXMilitaryData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXMilitary <> -1 Then
                        If _Status = True Then
                            Str_Field &= _Comma
                            Str_Value &= _Comma
                        End If
                        _Status = True
                        Str_Field &= "Col2067"
                        ' In the pass-phrase branch the value expression comes from
                        ' ClsGlobal._GetString_EncryptByPassPhrase with the insert option, while
                        ' the column name list keeps the plain Col2067.
                        Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXMilitary", "Code_TbXMilitary", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Code_TbXMilitary")
                        _DB._lstParameterValue.Add(._Code_TbXMilitary)
                    End If
                    If ._Text_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            Str_Field &= _Comma
                            Str_Value &= _Comma
                        End If
                        _Status = True
                        Str_Field &= "Col2068"
                        Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXMilitary", "Text_TbXMilitary", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Text_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMilitary))
                    End If
                    If ._Index_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            Str_Field &= _Comma
                            Str_Value &= _Comma
                        End If
                        _Status = True
                        Str_Field &= "Col2069"
                        Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXMilitary", "Index_TbXMilitary", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Index_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMilitary))
                    End If
                Else
                    ' Plain branch: each value is only the parameter placeholder, so column and
                    ' placeholder lists match one to one.
                    If ._Code_TbXMilitary <> -1 Then
                        If _Status = True Then
                            Str_Field &= _Comma
                            Str_Value &= _Comma
                        End If
                        _Status = True
                        Str_Field &= "Col2067"
                        Str_Value &= "@Code_TbXMilitary"
                        _DB._lstParameterName.Add("@Code_TbXMilitary")
                        _DB._lstParameterValue.Add(._Code_TbXMilitary)
                    End If
                    If ._Text_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            Str_Field &= _Comma
                            Str_Value &= _Comma
                        End If
                        _Status = True
                        Str_Field &= "Col2068"
                        Str_Value &= "@Text_TbXMilitary"
                        _DB._lstParameterName.Add("@Text_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMilitary))
                    End If
                    If ._Index_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            Str_Field &= _Comma
                            Str_Value &= _Comma
                        End If
                        _Status = True
                        Str_Field &= "Col2069"
                        Str_Value &= "@Index_TbXMilitary"
                        _DB._lstParameterName.Add("@Index_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMilitary))
                    End If
                End If

            End With
            ' With no field set, -1 is returned before any SQL is built or sent.
            If Str_Field.Trim = String.Empty Or Str_Value.Trim = String.Empty Then Return -1
            StrSql = String.Empty
            StrSql &= " Insert into Tb101"
            ' The field and value lists were built in lockstep, so the nth column lines up with
            ' the nth value expression and the nth parameter.
            StrSql &= " ( " & Str_Field & " ) values ( " & Str_Value & " )"
            _DB._StrSql = StrSql
            Return _DB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' -1 is also the result for errors, the same as for an empty record above.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
#End Region

#Region "Update Misarel"
    ''' <summary>
    ''' Updates the Tb101 row whose Col2066 equals the record's ID, setting only the fields that are
    ''' set; returns the result of _ExecuteData, or False when no field is set or an exception
    ''' occurs.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXMilitaryData As ClsTbXMilitaryData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim StrCol As String = String.Empty
            Dim _Status As Boolean = False
            Dim _Comma As String = " , "
            Dim _DB As New ClsDataBase()

            StrCol &= " Update Tb101 Set "
            With InfoClsTbXMilitaryData
                ' Code_TbXMilitary
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXMilitary <> -1 Then
                        If _Status = True Then
                            StrCol &= _Comma
                        End If
                        _Status = True
                        ' In the pass-phrase branch the assignment text comes from
                        ' ClsGlobal._GetString_EncryptByPassPhrase with the update option, keyed
                        ' by the column and parameter names.
                        StrCol &= ClsGlobal._GetString_EncryptByPassPhrase("Col2067", "Code_TbXMilitary", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Code_TbXMilitary")
                        _DB._lstParameterValue.Add(._Code_TbXMilitary)
                    End If

                    ' Text_TbXMilitary
                    If ._Text_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            StrCol &= _Comma
                        End If
                        _Status = True

                        StrCol &= ClsGlobal._GetString_EncryptByPassPhrase("Col2068", "Text_TbXMilitary", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Text_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMilitary))
                    End If

                    ' Index_TbXMilitary
                    If ._Index_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            StrCol &= _Comma
                        End If
                        _Status = True

                        StrCol &= ClsGlobal._GetString_EncryptByPassPhrase("Col2069", "Index_TbXMilitary", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Index_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMilitary))
                    End If

                Else
                    ' Code_TbXMilitary
                    If ._Code_TbXMilitary <> -1 Then
                        If _Status = True Then
                            StrCol &= _Comma
                        End If
                        _Status = True

                        StrCol &= "Col2067=@Code_TbXMilitary"
                        _DB._lstParameterName.Add("@Code_TbXMilitary")
                        _DB._lstParameterValue.Add(._Code_TbXMilitary)
                    End If

                    ' Text_TbXMilitary
                    If ._Text_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            StrCol &= _Comma
                        End If
                        _Status = True

                        StrCol &= "Col2068=@Text_TbXMilitary"
                        _DB._lstParameterName.Add("@Text_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMilitary))
                    End If

                    ' Index_TbXMilitary
                    If ._Index_TbXMilitary <> String.Empty Then
                        If _Status = True Then
                            StrCol &= _Comma
                        End If
                        _Status = True

                        StrCol &= "Col2069=@Index_TbXMilitary"
                        _DB._lstParameterName.Add("@Index_TbXMilitary")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMilitary))
                    End If

                End If
                ' With no assignment the statement would read "Update Tb101 Set Where ...", so
                ' False is returned before the database is touched.
                If Not _Status Then Return False
                ' The ID parameter, named @Col2066 here unlike in the search, is added after all
                ' Set parameters, matching its place at the end. With only text set the SQL is "
                ' Update Tb101 Set Col2068=@Text_TbXMilitary Where Col2066=@Col2066".
                StrCol &= " Where Col2066=@Col2066"
                _DB._lstParameterName.Add("@Col2066")
                _DB._lstParameterValue.Add(._ID_TbXMilitary)
            End With
            _DB._StrSql = StrCol
            ' As in the search, _StrPath is passed only when a database type is given; otherwise
            ' an empty string goes to _ExecuteData.
            Return _DB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region

#Region "Delete Misarel"
    ''' <summary>
    ''' Deletes the Tb101 row whose Col2066 equals NSerial and returns the result of _ExecuteData,
    ''' or False after showing the error.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _DB As New ClsDataBase()
            ' NSerial is written into the SQL text as a number and no parameters are added; for
            ' example, 42 gives " Delete From Tb101 Where Col2066  =  42".
            _DB._StrSql = " Delete From Tb101 Where Col2066  =  " & NSerial
            ' Unlike the other methods, _StrPath is forwarded as given even when the database type
            ' is None.
            Return _DB._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region

End Class
