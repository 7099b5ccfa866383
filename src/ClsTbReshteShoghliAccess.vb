' Reads, inserts, updates and deletes rows of table Tb70 through ClsDataBase, choosing one of two
' SQL shapes for each call. When the caller passes no _Var_TypeDataBase and
' ClsGlobal._Current_DataBase is Network or Local_SqlExperss, column fragments come from
' ClsGlobal's _GetString_DecryptByPassPhrase or _GetString_EncryptByPassPhrase helpers; otherwise
' plain Col=@Param text is written. Both shapes bind the same parameter names and values. Every
' string value passes through ClsGlobal._FixFarsi_Hokm in search, insert and update alike, so
' stored and searched text get the same treatment. Each method catches any exception, shows its
' message in a MsgBox and returns a new empty data object, -1 or False.
Imports System.Data.SqlServerCe

Public Class ClsTbReshteShoghliAccess
#Region "Method"


    Public Function _Search_ClsTbReshteShoghliData(ByVal InfoClsTbReshteShoghliData As ClsTbReshteShoghliData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbReshteShoghliData
        Try
            With InfoClsTbReshteShoghliData
                Dim _Where As String = String.Empty

                Dim _DataBase As New ClsDataBase

                ' The helper branch is taken only when no explicit target is given. Any explicit
                ' _Var_TypeDataBase falls through to the plain branch, whatever the current
                ' database is.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list is requested with _Select_Source_By_DecryptByPassPhrase here
                    ' and with _Select_Source_By_Caption in the plain branch, so the column
                    ' expressions differ between the two shapes.
                    _DataBase._StrSql &= " Select " & ClsTbReshteShoghliData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _DataBase._StrSql &= " From Tb70"

                    If ._Code_TbReshteShoghli <> -1 Then
                        If _Where <> String.Empty Then _Where &= " And "
                        ' The condition text comes from the helper, while the parameter added next
                        ' is named after the helper's second argument with an @ in front.
                        _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col305", "Code_TbReshteShoghli", ClsGlobal._TypeItem._Select_Condition)
                        _DataBase._lstParameterName.Add("@Code_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(._Code_TbReshteShoghli)
                    End If
                    If ._Name_TbReshteShoghli <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " And "
                        _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col304", "Name_TbReshteShoghli", ClsGlobal._TypeItem._Select_Condition)
                        _DataBase._lstParameterName.Add("@Name_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbReshteShoghli))
                    End If
                    If ._Index_TbReshteShoghli <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " And "
                        _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2123", "Index_TbReshteShoghli", ClsGlobal._TypeItem._Select_Condition)
                        _DataBase._lstParameterName.Add("@Index_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbReshteShoghli))
                    End If
                Else
                    _DataBase._StrSql &= " Select " & ClsTbReshteShoghliData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _DataBase._StrSql &= " From Tb70"

                    If ._Code_TbReshteShoghli <> -1 Then
                        If _Where <> String.Empty Then _Where &= " And "
                        _Where &= "Col305=@Code_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Code_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(._Code_TbReshteShoghli)
                    End If
                    If ._Name_TbReshteShoghli <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " And "
                        _Where &= "Col304=@Name_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Name_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbReshteShoghli))
                    End If
                    If ._Index_TbReshteShoghli <> String.Empty Then
                        If _Where <> String.Empty Then _Where &= " And "
                        _Where &= "Col2123=@Index_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Index_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbReshteShoghli))
                    End If
                End If

                ' The ID filter sits outside both branches and is always written as plain
                ' Col302=@ID_TbReshteShoghli; 0 means no filter.
                If ._ID_TbReshteShoghli <> 0 Then
                    If _Where <> String.Empty Then _Where &= " And "
                    _Where &= "Col302=@ID_TbReshteShoghli"
                    _DataBase._lstParameterName.Add("@ID_TbReshteShoghli")
                    _DataBase._lstParameterValue.Add(._ID_TbReshteShoghli)
                End If
                If _Where <> String.Empty Then _DataBase._StrSql &= " WHERE " & _Where


                ' The path is forwarded only when _Var_TypeDataBase is set. With None an empty
                ' string goes to _ReadData and _StrPath is dropped.
                Return _DataBase._ReadData(New ClsTbReshteShoghliData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
            End With
        Catch ex As Exception
            ' On any failure the message is shown with MsgBox style 64 (Information), and a new
            ' ClsTbReshteShoghliData is returned, the same type as a successful read.
            MsgBox(ex.Message, 64, "خطا در خواندن اطلاعات")
            Dim _Observ As New ClsTbReshteShoghliData
            Return _Observ
        End Try
    End Function

    Public Function _Insert(ByVal InfoClsTbReshteShoghliData As ClsTbReshteShoghliData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            Dim Flag As Boolean = False
            ' One separator is used for the column list, the value list and, in _Update, the SET
            ' list.
            Dim iFarsi As String = " , " 'TextAddSemicolon
            Dim _DataBase As New ClsDataBase
            Dim _Col As String = String.Empty
            Dim _Row As String = String.Empty
            With InfoClsTbReshteShoghliData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbReshteShoghli <> -1 Then
                        If Flag Then
                            _Col &= iFarsi
                            _Row &= iFarsi
                        End If
                        Flag = True
                        _Col &= "Col305"
                        ' In this branch only the value expression comes from the helper; the
                        ' column name Col305 is still written as plain text.
                        _Row &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbReshteShoghli", "Code_TbReshteShoghli", ClsGlobal._TypeItem._Insert_Value)
                        _DataBase._lstParameterName.Add("@Code_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(._Code_TbReshteShoghli)
                    End If
                    If ._Name_TbReshteShoghli <> String.Empty Then

                        If Flag Then
                            _Col &= iFarsi
                            _Row &= iFarsi
                        End If
                        Flag = True
                        _Col &= "Col304"
                        _Row &= ClsGlobal._GetString_EncryptByPassPhrase("Name_TbReshteShoghli", "Name_TbReshteShoghli", ClsGlobal._TypeItem._Insert_Value)
                        _DataBase._lstParameterName.Add("@Name_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbReshteShoghli))
                    End If

                    If ._Index_TbReshteShoghli <> String.Empty Then

                        If Flag Then
                            _Col &= iFarsi
                            _Row &= iFarsi
                        End If
                        Flag = True
                        _Col &= "Col2123"
                        _Row &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbReshteShoghli", "Index_TbReshteShoghli", ClsGlobal._TypeItem._Insert_Value)
                        _DataBase._lstParameterName.Add("@Index_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbReshteShoghli))
                    End If
                Else
                    If ._Code_TbReshteShoghli <> -1 Then

                        If Flag Then
                            _Col &= iFarsi
                            _Row &= iFarsi
                        End If
                        Flag = True
                        _Col &= "Col305"
                        _Row &= "@Code_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Code_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(._Code_TbReshteShoghli)
                    End If
                    If ._Name_TbReshteShoghli <> String.Empty Then

                        If Flag Then
                            _Col &= iFarsi
                            _Row &= iFarsi
                        End If
                        Flag = True
                        _Col &= "Col304"
                        _Row &= "@Name_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Name_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbReshteShoghli))
                    End If
                    If ._Index_TbReshteShoghli <> String.Empty Then

                        If Flag Then
                            _Col &= iFarsi
                            _Row &= iFarsi
                        End If
                        Flag = True
                        _Col &= "Col2123"
                        _Row &= "@Index_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Index_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbReshteShoghli))
                    End If
                End If
            End With
            ' _Col and _Row always grow together, so a blank one means no field was set, and -1 is
            ' returned before ClsDataBase runs anything. _ID_TbReshteShoghli is never part of an
            ' insert.
            If _Col.Trim = String.Empty Or _Row.Trim = String.Empty Then Return -1
            Dim _str As String = String.Empty
            _str &= " Insert into Tb70"
            _str &= " ( " & _Col & " ) values ( " & _Row & " )"

            _DataBase._StrSql = _str
            ' As in _Search, _StrPath is forwarded only when an explicit _Var_TypeDataBase is
            ' given.
            Return _DataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, 64, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    Public Function _Update(ByVal InfoClsTbReshteShoghliData As ClsTbReshteShoghliData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _str As String = String.Empty
            Dim Flag As Boolean = False
            Dim iFarsi As String = " , " 'TextAddSemicolon
            Dim _DataBase As New ClsDataBase
            _str &= " Update Tb70 Set "

            With InfoClsTbReshteShoghliData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbReshteShoghli <> -1 Then
                        If Flag = True Then _str &= iFarsi
                        Flag = True
                        ' With _Update_Value the helper is given both the column and the parameter
                        ' name and supplies the whole assignment fragment, not just the value.
                        _str &= ClsGlobal._GetString_EncryptByPassPhrase("Col305", "Code_TbReshteShoghli", ClsGlobal._TypeItem._Update_Value)
                        _DataBase._lstParameterName.Add("@Code_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(._Code_TbReshteShoghli)
                    End If
                    If ._Name_TbReshteShoghli <> String.Empty Then
                        If Flag = True Then _str &= iFarsi
                        Flag = True
                        _str &= ClsGlobal._GetString_EncryptByPassPhrase("Col304", "Name_TbReshteShoghli", ClsGlobal._TypeItem._Update_Value)
                        _DataBase._lstParameterName.Add("@Name_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbReshteShoghli))
                    End If
                    If ._Index_TbReshteShoghli <> String.Empty Then
                        If Flag = True Then _str &= iFarsi
                        Flag = True
                        _str &= ClsGlobal._GetString_EncryptByPassPhrase("Col2123", "Index_TbReshteShoghli", ClsGlobal._TypeItem._Update_Value)
                        _DataBase._lstParameterName.Add("@Index_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbReshteShoghli))
                    End If
                Else
                    If ._Code_TbReshteShoghli <> -1 Then
                        If Flag = True Then _str &= iFarsi
                        Flag = True
                        _str &= "Col305=@Code_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Code_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(._Code_TbReshteShoghli)
                    End If
                    If ._Name_TbReshteShoghli <> String.Empty Then
                        If Flag = True Then _str &= iFarsi
                        Flag = True
                        _str &= "Col304=@Name_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Name_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Name_TbReshteShoghli))
                    End If
                    If ._Index_TbReshteShoghli <> String.Empty Then
                        If Flag = True Then _str &= iFarsi
                        Flag = True
                        _str &= "Col2123=@Index_TbReshteShoghli"
                        _DataBase._lstParameterName.Add("@Index_TbReshteShoghli")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbReshteShoghli))
                    End If
                End If

                ' Returns False before the WHERE is appended when nothing is set, so an UPDATE
                ' with an empty SET list never reaches _ExecuteData.
                If Not Flag Then Return False
                ' The key parameter is named @Col302 here but @ID_TbReshteShoghli in _Search; both
                ' carry _ID_TbReshteShoghli for column Col302.
                _str &= " Where Col302=@Col302"
                _DataBase._lstParameterName.Add("@Col302")
                _DataBase._lstParameterValue.Add(._ID_TbReshteShoghli)


            End With
            _DataBase._StrSql = _str

            ' False also comes back from the Catch block, so a False result can mean either that
            ' nothing was set or that an exception occurred.
            Return _DataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, 64, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the row whose Col302 equals NSerial. The Long is written into the SQL text directly
    ''' rather than added to the parameter lists. Unlike the other methods, _StrPath is passed on as
    ''' given even when _Var_TypeDataBase is None.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _DataBase As New ClsDataBase
            _DataBase._StrSql = " Delete From Tb70 Where Col302  =  " & NSerial

            Return _DataBase._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' Any exception is shown to the user and reported to the caller only as False.
            MsgBox(ex.Message, 64, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function


#End Region

End Class
