' Builds and runs select, insert, update and delete statements for table Tb90 from a
' ClsTbXEduFieldData.InfoTable record, then hands the SQL text and its parameters to a new
' ClsDataBase that executes them. Each method grows the SQL in a string and, in the same order,
' appends names to _lstParameterName and values to _lstParameterValue, so the two lists stay
' paired index by index. A field takes part only when it differs from its "not set" value: -1 for
' the code, an empty string for the text and index fields, and 0 for the ID in a search. Every
' method except delete picks between two ways of writing SQL fragments, ClsGlobal passphrase
' helpers or plain "column=@parameter" text. Any exception is shown in a message box and turned
' into the method's failure value.
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Holds no fields, and each method creates its own ClsDataBase, so nothing is carried from one
''' call to the next.
''' </summary>
Public Class ClsTbXEduFieldAccess
    '[ NSerial ]
    '[ Code_TbXEduField ]
    '[ Text_TbXEduField ]
    '[ Index_TbXEduField ]


#Region "Select Certain Field"
    Public Function _Search_ClsTbXEduFieldData(ByVal InfoClsTbXEduFieldData As ClsTbXEduFieldData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXEduFieldData
        Try

            ' Collects the filter terms. " And " is added only once a term is already present, so
            ' the first term has no leading conjunction.
            Dim _Str_Condition As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase

            With InfoClsTbXEduFieldData
                ' The passphrase branch runs only when the caller passes no database type and the
                ' global current database is Network or Local_SqlExperss. A caller that passes an
                ' explicit type, even Network, always gets the plain branch.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The two branches differ here only in the enum given to GetSqlCommand, which
                    ' supplies the selected column list.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXEduFieldData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)

                    _ClsDataBase._StrSql &= " From Tb90"

                    ''''''''''''''''''''By Fields'''''''''''''''''''' 
                    If ._Code_TbXEduField <> -1 Then
                        If _Str_Condition <> String.Empty Then _Str_Condition &= " And "
                        ' ClsGlobal builds the condition text from the column and the parameter
                        ' name. The parameter added just below has the same name with an "@"
                        ' prefix, and the two names must keep matching.
                        _Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2022", "Code_TbXEduField", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXEduField)
                    End If

                    If ._Text_TbXEduField <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition &= " And "
                        _Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2023", "Text_TbXEduField", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXEduField")
                        ' Text values go through _FixFarsi_Hokm before binding. Insert and update
                        ' do the same, so search values and stored values pass through the same
                        ' step.
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXEduField))
                    End If

                    If ._Index_TbXEduField <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition &= " And "
                        _Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2024", "Index_TbXEduField", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXEduField))
                    End If

                Else
                    ' In the fallback branch the column list is requested with
                    ' _Select_Source_By_Caption.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXEduFieldData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)

                    _ClsDataBase._StrSql &= " From Tb90"

                    ''''''''''''''''''''By Fields'''''''''''''''''''' 
                    If ._Code_TbXEduField <> -1 Then
                        If _Str_Condition <> String.Empty Then _Str_Condition &= " And "
                        ' Plain equality against the parameter. The code filter is skipped only
                        ' for -1, so 0 is a valid code to search for.
                        _Str_Condition &= "Col2022=@Code_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXEduField)
                    End If

                    If ._Text_TbXEduField <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition &= " And "
                        _Str_Condition &= "Col2023=@Text_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXEduField))
                    End If

                    If ._Index_TbXEduField <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition &= " And "
                        _Str_Condition &= "Col2024=@Index_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXEduField))
                    End If
                End If

                ' The ID filter sits outside the branch, so it applies in both modes and always
                ' uses plain text. An ID of 0 means no ID filter.
                If ._ID_TbXEduField <> 0 Then
                    If _Str_Condition <> String.Empty Then _Str_Condition &= " And "
                    _Str_Condition &= "Col2021=@ID_TbXEduField"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXEduField")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXEduField)
                End If

            End With

            ' With no terms at all, the statement has no WHERE clause and every row of Tb90 is
            ' read.
            If _Str_Condition <> String.Empty Then
                _ClsDataBase._StrSql &= " WHERE " & _Str_Condition
            End If

            ' The caller's path is forwarded only when a database type is given. With None, an
            ' empty string is sent instead.
            Return _ClsDataBase._ReadData(New ClsTbXEduFieldData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            ' A read error and a read with no rows both come back as a new ClsTbXEduFieldData. The
            ' error text is shown to the user in a box with a Persian caption.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXEduFieldData
        End Try
    End Function

#End Region


#Region "Insert into table"
    Public Function _Insert(ByVal InfoClsTbXEduFieldData As ClsTbXEduFieldData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try

            ' Becomes True after the first field is added, so the " , " separator goes before
            ' every later field and never before the first.
            Dim _Boolean_Add_Spliter As Boolean = False
            Dim _Str_Spliter As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            ' The column list and the value list grow in step, so the nth column always lines up
            ' with the nth value.
            Dim _Str_Fields As String = String.Empty, _Str_Values As String = String.Empty
            Dim _Str_Sql As String = String.Empty

            With InfoClsTbXEduFieldData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ''''''''''''''''''''By Fields'''''''''''''''''''' 
                    If ._Code_TbXEduField <> -1 Then
                        If _Boolean_Add_Spliter Then
                            _Str_Fields &= _Str_Spliter
                            _Str_Values &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Fields &= "Col2022"
                        ' In the passphrase branch the values list gets a helper-built expression
                        ' instead of the bare parameter, while the column list still gets the
                        ' plain column name.
                        _Str_Values &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXEduField", "Code_TbXEduField", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXEduField)
                    End If

                    ' An empty string is treated as "not set", so an empty text can't be inserted
                    ' on purpose.
                    If ._Text_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Fields &= _Str_Spliter
                            _Str_Values &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Fields &= "Col2023"
                        _Str_Values &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXEduField", "Text_TbXEduField", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXEduField))
                    End If

                    If ._Index_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Fields &= _Str_Spliter
                            _Str_Values &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Fields &= "Col2024"
                        _Str_Values &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXEduField", "Index_TbXEduField", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXEduField))
                    End If

               Else
                    ''''''''''''''''''''By Fields'''''''''''''''''''' 
                    If ._Code_TbXEduField <> -1 Then
                        If _Boolean_Add_Spliter Then
                            _Str_Fields &= _Str_Spliter
                            _Str_Values &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Fields &= "Col2022"
                        _Str_Values &= "@Code_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXEduField)
                    End If

                    If ._Text_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Fields &= _Str_Spliter
                            _Str_Values &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Fields &= "Col2023"
                        _Str_Values &= "@Text_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXEduField))
                    End If

                    If ._Index_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Fields &= _Str_Spliter
                            _Str_Values &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Fields &= "Col2024"
                        _Str_Values &= "@Index_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXEduField))
                    End If

                End If
            End With

            ' When no field was set, -1 is returned without touching the database. This is the
            ' same value the catch block returns, so callers see both cases alike.
            If _Str_Fields.Trim = String.Empty Or _Str_Values.Trim = String.Empty Then Return -1


            _Str_Sql &= " Insert into Tb90"
            _Str_Sql &= " ( " & _Str_Fields & " ) values ( " & _Str_Values & " )"

            _ClsDataBase._StrSql = _Str_Sql

            ' The path is forwarded only when a database type is given, the same rule as in
            ' search.
            Return _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            ' Returns -1 after showing the error.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

#End Region


#Region "Update into table"
    ''' <summary>
    ''' Updates the set fields of the Tb90 row whose Col2021 equals the record's ID, and returns
    ''' _ExecuteData's Boolean result. Fields left at -1 or an empty string are left unchanged in
    ''' the row.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXEduFieldData As ClsTbXEduFieldData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try

            Dim _Str_Sql As String = String.Empty
            Dim _Boolean_Add_Spliter As Boolean = False
            Dim _Str_Spliter As String = " , "
            Dim _ClsDataBase As New ClsDataBase

            ' The SET clause is appended straight after this text, so the separator flag below
            ' decides where each " , " goes.
            _Str_Sql &= " Update Tb90 Set "

            With InfoClsTbXEduFieldData

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ''''''''''''''''''''By Fields'''''''''''''''''''' 
                    If ._Code_TbXEduField <> -1 Then
                        If _Boolean_Add_Spliter Then
                            _Str_Sql &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        ' In the passphrase branch each assignment comes from a ClsGlobal helper
                        ' given the column, the parameter name and _Update_Value.
                        _Str_Sql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2022", "Code_TbXEduField", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXEduField)
                    End If

                    If ._Text_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Sql &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Sql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2023", "Text_TbXEduField", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXEduField))
                    End If

                    If ._Index_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Sql &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Sql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2024", "Index_TbXEduField", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXEduField))
                    End If

               Else
                    ''''''''''''''''''''By Fields'''''''''''''''''''' 
                    If ._Code_TbXEduField <> -1 Then
                        If _Boolean_Add_Spliter Then
                            _Str_Sql &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Sql &= "Col2022=@Code_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXEduField)
                    End If

                    If ._Text_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Sql &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Sql &= "Col2023=@Text_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXEduField))
                    End If

                    If ._Index_TbXEduField <> String.Empty Then
                        If _Boolean_Add_Spliter Then
                            _Str_Sql &= _Str_Spliter
                        End If
                        _Boolean_Add_Spliter = True
                        _Str_Sql &= "Col2024=@Index_TbXEduField"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXEduField")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXEduField))
                    End If

                End If
                ' When no field was set, False is returned before the WHERE clause is added, so
                ' the statement never reaches the database with an empty SET list.
                If Not _Boolean_Add_Spliter Then Return False
                ' The ID is bound under "@Col2021" here, not "@ID_TbXEduField" as in search. It is
                ' always bound, even when it is 0, and then only rows whose Col2021 is 0 match.
                _Str_Sql &= " Where Col2021=@Col2021"
                _ClsDataBase._lstParameterName.Add("@Col2021")
                _ClsDataBase._lstParameterValue.Add(._ID_TbXEduField)
            End With

            _ClsDataBase._StrSql = _Str_Sql

            ' The path follows the same forwarding rule as in insert and search.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            ' Returns False after showing the error, the same value as "nothing to update".
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

#End Region


#Region "Delete From Table By NSerial"
    ''' <summary>
    ''' Deletes the rows whose Col2021, the same column the ID filter uses, equals NSerial. The
    ''' number is written into the SQL text directly, and no parameters are bound.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            _ClsDataBase._StrSql = " Delete From Tb90 Where Col2021  =  " & NSerial

            ' Unlike the other methods, this one forwards _StrPath as given, whatever the database
            ' type.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath)

        Catch ex As Exception
            ' Returns False after showing the error, so a failed delete and a delete that
            ' _ExecuteData reports as unsuccessful look the same to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

#End Region


End Class
