' Builds and runs parameterized SQL against table Tb91 to search, insert, update and delete rows
' described by a ClsTbXHokmData.InfoTable. Each method fills a fresh ClsDataBase with the SQL text
' in _StrSql and matching entries in _lstParameterName and _lstParameterValue, then calls one of
' its _ReadData, _InsertData or _ExecuteData methods. Search, insert and update choose between two
' SQL forms: they use the ClsGlobal passphrase helpers when no database type is passed and
' ClsGlobal._Current_DataBase is Network or Local_SqlExperss, and plain column=@param text
' otherwise. Any exception is shown in a message box and turned into an empty result, -1 or False.
Imports Microsoft.VisualBasic

Public Class ClsTbXHokmAccess

    ''' <summary>
    ''' Returns the rows of Tb91 that match every filled field of the info; a field counts as unset
    ''' when Code is -1, Text or Index is empty, or ID is 0, and with nothing set no WHERE clause is
    ''' added, so every row is read.
    ''' </summary>
    Public Function _Search_ClsTbXHokmData(ByVal InfoClsTbXHokmData As ClsTbXHokmData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXHokmData
        Try
            ' Conditions are joined with " And " only after the first one, so the order of the
            ' blocks below decides the clause order but not its meaning.
            Dim strCondition As String = String.Empty

            Dim strDatabase As New ClsDataBase

            With InfoClsTbXHokmData
                ' VB's And/Or here evaluate both sides; the passphrase form is used only when the
                ' caller left the type at None and the shared current database is Network or
                ' Local_SqlExperss.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The select list comes from ClsTbXHokmData so the columns read match what the
                    ' data class expects for this branch.
                    strDatabase._StrSql &= " Select " & ClsTbXHokmData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)

                    strDatabase._StrSql &= " From Tb91"

                    If ._Code_TbXHokm <> -1 Then
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        ' In this branch each condition text comes from
                        ' ClsGlobal._GetString_DecryptByPassPhrase for the column, while the value
                        ' still travels as a parameter added right after, keeping the name and
                        ' value lists in step.
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2026", "Code_TbXHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        strDatabase._lstParameterName.Add("@Code_TbXHokm")
                        strDatabase._lstParameterValue.Add(._Code_TbXHokm)
                    End If

                    If ._Text_TbXHokm <> String.Empty Then
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2027", "TeXt_TbXHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        strDatabase._lstParameterName.Add("@TeXt_TbXHokm")
                        ' Text and Index values pass through ClsGlobal._FixFarsi_Hokm before being
                        ' bound, the same way insert and update bind them, so stored and searched
                        ' strings go through one normalization.
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXHokm))
                    End If

                    If ._Index_TbXHokm <> String.Empty Then
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2028", "IndeX_TbXHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        strDatabase._lstParameterName.Add("@IndeX_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXHokm))
                    End If

                Else

                    ' Example for this branch: Code 5, Text empty, Index "x", ID 0 gives " Select
                    ' ... From Tb91 WHERE Col2026=@Code_TbXHokm And Col2028=@IndeX_TbXHokm" with
                    ' two parameters.
                    strDatabase._StrSql &= " Select " & ClsTbXHokmData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)

                    strDatabase._StrSql &= " From Tb91"

                    If ._Code_TbXHokm <> -1 Then
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col2026=@Code_TbXHokm"
                        strDatabase._lstParameterName.Add("@Code_TbXHokm")
                        strDatabase._lstParameterValue.Add(._Code_TbXHokm)
                    End If

                    If ._Text_TbXHokm <> String.Empty Then
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col2027=@TeXt_TbXHokm"
                        strDatabase._lstParameterName.Add("@TeXt_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXHokm))
                    End If

                    If ._Index_TbXHokm <> String.Empty Then
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col2028=@IndeX_TbXHokm"
                        strDatabase._lstParameterName.Add("@IndeX_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXHokm))
                    End If

                End If

                ' The ID filter sits outside both branches, so it is always a plain
                ' Col2025=@ID_TbXHokm condition and always comes last.
                If ._ID_TbXHokm <> 0 Then
                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col2025=@ID_TbXHokm"
                    strDatabase._lstParameterName.Add("@ID_TbXHokm")
                    strDatabase._lstParameterValue.Add(._ID_TbXHokm)
                End If

            End With

            ' The WHERE keyword is only appended when at least one condition exists, avoiding a
            ' dangling "WHERE".
            If strCondition <> String.Empty Then
                strDatabase._StrSql &= " WHERE " & strCondition
            End If

            ' The path is passed only when a database type was given; for None an empty string
            ' goes instead. The new ClsTbXHokmData is passed to _ReadData to be filled and
            ' returned.
            Return strDatabase._ReadData(New ClsTbXHokmData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            ' On any failure the user sees the message and gets an empty ClsTbXHokmData, so
            ' callers cannot tell an error from no match.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXHokmData
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row from the filled fields and returns the result of _InsertData, or -1 when no
    ''' field is set or an exception occurs; ID is never part of the insert.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXHokmData As ClsTbXHokmData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' blnFirst becomes True once a column has been added, so later columns are preceded by
            ' " , " in both the column list and the value list.
            Dim blnFirst As Boolean = False
            Dim strSeprator As String = " , "
            Dim strDatabase As New ClsDataBase
            Dim strSqlInsertCommand As String = String.Empty
            Dim strSqlInsertValueCommand As String = String.Empty

            With InfoClsTbXHokmData
                ' Same branch rule as the search; the two lists must receive columns and values in
                ' the same order for the positions in the statement to line up.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXHokm <> -1 Then
                        If blnFirst Then
                            strSqlInsertCommand &= strSeprator
                            strSqlInsertValueCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlInsertCommand &= "Col2026"
                        ' In this branch the value slot is produced by
                        ' ClsGlobal._GetString_EncryptByPassPhrase, while the column name stays a
                        ' bare column.
                        strSqlInsertValueCommand &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXHokm", "Code_TbXHokm", ClsGlobal._TypeItem._Insert_Value)
                        strDatabase._lstParameterName.Add("@Code_TbXHokm")
                        strDatabase._lstParameterValue.Add(._Code_TbXHokm)
                    End If

                    If ._Text_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlInsertCommand &= strSeprator
                            strSqlInsertValueCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlInsertCommand &= "Col2027"
                        strSqlInsertValueCommand &= ClsGlobal._GetString_EncryptByPassPhrase("TeXt_TbXHokm", "TeXt_TbXHokm", ClsGlobal._TypeItem._Insert_Value)
                        strDatabase._lstParameterName.Add("@TeXt_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXHokm))
                    End If

                    If ._Index_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlInsertCommand &= strSeprator
                            strSqlInsertValueCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlInsertCommand &= "Col2028"
                        strSqlInsertValueCommand &= ClsGlobal._GetString_EncryptByPassPhrase("IndeX_TbXHokm", "IndeX_TbXHokm", ClsGlobal._TypeItem._Insert_Value)
                        strDatabase._lstParameterName.Add("@IndeX_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXHokm))
                    End If

                Else

                    ' Example for the plain branch: Code -1, Text "a", Index "b" gives " Insert
                    ' into Tb91 ( Col2027 , Col2028 ) values ( @TeXt_TbXHokm , @IndeX_TbXHokm )".
                    If ._Code_TbXHokm <> -1 Then
                        If blnFirst Then
                            strSqlInsertCommand &= strSeprator
                            strSqlInsertValueCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlInsertCommand &= "Col2026"
                        strSqlInsertValueCommand &= "@Code_TbXHokm"
                        strDatabase._lstParameterName.Add("@Code_TbXHokm")
                        strDatabase._lstParameterValue.Add(._Code_TbXHokm)
                    End If

                    If ._Text_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlInsertCommand &= strSeprator
                            strSqlInsertValueCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlInsertCommand &= "Col2027"
                        strSqlInsertValueCommand &= "@TeXt_TbXHokm"
                        strDatabase._lstParameterName.Add("@TeXt_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXHokm))
                    End If

                    If ._Index_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlInsertCommand &= strSeprator
                            strSqlInsertValueCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlInsertCommand &= "Col2028"
                        strSqlInsertValueCommand &= "@IndeX_TbXHokm"
                        strDatabase._lstParameterName.Add("@IndeX_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXHokm))
                    End If

                End If

            End With

            ' When all fields are unset both lists are empty; the method returns -1 instead of
            ' sending an insert with no columns.
            If strSqlInsertCommand.Trim = String.Empty Or strSqlInsertValueCommand.Trim = String.Empty Then Return -1

            Dim strSqlCommand As String = String.Empty
            strSqlCommand &= " Insert into Tb91"
            ' The statement is only assembled after the empty check, so an empty insert never
            ' reaches the database.
            strSqlCommand &= " ( " & strSqlInsertCommand & " ) values ( " & strSqlInsertValueCommand & " )"

            strDatabase._StrSql = strSqlCommand

            ' The same path rule as the search applies here.
            Return strDatabase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Updates the row whose Col2025 equals the info's ID, setting only the filled fields, and
    ''' returns _ExecuteData's result, or False on failure.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXHokmData As ClsTbXHokmData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim strSqlCommand As String = String.Empty
            Dim blnFirst As Boolean = False
            Dim strSeprator As String = " , "
            Dim strDatabase As New ClsDataBase

            ' The SET prefix is written first; when no field follows, the method returns before
            ' this text is used.
            strSqlCommand &= " Update Tb91 Set "

            With InfoClsTbXHokmData
                ' Same branch rule as the search and insert; each filled field appends one
                ' assignment separated by " , ".
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXHokm <> -1 Then
                        If blnFirst Then
                            strSqlCommand &= strSeprator
                        End If
                        blnFirst = True
                        ' In this branch each assignment text comes from
                        ' ClsGlobal._GetString_EncryptByPassPhrase for the column, and the
                        ' parameter is added right after it.
                        strSqlCommand &= ClsGlobal._GetString_EncryptByPassPhrase("Col2026", "Code_TbXHokm", ClsGlobal._TypeItem._Update_Value)
                        strDatabase._lstParameterName.Add("@Code_TbXHokm")
                        strDatabase._lstParameterValue.Add(._Code_TbXHokm)
                    End If

                    If ._Text_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlCommand &= ClsGlobal._GetString_EncryptByPassPhrase("Col2027", "TeXt_TbXHokm", ClsGlobal._TypeItem._Update_Value)
                        strDatabase._lstParameterName.Add("@TeXt_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXHokm))
                    End If

                    If ._Index_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlCommand &= ClsGlobal._GetString_EncryptByPassPhrase("Col2028", "IndeX_TbXHokm", ClsGlobal._TypeItem._Update_Value)
                        strDatabase._lstParameterName.Add("@IndeX_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXHokm))
                    End If

                Else

                    If ._Code_TbXHokm <> -1 Then
                        If blnFirst Then
                            strSqlCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlCommand &= "Col2026=@Code_TbXHokm"
                        strDatabase._lstParameterName.Add("@Code_TbXHokm")
                        strDatabase._lstParameterValue.Add(._Code_TbXHokm)
                    End If

                    If ._Text_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlCommand &= "Col2027=@TeXt_TbXHokm"
                        strDatabase._lstParameterName.Add("@TeXt_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXHokm))
                    End If

                    If ._Index_TbXHokm <> String.Empty Then
                        If blnFirst Then
                            strSqlCommand &= strSeprator
                        End If
                        blnFirst = True
                        strSqlCommand &= "Col2028=@IndeX_TbXHokm"
                        strDatabase._lstParameterName.Add("@IndeX_TbXHokm")
                        strDatabase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXHokm))
                    End If

                End If

                ' Returns False when no field was set, so no statement is run.
                If Not blnFirst Then Return False

                ' The key parameter is added after all SET parameters, so it is always the last
                ' entry in both lists. Unlike the search, an ID of 0 is not skipped here and is
                ' bound as is.
                strSqlCommand &= " Where Col2025=@Col2025"
                strDatabase._lstParameterName.Add("@Col2025")
                strDatabase._lstParameterValue.Add(._ID_TbXHokm)

            End With

            strDatabase._StrSql = strSqlCommand

            ' The path is passed only when a database type was given, as in the other statements.
            Return strDatabase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the row whose Col2025 equals NSerial and returns _ExecuteData's result, or False
    ''' when an exception is caught.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim strDatabase As New ClsDataBase
            ' One statement with a single parameter; no field check is needed since only the key
            ' is used.
            strDatabase._StrSql = " Delete From Tb91 Where Col2025  =  @Col2025"
            strDatabase._lstParameterName.Add("@Col2025")
            strDatabase._lstParameterValue.Add(NSerial)

            ' Here _StrPath is passed as given, whereas the other three methods replace it with an
            ' empty string when the type is None.
            Return strDatabase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
