' Builds and runs SQL against table Tb40 to search, insert, update and delete post records
' described by a ClsTbPostData.InfoTable. Each method creates its own ClsDataBase, appends SQL
' text to it, and fills _lstParameterName and _lstParameterValue in matching order before calling
' _ReadData, _InsertData or _ExecuteData. A field takes part only when it is set, meaning code not
' -1, strings not empty and, for search, ID not 0. With no explicit database type and a current
' database of Network or Local_SqlExperss, column expressions come from ClsGlobal's pass-phrase
' helpers; otherwise plain Col=@param text is written. Exceptions are shown in a message box and
' become a default return value.
Imports System.Data.SqlClient
Public Class ClsTbPostAccess

#Region "Search"
    ''' <summary>
    ''' Returns a ClsTbPostData read from Tb40 rows that match every set field, joined with AND.
    ''' When no field is set, no WHERE clause is added and the whole table is read.
    ''' </summary>
    Public Function _Search_ClsTbPostData(ByVal InfoClsTbPostData As ClsTbPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbPostData
        Try
            With InfoClsTbPostData
                Dim _StrWhere As String = String.Empty
                Dim ClsDB As New ClsDataBase
                ' Only the default database type takes the pass-phrase path. Passing any explicit
                ' _Var_TypeDataBase always leads to plain column comparisons, whatever the current
                ' database is.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The select list comes from GetSqlCommand in its decrypt variant, so the
                    ' returned columns match the decrypted conditions built below.
                    ClsDB._StrSql &= " Select " & ClsTbPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    ClsDB._StrSql &= " From Tb40"

                    ' -1 marks the code as not set, so 0 is still a valid code to filter on.
                    If ._Code_TbPost <> -1 Then
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        ' The condition text comes from ClsGlobal, and the parameter name added
                        ' next has to match the placeholder that text uses.
                        _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col397", "Code_TbPost", ClsGlobal._TypeItem._Select_Condition, False)
                        ClsDB._lstParameterName.Add("@Code_TbPost")
                        ClsDB._lstParameterValue.Add(._Code_TbPost)
                    End If
                    If ._Name_TbPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col396", "Name_TbPost", ClsGlobal._TypeItem._Select_Condition, False)
                        ClsDB._lstParameterName.Add("@Name_TbPost")
                        ' The name goes through _FixFarsi_Hokm before it is bound. _Insert and
                        ' _Update apply the same call, so the stored and searched forms go through
                        ' the same step.
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbPost))
                    End If
                    If ._Index_TbPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2122", "Index_TbPost", ClsGlobal._TypeItem._Select_Condition, False)
                        ClsDB._lstParameterName.Add("@Index_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbPost))
                    End If
                Else

                    ' The caption variant of the select list pairs with the plain comparisons in
                    ' this branch.
                    ClsDB._StrSql &= " Select " & ClsTbPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    ClsDB._StrSql &= " From Tb40"

                    If ._Code_TbPost <> -1 Then
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        ' Example: with code 5 and name set, _StrWhere becomes
                        ' "Col397=@Code_TbPost And Col396=@Name_TbPost", with the values bound in
                        ' the same order.
                        _StrWhere &= "Col397=@Code_TbPost"

                        ClsDB._lstParameterName.Add("@Code_TbPost")
                        ClsDB._lstParameterValue.Add(._Code_TbPost)
                    End If
                    If ._Name_TbPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        _StrWhere &= "Col396=@Name_TbPost"

                        ClsDB._lstParameterName.Add("@Name_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbPost))
                    End If
                    If ._Index_TbPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        _StrWhere &= "Col2122=@Index_TbPost"

                        ClsDB._lstParameterName.Add("@Index_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbPost))
                    End If
                End If

                ' The ID filter applies in both branches and is always a plain comparison. An ID
                ' of 0 counts as not set here, unlike the -1 marker used for the code.
                If ._ID_TbPost <> 0 Then
                    If _StrWhere <> String.Empty Then _StrWhere &= " And "
                    _StrWhere &= "Col398=@ID_TbPost"

                    ClsDB._lstParameterName.Add("@ID_TbPost")
                    ClsDB._lstParameterValue.Add(._ID_TbPost)
                End If



                ' An empty _StrWhere leaves the query unfiltered.
                If _StrWhere <> String.Empty Then ClsDB._StrSql &= " WHERE " & _StrWhere

                ' The path is forwarded only when an explicit database type was given; for the
                ' default type an empty string is sent. IIf evaluates both arms and returns
                ' Object.
                Return ClsDB._ReadData(New ClsTbPostData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
            End With
        Catch ex As Exception
            ' On failure the caller gets an empty ClsTbPostData, the same result as a search that
            ' finds no rows.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbPostData
        End Try
    End Function
#End Region
#Region "Insert"
    ''' <summary>
    ''' Inserts one Tb40 row holding only the set fields, and returns the Long from _InsertData. It
    ''' returns -1 when nothing is set or when an exception occurs. ID_TbPost is never written here.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbPostData As ClsTbPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' _Comma records whether a column has already been added, so that _Semicolon, which
            ' holds " , ", goes only between items.
            Dim _Comma As Boolean = False
            Dim _Semicolon As String = " , "
            Dim ClsDB As New ClsDataBase
            Dim _StrColumn As String = String.Empty
            Dim _StrParameter As String = String.Empty
            With InfoClsTbPostData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbPost <> -1 Then
                        If _Comma = True Then
                            _StrColumn &= _Semicolon
                            _StrParameter &= _Semicolon

                        End If
                        _Comma = True
                        _StrColumn &= "Col397"
                        ' The column list keeps the plain name Col397, while the value side is an
                        ' encrypt expression built from the parameter name.
                        _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbPost", "Code_TbPost", ClsGlobal._TypeItem._Insert_Value)

                        ClsDB._lstParameterName.Add("@Code_TbPost")
                        ClsDB._lstParameterValue.Add(._Code_TbPost)
                    End If



                    If ._Name_TbPost <> String.Empty Then
                        If _Comma = True Then
                            _StrColumn &= _Semicolon
                            _StrParameter &= _Semicolon

                        End If
                        _Comma = True
                        _StrColumn &= "Col396"
                        _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Name_TbPost", "Name_TbPost", ClsGlobal._TypeItem._Insert_Value)

                        ClsDB._lstParameterName.Add("@Name_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbPost))
                    End If

                    If ._Index_TbPost <> String.Empty Then
                        If _Comma = True Then
                            _StrColumn &= _Semicolon
                            _StrParameter &= _Semicolon

                        End If
                        _Comma = True
                        _StrColumn &= "Col2122"
                        _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbPost", "Index_TbPost", ClsGlobal._TypeItem._Insert_Value)

                        ClsDB._lstParameterName.Add("@Index_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbPost))
                    End If

                Else
                    ' The plain branch writes each @param directly as the value, in the same order
                    ' as the column list.
                    If ._Code_TbPost <> -1 Then
                        If _Comma = True Then
                            _StrColumn &= _Semicolon
                            _StrParameter &= _Semicolon

                        End If
                        _Comma = True
                        _StrColumn &= "Col397"
                        _StrParameter &= "@Code_TbPost"

                        ClsDB._lstParameterName.Add("@Code_TbPost")
                        ClsDB._lstParameterValue.Add(._Code_TbPost)
                    End If



                    If ._Name_TbPost <> String.Empty Then
                        If _Comma = True Then
                            _StrColumn &= _Semicolon
                            _StrParameter &= _Semicolon

                        End If
                        _Comma = True
                        _StrColumn &= "Col396"
                        _StrParameter &= "@Name_TbPost"

                        ClsDB._lstParameterName.Add("@Name_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbPost))
                    End If

                    If ._Index_TbPost <> String.Empty Then
                        If _Comma = True Then
                            _StrColumn &= _Semicolon
                            _StrParameter &= _Semicolon

                        End If
                        _Comma = True
                        _StrColumn &= "Col2122"
                        _StrParameter &= "@Index_TbPost"

                        ClsDB._lstParameterName.Add("@Index_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbPost))
                    End If

                End If

            End With
            ' If no field is set, the method returns -1 without touching the database.
            If _StrColumn.Trim = String.Empty Or _StrParameter.Trim = String.Empty Then
                Return -1
            End If

            Dim _StrCommand As String = String.Empty
            _StrCommand &= " Insert into Tb40"
            ' Example: code 5 and an index set give "Insert into Tb40 ( Col397 , Col2122 ) values
            ' ( @Code_TbPost , @Index_TbPost )".
            _StrCommand &= " ( " & _StrColumn & " ) values ( " & _StrParameter & " )"
            ClsDB._StrSql = _StrCommand
            Return ClsDB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
#End Region
#Region "Edit"
    ''' <summary>
    ''' Updates the set fields of the Tb40 row whose Col398 equals ID_TbPost, and returns the
    ''' Boolean from _ExecuteData. It returns False when no field is set or on an exception.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbPostData As ClsTbPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrUpdate As String = String.Empty

            Dim _Comma As Boolean = False
            Dim _Semicolon As String = " , "
            Dim ClsDB As New ClsDataBase
            ' Each set field appends "column = expression", with _Semicolon between pairs.
            _StrUpdate &= " Update Tb40 Set "
            With InfoClsTbPostData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbPost <> -1 Then
                        If _Comma = True Then _StrUpdate &= _Semicolon
                        _Comma = True
                        ' In update form, the helper receives the real column name Col397, unlike
                        ' the insert call, which passes the parameter name twice.
                        _StrUpdate &= ClsGlobal._GetString_EncryptByPassPhrase("Col397", "Code_TbPost", ClsGlobal._TypeItem._Update_Value)

                        ClsDB._lstParameterName.Add("@Code_TbPost")
                        ClsDB._lstParameterValue.Add(._Code_TbPost)
                    End If
                    If ._Name_TbPost <> String.Empty Then
                        If _Comma = True Then _StrUpdate &= _Semicolon
                        _Comma = True
                        _StrUpdate &= ClsGlobal._GetString_EncryptByPassPhrase("Col396", "Name_TbPost", ClsGlobal._TypeItem._Update_Value)

                        ClsDB._lstParameterName.Add("@Name_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbPost))
                    End If
                    If ._Index_TbPost <> String.Empty Then
                        If _Comma = True Then _StrUpdate &= _Semicolon
                        _Comma = True
                        _StrUpdate &= ClsGlobal._GetString_EncryptByPassPhrase("Col2122", "Index_TbPost", ClsGlobal._TypeItem._Update_Value)

                        ClsDB._lstParameterName.Add("@Index_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbPost))
                    End If
                Else

                    If ._Code_TbPost <> -1 Then
                        If _Comma = True Then _StrUpdate &= _Semicolon
                        _Comma = True
                        _StrUpdate &= "Col397=@Code_TbPost"

                        ClsDB._lstParameterName.Add("@Code_TbPost")
                        ClsDB._lstParameterValue.Add(._Code_TbPost)
                    End If
                    If ._Name_TbPost <> String.Empty Then
                        If _Comma = True Then _StrUpdate &= _Semicolon
                        _Comma = True
                        _StrUpdate &= "Col396=@Name_TbPost"

                        ClsDB._lstParameterName.Add("@Name_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbPost))
                    End If
                    If ._Index_TbPost <> String.Empty Then
                        If _Comma = True Then _StrUpdate &= _Semicolon
                        _Comma = True
                        _StrUpdate &= "Col2122=@Index_TbPost"

                        ClsDB._lstParameterName.Add("@Index_TbPost")
                        ClsDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbPost))
                    End If
                End If

                ' This check stops the method before a statement with an empty Set list can be
                ' sent.
                If Not _Comma Then Return False
                ' The key parameter @Col398 is added after all field parameters, keeping the name
                ' and value lists in step.
                _StrUpdate &= " Where Col398=@Col398"
                ClsDB._lstParameterName.Add("@Col398")
                ClsDB._lstParameterValue.Add(._ID_TbPost)
            End With

            ClsDB._StrSql = _StrUpdate

            ' The path is chosen the same way as in the search method.
            Return ClsDB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region
#Region "Delete"
    ''' <summary>
    ''' Deletes every Tb40 row whose Col398 equals NSerial. The number is concatenated into the SQL
    ''' text instead of being bound as a parameter.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim ClsDB As New ClsDataBase
            ClsDB._StrSql = " Delete From Tb40 Where Col398  =  " & NSerial
            ' Unlike the other methods, _StrPath is passed through unchanged even when the
            ' database type is the default.
            Return ClsDB._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' Any exception is reported and then treated as a failed delete.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try

    End Function
#End Region

End Class
