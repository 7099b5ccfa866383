' Builds and runs SQL statements against table Tb96 (search, insert, update and delete), taking
' field values from a ClsTbXIsarRelData.InfoTable. Each method collects SQL text in a fresh
' ClsDataBase together with two parallel lists of parameter names and values, then calls that
' object's _ReadData, _InsertData or _ExecuteData. Search, insert and update each pick one of two
' SQL forms. The ClsGlobal pass-phrase helpers shape the column text only when no database type is
' passed and the current global database is Network or Local_SqlExperss; otherwise plain
' "column=@param" text is written. Errors are shown in a message box and turned into a default
' return value.
Imports System.Data.SqlClient
''' <summary>
''' The class has no fields. Every method builds its own ClsDataBase, so SQL text and parameters
''' never carry over from one call to the next.
''' </summary>
Public Class ClsTbXIsarRelAccess

    Public Function _Search_ClsTbXIsarRelData(ByVal InfoClsTbXIsarRelData As ClsTbXIsarRelData.InfoTable _
                                         , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                         , Optional ByVal _StrPath As String = "") As ClsTbXIsarRelData

        Try
            Dim Str_Where As String = String.Empty
            Dim _DB As New ClsDataBase
            With InfoClsTbXIsarRelData

                ' This branch runs only when the caller passes no database type and the global
                ' database is Network or Local_SqlExperss. Passing any explicit type sends even
                ' those databases to the plain branch below.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' In this branch the select list comes from GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase, and each condition's text comes from
                    ' _GetString_DecryptByPassPhrase instead of a literal "column=@param".
                    _DB._StrSql &= " Select " & ClsTbXIsarRelData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _DB._StrSql &= " From Tb96"

                    '[Code_TbXIsarRel]
                    If ._Code_TbXIsarRel <> -1 Then
                        ' " And " goes in only when a condition already exists, so the first
                        ' condition never starts with a stray AND.
                        If Str_Where <> String.Empty Then
                            Str_Where += " And "
                        End If
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Col2044", "Code_TbXIsarRel", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Names and values are appended together, so the same index in both lists
                        ' refers to one parameter. Keep them in step when adding a field.
                        _DB._lstParameterName.Add("@Code_TbXIsarRel")
                        _DB._lstParameterValue.Add(CStr(._Code_TbXIsarRel))
                    End If
                    '[Text_TbXIsarRel]
                    If ._Text_TbXIsarRel <> String.Empty Then
                        If Str_Where <> String.Empty Then
                            Str_Where += " And "
                        End If
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Col2045", "Text_TbXIsarRel", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DB._lstParameterName.Add("@Text_TbXIsarRel")
                        ' Text values pass through ClsGlobal._FixFarsi_Hokm before binding. Insert
                        ' and update apply the same helper to the same fields.
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIsarRel))
                    End If
                    '[Index_TbXIsarRel]
                    If ._Index_TbXIsarRel <> String.Empty Then
                        If Str_Where <> String.Empty Then
                            Str_Where += " And "
                        End If
                        Str_Where += ClsGlobal._GetString_DecryptByPassPhrase("Col2046", "Index_TbXIsarRel", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DB._lstParameterName.Add("@Index_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXIsarRel))
                    End If

                Else

                    ' The plain branch asks GetSqlCommand for the _Select_Source_By_Caption form
                    ' of the select list.
                    _DB._StrSql &= " Select " & ClsTbXIsarRelData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)

                    _DB._StrSql &= " From Tb96"
                    '[Code_TbXIsarRel]
                    If ._Code_TbXIsarRel <> -1 Then
                        If Str_Where <> String.Empty Then
                            Str_Where += " And "
                        End If
                        Str_Where += "Col2044=@Code_TbXIsarRel"
                        _DB._lstParameterName.Add("@Code_TbXIsarRel")
                        _DB._lstParameterValue.Add(CStr(._Code_TbXIsarRel))
                    End If
                    '[Text_TbXIsarRel]
                    If ._Text_TbXIsarRel <> String.Empty Then
                        If Str_Where <> String.Empty Then
                            Str_Where += " And "
                        End If
                        Str_Where += "Col2045=@Text_TbXIsarRel"
                        _DB._lstParameterName.Add("@Text_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIsarRel))
                    End If
                    '[Index_TbXIsarRel]
                    If ._Index_TbXIsarRel <> String.Empty Then
                        If Str_Where <> String.Empty Then
                            Str_Where += " And "
                        End If
                        Str_Where += "Col2046=@Index_TbXIsarRel"
                        _DB._lstParameterName.Add("@Index_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXIsarRel))
                    End If

                End If
                '[ID_TbXIsarRel]
                If ._ID_TbXIsarRel <> 0 Then
                    If Str_Where <> String.Empty Then
                        Str_Where += " And "
                    End If
                    Str_Where += "Col2043=@ID_TbXIsarRel"
                    _DB._lstParameterName.Add("@ID_TbXIsarRel")
                    _DB._lstParameterValue.Add(CStr(._ID_TbXIsarRel))
                End If


            End With

            ' If no field passed its sentinel test, no WHERE clause is added and every row of Tb96
            ' is read.
            If Str_Where <> String.Empty Then
                _DB._StrSql &= " WHERE " & Str_Where
            End If

            ' The path argument becomes "" whenever the type is None, so _StrPath only reaches
            ' _ReadData when an explicit database type is given.
            Return _DB._ReadData(New ClsTbXIsarRelData _
                       , _Var_TypeDataBase _
                       , IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath) _
                       , False)

        Catch ex As Exception

            ' On any exception the user sees the message, and the method returns an empty new
            ' ClsTbXIsarRelData.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")

            Return New ClsTbXIsarRelData
        End Try

    End Function


    Public Function _Insert(ByVal InfoClsTbXIsarRelData As ClsTbXIsarRelData.InfoTable _
                             , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                             , Optional ByVal _StrPath As String = "") As Long

        Try
            ' _Flag records that a column has already been written, so the " , " separator goes
            ' before every later column in both lists, never before the first.
            Dim _Flag As Boolean = False
            Dim _Jodakonande As String = " , "
            Dim _DB As New ClsDataBase
            Dim _StrInsertFild As String = String.Empty
            Dim _StrInsertValue As String = String.Empty
            With InfoClsTbXIsarRelData

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    '[Code_TbXIsarRel]
                    If ._Code_TbXIsarRel <> -1 Then
                        If _Flag Then
                            _StrInsertFild &= _Jodakonande
                            _StrInsertValue &= _Jodakonande
                        End If
                        _Flag = True
                        _StrInsertFild &= "Col2044"
                        ' Here the column name stays the literal Col2044, but the value text comes
                        ' from _GetString_EncryptByPassPhrase with _Insert_Value rather than a
                        ' bare parameter name.
                        _StrInsertValue &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXIsarRel", "Code_TbXIsarRel", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Code_TbXIsarRel")
                        _DB._lstParameterValue.Add(CStr(._Code_TbXIsarRel))
                    End If
                    '[Text_TbXIsarRel]
                    If ._Text_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrInsertFild &= _Jodakonande
                            _StrInsertValue &= _Jodakonande
                        End If
                        _Flag = True
                        _StrInsertFild &= "Col2045"
                        _StrInsertValue &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXIsarRel", "Text_TbXIsarRel", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Text_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIsarRel))
                    End If
                    '[Index_TbXIsarRel]
                    If ._Index_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrInsertFild &= _Jodakonande
                            _StrInsertValue &= _Jodakonande
                        End If
                        _Flag = True
                        _StrInsertFild &= "Col2046"
                        _StrInsertValue &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXIsarRel", "Index_TbXIsarRel", ClsGlobal._TypeItem._Insert_Value)
                        _DB._lstParameterName.Add("@Index_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXIsarRel))
                    End If

                Else

                    '[Code_TbXIsarRel]
                    If ._Code_TbXIsarRel <> -1 Then
                        If _Flag Then
                            _StrInsertFild &= _Jodakonande
                            _StrInsertValue &= _Jodakonande
                        End If
                        _Flag = True
                        _StrInsertFild &= "Col2044"
                        _StrInsertValue &= "@Code_TbXIsarRel"
                        _DB._lstParameterName.Add("@Code_TbXIsarRel")
                        _DB._lstParameterValue.Add(CStr(._Code_TbXIsarRel))
                    End If
                    '[Text_TbXIsarRel]
                    If ._Text_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrInsertFild &= _Jodakonande
                            _StrInsertValue &= _Jodakonande
                        End If
                        _Flag = True
                        _StrInsertFild &= "Col2045"
                        _StrInsertValue &= "@Text_TbXIsarRel"
                        _DB._lstParameterName.Add("@Text_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIsarRel))
                    End If
                    '[Index_TbXIsarRel]
                    If ._Index_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrInsertFild &= _Jodakonande
                            _StrInsertValue &= _Jodakonande
                        End If
                        _Flag = True
                        _StrInsertFild &= "Col2046"
                        _StrInsertValue &= "@Index_TbXIsarRel"
                        _DB._lstParameterName.Add("@Index_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXIsarRel))
                    End If

                End If

            End With

            ' The method bails out with -1 before any database call when no column was chosen.
            If _StrInsertFild.Trim = String.Empty Or _StrInsertValue.Trim = String.Empty Then
                Return -1

            End If

            Dim _StrSql As String = String.Empty
            _StrSql &= " Insert into Tb96"
            _StrSql &= " ( " & _StrInsertFild & " ) values ( " & _StrInsertValue & " )"

            _DB._StrSql = _StrSql

            ' As in search, _StrPath is replaced with "" whenever the type is None.
            Return _DB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")

            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Writes a SET list of the fields that differ from their sentinels, always followed by a WHERE
    ''' on Col2043 matched to the ID. The ID is not tested for 0 here. Returns the Boolean from
    ''' _ExecuteData, or False when nothing is set or an error occurs.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXIsarRelData As ClsTbXIsarRelData.InfoTable _
                               , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                               , Optional ByVal _StrPath As String = "") As Boolean

        Try
            Dim _StrSql As String = String.Empty
            Dim _Flag As Boolean = False
            Dim _Jodakonande As String = " , "
            Dim _DB As New ClsDataBase


            _StrSql &= " Update Tb96 Set "

            With InfoClsTbXIsarRelData

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    '[Code_TbXIsarRel]
                    If ._Code_TbXIsarRel <> -1 Then
                        If _Flag Then
                            _StrSql &= _Jodakonande
                        End If
                        _Flag = True
                        ' In this branch the whole "column = value" piece comes from
                        ' _GetString_EncryptByPassPhrase with _Update_Value.
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2044", "Code_TbXIsarRel", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Code_TbXIsarRel")
                        _DB._lstParameterValue.Add(CStr(._Code_TbXIsarRel))
                    End If
                    '[Text_TbXIsarRel]
                    If ._Text_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrSql &= _Jodakonande
                        End If
                        _Flag = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2045", "Text_TbXIsarRel", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Text_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIsarRel))
                    End If
                    '[Index_TbXIsarRel]
                    If ._Index_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrSql &= _Jodakonande
                        End If
                        _Flag = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2046", "Index_TbXIsarRel", ClsGlobal._TypeItem._Update_Value)
                        _DB._lstParameterName.Add("@Index_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXIsarRel))
                    End If

                Else

                    '[Code_TbXIsarRel]
                    If ._Code_TbXIsarRel <> -1 Then
                        If _Flag Then
                            _StrSql &= _Jodakonande
                        End If
                        _Flag = True
                        _StrSql &= "Col2044=@Code_TbXIsarRel"
                        _DB._lstParameterName.Add("@Code_TbXIsarRel")
                        _DB._lstParameterValue.Add(CStr(._Code_TbXIsarRel))
                    End If
                    '[Text_TbXIsarRel]
                    If ._Text_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrSql &= _Jodakonande
                        End If
                        _Flag = True
                        _StrSql &= "Col2045=@Text_TbXIsarRel"
                        _DB._lstParameterName.Add("@Text_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIsarRel))
                    End If
                    '[Index_TbXIsarRel]
                    If ._Index_TbXIsarRel <> String.Empty Then
                        If _Flag Then
                            _StrSql &= _Jodakonande
                        End If
                        _Flag = True
                        _StrSql &= "Col2046=@Index_TbXIsarRel"
                        _DB._lstParameterName.Add("@Index_TbXIsarRel")
                        _DB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXIsarRel))
                    End If

                End If

                ' If no field was chosen, the method returns before the WHERE clause is added, and
                ' no statement runs.
                If Not _Flag Then Return False
                ' The key parameter is named @Col2043 here, while search binds the same column as
                ' @ID_TbXIsarRel.
                _StrSql &= " Where Col2043=@Col2043"
                _DB._lstParameterName.Add("@Col2043")
                _DB._lstParameterValue.Add(CStr(._ID_TbXIsarRel))

            End With

            _DB._StrSql = _StrSql

            Return _DB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Deletes rows of Tb96 whose Col2043 equals NSerial. It returns the result of _ExecuteData, or
    ''' False on error.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long _
                            , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As Boolean

        Try

            Dim _DB As New ClsDataBase
            ' NSerial is formatted straight into the SQL text, so this statement adds nothing to
            ' the parameter lists.
            _DB._StrSql = " Delete From Tb96 Where Col2043  =  " & NSerial
            ' Unlike the other methods, _StrPath is passed through unchanged even when the type is
            ' None.
            Return _DB._ExecuteData(_Var_TypeDataBase, _StrPath, False)

        Catch ex As Exception

            ' On failure the message is shown and False is returned, the same result as an
            ' unsuccessful execute.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")

            Return False

        End Try

    End Function

End Class
