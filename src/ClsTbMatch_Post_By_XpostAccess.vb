''' <summary>
''' Reads, inserts, updates, deletes and copies rows of table Tb114, whose Col2125 and Col2126
''' values join to Tb40.Col398 and Tb102.Col2070 and whose rows are keyed by Col2124. Each method
''' checks ClsGlobal._Current_DataBase. For Network or Local_SqlExperss, Col2125 and Col2126 are
''' handled as values encrypted with SQL Server's pass-phrase functions, so conditions, values and
''' joins go through the ClsGlobal encrypt and decrypt helpers or DecryptByPassPhrase with
''' ClsDataBase._Keys. For any other type the columns are compared and written directly, while
''' Col2124 is always used in plain form. A zero field means "not set", and each filled field adds a
''' name and a value to ClsDataBase's paired parameter lists. Every method but _Insert_All catches
''' exceptions, shows the message in a box and returns a new object, -1 or False.
''' </summary>
Public Class ClsTbMatch_Post_By_XpostAccess
    ''' <summary>
    ''' Returns Tb114 rows only, matching any filled post, xpost and row id fields with AND; when
    ''' none is filled, the whole table is returned.
    ''' </summary>
    Public Function Search_ClsTbMatch_Post_By_XpostData(ByVal InfoClsTbMatch_Post_By_XpostData As ClsTbMatch_Post_By_XpostData.InfoTable) As ClsTbMatch_Post_By_XpostData
        Try
            Dim _Select As String = String.Empty, _Where As String = String.Empty
            Dim _bol As Boolean = False
            Dim ClsDtb As New ClsDataBase

            With InfoClsTbMatch_Post_By_XpostData

                ' In the encrypted modes the select list is requested with
                ' _Select_Source_By_DecryptByPassPhrase and each condition string comes from
                ' _GetString_DecryptByPassPhrase, while the bound values stay the plain ids under
                ' @ID_TbPost and @ID_TbXPost.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    _Select &= " Select " & ClsTbMatch_Post_By_XpostData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb114"

                    If ._ID_TbPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2125", "ID_TbPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    ' The xpost condition follows the post condition and gets " And " only if the
                    ' post id was set; for example, both ids set give two ANDed conditions.
                    If ._ID_TbXPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2126", "ID_TbXPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If
                Else
                    ' Other database types select with _Select_Source_By_Caption and compare the
                    ' columns to the parameters directly; the parameter names match the encrypted
                    ' branch, so the same values are bound either way.
                    _Select &= " Select " & ClsTbMatch_Post_By_XpostData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb114"
                    If ._ID_TbPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        _Where &= "Col2125=@ID_TbPost"

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    If ._ID_TbXPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        _Where &= "Col2126=@ID_TbXPost"

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If
                End If

                ' The row id Col2124 is filtered in plain form in both modes, after any post or
                ' xpost condition, so " And " is added only when one of those was set.
                If ._ID_TbMatch_Post_By_Xpost <> 0 Then
                    If _bol Then
                        _Where &= " And "
                    End If
                    _bol = True
                    _Where &= "Col2124=@ID_TbMatch_Post_By_Xpost"

                    ClsDtb._lstParameterName.Add("@ID_TbMatch_Post_By_Xpost")
                    ClsDtb._lstParameterValue.Add(._ID_TbMatch_Post_By_Xpost)
                End If

            End With

            ' With no filter, WHERE is left off and every row is read.
            If _bol Then
                _Select &= " WHERE " & _Where
            End If

            ClsDtb._StrSql = _Select

            Return ClsDtb._ReadData(New ClsTbMatch_Post_By_XpostData)

        Catch ex As Exception
            ' On any error the message is shown and a newly constructed
            ' ClsTbMatch_Post_By_XpostData is returned, so callers get an object rather than an
            ' exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbMatch_Post_By_XpostData
        End Try
    End Function
    ''' <summary>
    ''' Uses the same filters as the data search, but Tb114 is inner-joined to Tb40 and Tb102, so a
    ''' row comes back only when both its post and its xpost value find a match.
    ''' </summary>
    Public Function Search_ClsTbMatch_Post_By_XpostView(ByVal InfoClsTbMatch_Post_By_XpostData As ClsTbMatch_Post_By_XpostView.InfoTable) As ClsTbMatch_Post_By_XpostView
        Try
            Dim _Select As String = String.Empty, _Where As String = String.Empty
            Dim _bol As Boolean = False
            Dim ClsDtb As New ClsDataBase

            With InfoClsTbMatch_Post_By_XpostData

                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    ' The select list is still built from
                    ' ClsTbMatch_Post_By_XpostData._GetSqlCommand, not from the view class.
                    _Select &= " Select " & ClsTbMatch_Post_By_XpostData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb114"
                    _Select &= " inner join Tb40 on "
                    ' Each join decrypts the Tb114 column with DecryptByPassPhrase and
                    ' ClsDataBase._Keys, then converts it to nvarchar(max) before comparing it to
                    ' the plain Tb40.Col398 or Tb102.Col2070 value.
                    _Select &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb114.Col2125"
                    _Select &= ")) = Tb40.Col398"

                    _Select &= " inner join Tb102 on "
                    _Select &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb114.Col2126"
                    _Select &= ")) = Tb102.Col2070"


                    If ._ID_TbPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        ' Columns are qualified with Tb114 here because the joined tables share
                        ' the same FROM clause.
                        _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Tb114.Col2125", "ID_TbPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    If ._ID_TbXPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Tb114.Col2126", "ID_TbXPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If
                Else
                    _Select &= " Select " & ClsTbMatch_Post_By_XpostData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb114"

                    ' Without encryption the joins compare the Tb114 columns to Tb40 and Tb102
                    ' directly.
                    _Select &= " inner join Tb40 on "
                    _Select &= "Tb114.Col2125"
                    _Select &= " = Tb40.Col398"

                    _Select &= " inner join Tb102 on "
                    _Select &= "Tb114.Col2126"
                    _Select &= " = Tb102.Col2070"

                    If ._ID_TbPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        _Where &= "Col2125=@ID_TbPost"

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    If ._ID_TbXPost <> 0 Then
                        If _bol Then
                            _Where &= " And "
                        End If
                        _bol = True
                        _Where &= "Col2126=@ID_TbXPost"

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If

                End If
                If ._ID_TbMatch_Post_By_Xpost <> 0 Then
                    If _bol Then
                        _Where &= " And "
                    End If
                    _bol = True
                    ' The row id is qualified as Tb114.Col2124 in both modes.
                    _Where &= "Tb114.Col2124=@ID_TbMatch_Post_By_Xpost"

                    ClsDtb._lstParameterName.Add("@ID_TbMatch_Post_By_Xpost")
                    ClsDtb._lstParameterValue.Add(._ID_TbMatch_Post_By_Xpost)
                End If

            End With

            If _bol Then
                _Select &= " WHERE " & _Where
            End If

            ClsDtb._StrSql = _Select

            Return ClsDtb._ReadData(New ClsTbMatch_Post_By_XpostView)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbMatch_Post_By_XpostView
        End Try
    End Function

    ''' <summary>
    ''' Inserts one Tb114 row from the filled post and xpost ids and returns _InsertData's result,
    ''' or -1 when neither id is set or an error occurs; Col2124 is never supplied.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbMatch_Post_By_XpostData As ClsTbMatch_Post_By_XpostData.InfoTable) As Long
        Try
            Dim _Into As String = String.Empty, _Value As String = String.Empty
            Dim _HasColumn As Boolean = False
            ' _jodakonande is the separator placed between columns and between values, but only
            ' once a first column exists, which keeps _Into and _Value in the same order.
            Dim _jodakonande As String = ","
            Dim ClsDtb As New ClsDataBase

            With InfoClsTbMatch_Post_By_XpostData

                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    If ._ID_TbPost <> 0 Then
                        If _HasColumn Then
                            _Into &= _jodakonande
                            _Value &= _jodakonande
                        End If
                        _HasColumn = True
                        _Into &= "Col2125"
                        ' In the encrypted modes the value text for each column comes from
                        ' _GetString_EncryptByPassPhrase with _Insert_Value and is still bound to
                        ' the plain id parameter.
                        _Value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPost", "ID_TbPost", ClsGlobal._TypeItem._Insert_Value)

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    If ._ID_TbXPost <> 0 Then
                        If _HasColumn Then
                            _Into &= _jodakonande
                            _Value &= _jodakonande
                        End If
                        _HasColumn = True
                        _Into &= "Col2126"
                        _Value &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbXPost", "ID_TbXPost", ClsGlobal._TypeItem._Insert_Value)

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If

                Else
                    If ._ID_TbPost <> 0 Then
                        If _HasColumn Then
                            _Into &= _jodakonande
                            _Value &= _jodakonande
                        End If
                        _HasColumn = True
                        _Into &= "Col2125"
                        _Value &= "@ID_TbPost"

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    If ._ID_TbXPost <> 0 Then
                        If _HasColumn Then
                            _Into &= _jodakonande
                            _Value &= _jodakonande
                        End If
                        _HasColumn = True
                        _Into &= "Col2126"
                        _Value &= "@ID_TbXPost"

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If

                End If

            End With

            ' An empty column list would leave nothing to insert, so -1 is returned before any
            ' statement is built.
            If _Into.Trim = String.Empty Or _Value.Trim = String.Empty Then
                Return -1
            End If
            Dim _Select As String = String.Empty

            _Select &= " Insert into Tb114"
            _Select &= " ( " & _Into & " ) values ( " & _Value & " )"

            ClsDtb._StrSql = _Select
            ' The statement lists only the filled columns, Col2125 and/or Col2126, with their
            ' value texts in the same order.
            Return ClsDtb._InsertData
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Updates the row whose Col2124 equals _ID_TbMatch_Post_By_Xpost, setting only the filled post
    ''' and xpost ids; the key is added without a zero check.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbMatch_Post_By_XpostData As ClsTbMatch_Post_By_XpostData.InfoTable) As Boolean
        Try
            Dim _Select As String = String.Empty
            Dim _HasColumn As Boolean = False
            Dim _jodakonande As String = ","
            Dim ClsDtb As New ClsDataBase

            _Select &= " Update Tb114 Set "

            With InfoClsTbMatch_Post_By_XpostData

                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    If ._ID_TbPost <> 0 Then
                        If _HasColumn Then
                            _Select &= _jodakonande
                        End If
                        _HasColumn = True
                        ' The SET item for the encrypted modes comes from
                        ' _GetString_EncryptByPassPhrase with _Update_Value and is bound to the
                        ' plain id under the same parameter name as in the plain branch.
                        _Select &= ClsGlobal._GetString_EncryptByPassPhrase("Col2125", "ID_TbPost", ClsGlobal._TypeItem._Update_Value)

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    If ._ID_TbXPost <> 0 Then
                        If _HasColumn Then
                            _Select &= _jodakonande
                        End If
                        _HasColumn = True
                        _Select &= ClsGlobal._GetString_EncryptByPassPhrase("Col2126", "ID_TbXPost", ClsGlobal._TypeItem._Update_Value)

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If


                Else
                    If ._ID_TbPost <> 0 Then
                        If _HasColumn Then
                            _Select &= _jodakonande
                        End If
                        _HasColumn = True
                        _Select &= "Col2125=@ID_TbPost"

                        ClsDtb._lstParameterName.Add("@ID_TbPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbPost)
                    End If

                    If ._ID_TbXPost <> 0 Then
                        If _HasColumn Then
                            _Select &= _jodakonande
                        End If
                        _HasColumn = True
                        _Select &= "Col2126=@ID_TbXPost"

                        ClsDtb._lstParameterName.Add("@ID_TbXPost")
                        ClsDtb._lstParameterValue.Add(._ID_TbXPost)
                    End If

                End If

                ' The key compares Col2124 in plain form in both modes and is bound as
                ' @ID_TbMatch_Post_By_Xpost.
                _Select &= " Where Col2124=@ID_TbMatch_Post_By_Xpost"

                ClsDtb._lstParameterName.Add("@ID_TbMatch_Post_By_Xpost")
                ClsDtb._lstParameterValue.Add(._ID_TbMatch_Post_By_Xpost)

            End With
            ClsDtb._StrSql = _Select
            Return ClsDtb._ExecuteData
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Deletes by the row id Col2124, which is used in plain form in every mode, so the id is
    ''' compared directly.
    ''' </summary>
    Public Function Delete(ByVal NSerial As Long) As Boolean
        Try
            Dim ClsDtb As New ClsDataBase
            ClsDtb._StrSql = " Delete From Tb114 Where Col2124  = " & NSerial

            Return ClsDtb._ExecuteData

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies Tb114 rows into new Tb114 rows whose Col2125 is _Nserial_Insert. The same
    ''' _Insert_Header column list serves as target and source, so every other copied column lines
    ''' up one for one. For example, _Insert_All(5, 9) duplicates each row whose Col2125 is 5 as a
    ''' row whose Col2125 is 9.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        Dim ClsDtb As New ClsDataBase
        ClsDtb._StrSql = "Insert Into Tb114 ( "
        ClsDtb._StrSql &= ClsTbMatch_Post_By_XpostData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header) & ",Col2125 )"
        ClsDtb._StrSql &= " Select " & ClsTbMatch_Post_By_XpostData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header)
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' In the encrypted modes the new Col2125 is the number wrapped in EncryptByPassPhrase
            ' with ClsDataBase._Keys; otherwise the number is written directly.
            ClsDtb._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Nserial_Insert & ") From "
        Else
            ClsDtb._StrSql &= "," & _Nserial_Insert & " From "
        End If

        ClsDtb._StrSql &= "Tb114"

        ' A _Nserial_Select of -1 means no source filter, so every row is copied; any other value
        ' selects source rows by Col2125, decrypted in the encrypted modes, with the value bound
        ' as @Col2125.
        If _Nserial_Select <> -1 Then
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ClsDtb._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2125", "Col2125", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                ClsDtb._StrSql &= " where Col2125=@Col2125"
            End If
            ClsDtb._lstParameterName.Add("@Col2125")
            ClsDtb._lstParameterValue.Add(_Nserial_Select)
        End If

        ' There is no Try here, so a database error reaches the caller instead of a message box.
        Return ClsDtb._ExecuteData
    End Function

    Public Function _Delete_ID_TbPost(ByVal NSerial As Long) As Boolean
        Try
            Dim ClsDtb As New ClsDataBase
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ClsDtb._StrSql = " Delete From Tb114 Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2125", "ID_TbPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ClsDtb._lstParameterName.Add("@ID_TbPost")
                ClsDtb._lstParameterValue.Add(NSerial)
            Else
                ClsDtb._StrSql = " Delete From Tb114 Where Col2125  = " & NSerial
            End If

            ' Returns _ExecuteData's Boolean, or False after showing the message if an exception
            ' occurs.
            Return ClsDtb._ExecuteData

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function


End Class
