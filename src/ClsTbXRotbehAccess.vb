Public Class ClsTbXRotbehAccess

    Public Function _Search_ClsTbXRotbehData(ByVal InfoClsTbXRotbehData As ClsTbXRotbehData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _StrPath As String = "") As ClsTbXRotbehData
        Try
            Dim _Condition As String = String.Empty
            Dim _DataBase As New ClsDataBase
            With InfoClsTbXRotbehData
                ' The pass-phrase branch is taken only when the caller passes no database type.
                ' Passing any explicit type always selects the plain branch, whatever
                ' _Current_DataBase holds.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list comes from the data class. The return-type flag makes it
                    ' match the pass-phrase conditions used in this branch.
                    _DataBase._StrSql &= " Select " & ClsTbXRotbehData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _DataBase._StrSql &= " From Tb107"
                    If ._Code_TbXRotbeh <> -1 Then
                        ' Each condition adds " And " only when _Condition already holds text.
                        ' This avoids a leading connector whichever fields are present.
                        If _Condition <> string.empty Then
                            _Condition &= " And "
                        End If
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2093", "Code_TbXRotbeh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Names and values are added as a pair so that index i of one list matches
                        ' index i of the other. Adding one without the other would misalign every
                        ' later parameter.
                        _DataBase._lstParameterName.Add("@Code_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(Cstr(._Code_TbXRotbeh))
                    End If
                    If ._Text_TbXRotbeh <> string.Empty Then
                        If _Condition <> string.empty Then
                            _Condition &= " And "
                        End If
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2094", "Text_TbXRotbeh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Text_TbXRotbeh")
                        ' Text values are passed through _FixFarsi_Hokm before binding. Insert and
                        ' update do the same, so stored and searched values go through the same
                        ' transform.
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRotbeh))
                    End If
                    If ._Index_TbXRotbeh <> string.Empty Then
                        If _Condition <> string.empty Then
                            _Condition &= " And "
                        End If
                        _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2095", "Index_TbXRotbeh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Index_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRotbeh))
                    End If
                Else
                    ' The fallback branch uses the plain select list and compares raw columns
                    ' directly against parameters.
                    _DataBase._StrSql &= " Select " & ClsTbXRotbehData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _DataBase._StrSql &= " From Tb107"
                    If ._Code_TbXRotbeh  <> - 1 Then
                        If _Condition <> string.empty Then
                            _Condition &= " And "
                        End If
                        _Condition &= "Col2093=@Code_TbXRotbeh"
                        _DataBase._lstParameterName.Add("@Code_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(Cstr(._Code_TbXRotbeh))
                    End If
                    If ._Text_TbXRotbeh  <> string.Empty Then
                        If _Condition <> string.empty Then
                            _Condition &= " And "
                        End If
                        _Condition &= "Col2094=@Text_TbXRotbeh"
                        _DataBase._lstParameterName.Add("@Text_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRotbeh))
                    End If
                    If ._Index_TbXRotbeh  <> string.Empty Then
                        If _Condition <> string.empty Then
                            _Condition &= " And "
                        End If
                        _Condition &= "Col2095=@Index_TbXRotbeh"
                        _DataBase._lstParameterName.Add("@Index_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRotbeh))
                    End If
                End If
                ' The ID condition sits outside both branches and uses plain column text in either
                ' case. An ID of 0 means the ID does not filter the search.
                If ._ID_TbXRotbeh  <> 0 Then
                    If _Condition <> string.empty Then
                        _Condition &= " And "
                    End If
                    _Condition &= "Col2091=@ID_TbXRotbeh"
                    _DataBase._lstParameterName.Add("@ID_TbXRotbeh")
                    _DataBase._lstParameterValue.Add(Cstr(._ID_TbXRotbeh))
                End If

            End With
            ' The WHERE keyword is added only when at least one condition was built.
            If _Condition <> string.empty Then
                _DataBase._StrSql &= " WHERE " & _Condition
            End If
            ' The path argument is blanked when no database type is given, so _StrPath takes
            ' effect only together with an explicit type. A new ClsTbXRotbehData is passed as the
            ' object for _ReadData to fill and return.
            Return _DataBase._ReadData(New ClsTbXRotbehData, _Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' On an error the caller gets an empty ClsTbXRotbehData rather than an exception.
            Return New ClsTbXRotbehData
        End Try
    End Function

    Public Function _Insert(ByVal InfoClsTbXRotbehData As ClsTbXRotbehData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' _IsFirst starts False and turns True after the first field is appended. Each later
            ' field then puts " , " before its column and its value, keeping the two lists the
            ' same length.
            Dim _IsFirst As Boolean = False
            Dim _Comma As String = " , "
            Dim _DataBase As New ClsDataBase
            Dim _Column As String = String.empty 
            Dim _Value As String = String.empty 
            With InfoClsTbXRotbehData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXRotbeh  <> - 1 Then
                        If _IsFirst = True Then
                            _Column &= _Comma
                            _Value &= _Comma
                        End If
                        _IsFirst = True
                        _Column &= "Col2093"
                        ' In this branch the value slot holds the helper's expression for the
                        ' parameter instead of the bare parameter name. The column list still uses
                        ' the raw column name.
                        _Value &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXRotbeh", "Code_TbXRotbeh", ClsGlobal._TypeItem._Insert_Value)
                        _DataBase._lstParameterName.Add("@Code_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(Cstr(._Code_TbXRotbeh))
                    End If
                    If ._Text_TbXRotbeh  <> string.Empty Then
                        If _IsFirst = True Then
                            _Column &= _Comma
                            _Value &= _Comma
                        End If
                        _IsFirst = True
                        _Column &= "Col2094"
                        _Value &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXRotbeh", "Text_TbXRotbeh", ClsGlobal._TypeItem._Insert_Value)
                        _DataBase._lstParameterName.Add("@Text_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRotbeh))
                    End If
                    If ._Index_TbXRotbeh  <> string.Empty Then
                        If _IsFirst = True Then
                            _Column &= _Comma
                            _Value &= _Comma
                        End If
                        _IsFirst = True
                        _Column &= "Col2095"
                        _Value &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXRotbeh", "Index_TbXRotbeh", ClsGlobal._TypeItem._Insert_Value)
                        _DataBase._lstParameterName.Add("@Index_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRotbeh))
                    End If
                Else
                    If ._Code_TbXRotbeh  <> - 1 Then
                        If _IsFirst = True Then
                            _Column &= _Comma
                            _Value &= _Comma
                        End If
                        _IsFirst = True
                        _Column &= "Col2093"
                        _Value &= "@Code_TbXRotbeh"
                        _DataBase._lstParameterName.Add("@Code_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(Cstr(._Code_TbXRotbeh))
                    End If
                    If ._Text_TbXRotbeh  <> string.Empty Then
                        If _IsFirst = True Then
                            _Column &= _Comma
                            _Value &= _Comma
                        End If
                        _IsFirst = True
                        _Column &= "Col2094"
                        _Value &= "@Text_TbXRotbeh"
                        _DataBase._lstParameterName.Add("@Text_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRotbeh))
                    End If
                    If ._Index_TbXRotbeh  <> string.Empty Then
                        If _IsFirst = True Then
                            _Column &= _Comma
                            _Value &= _Comma
                        End If
                        _IsFirst = True
                        _Column &= "Col2095"
                        _Value &= "@Index_TbXRotbeh"
                        _DataBase._lstParameterName.Add("@Index_TbXRotbeh")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRotbeh))
                    End If
                End If

            End With
		
            ' Both lists must contain something. When every field holds its sentinel, no statement
            ' is sent and -1 is returned.
            If _Column.Trim <> String.Empty And _Value.Trim <> string.Empty Then
                Dim _CommandString As String = String.empty 
                _CommandString &= " Insert into Tb107"
                _CommandString &= " ( " & _Column & " ) values ( " & _Value & " )"
                _DataBase._StrSql = _CommandString
                Return _DataBase._InsertData(_Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False)
            Else
                Return - 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    Public Function _Update(ByVal InfoClsTbXRotbehData As ClsTbXRotbehData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrSetStmt As String = String.empty 
            Dim _IsFirst As Boolean = False
            Dim _Comma As String = " , "
            Dim _DataBase As New ClsDataBase
            _StrSetStmt &= " Update Tb107 Set "
            With InfoClsTbXRotbehData
        ' Uses the same branch rule as the search and the insert. Only a call with no database
        ' type, while the current database is Network or Local_SqlExperss, goes through the
        ' pass-phrase helpers.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                If ._Code_TbXRotbeh  <> - 1 Then
                    If _IsFirst = True Then
                        _StrSetStmt &= _Comma
                    End If
                    _IsFirst = True
                    ' The helper is given both the column name and the parameter base name. Here
                    ' it returns a whole assignment, while the plain branch writes
                    ' "Col2093=@Code_TbXRotbeh" directly.
                    _StrSetStmt &= ClsGlobal._GetString_EncryptByPassPhrase("Col2093", "Code_TbXRotbeh", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Code_TbXRotbeh")
                    _DataBase._lstParameterValue.Add(Cstr(._Code_TbXRotbeh))
                End If
                If ._Text_TbXRotbeh  <> string.Empty Then
                    If _IsFirst = True Then
                        _StrSetStmt &= _Comma
                    End If
                    _IsFirst = True
                    _StrSetStmt &= ClsGlobal._GetString_EncryptByPassPhrase("Col2094", "Text_TbXRotbeh", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Text_TbXRotbeh")
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRotbeh))
                End If
                If ._Index_TbXRotbeh  <> string.Empty Then
                    If _IsFirst = True Then
                        _StrSetStmt &= _Comma
                    End If
                    _IsFirst = True
                    _StrSetStmt &= ClsGlobal._GetString_EncryptByPassPhrase("Col2095", "Index_TbXRotbeh", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Index_TbXRotbeh")
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRotbeh))
                End If
        Else

                If ._Code_TbXRotbeh  <> - 1 Then
                    If _IsFirst = True Then
                        _StrSetStmt &= _Comma
                    End If
                    _IsFirst = True
                    _StrSetStmt &= "Col2093=@Code_TbXRotbeh"
                    _DataBase._lstParameterName.Add("@Code_TbXRotbeh")
                    _DataBase._lstParameterValue.Add(Cstr(._Code_TbXRotbeh))
                End If
                If ._Text_TbXRotbeh  <> string.Empty Then
                    If _IsFirst = True Then
                        _StrSetStmt &= _Comma
                    End If
                    _IsFirst = True
                    _StrSetStmt &= "Col2094=@Text_TbXRotbeh"
                    _DataBase._lstParameterName.Add("@Text_TbXRotbeh")
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXRotbeh))
                End If
                If ._Index_TbXRotbeh  <> string.Empty Then
                    If _IsFirst = True Then
                        _StrSetStmt &= _Comma
                    End If
                    _IsFirst = True
                    _StrSetStmt &= "Col2095=@Index_TbXRotbeh"
                    _DataBase._lstParameterName.Add("@Index_TbXRotbeh")
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXRotbeh))
                End If
        End If

                ' The target row is chosen only by the ID in Col2091. Unlike the search, there is
                ' no sentinel check here, so whatever ID the caller supplies is bound.
                _StrSetStmt &= " Where Col2091=@Col2091"
            _DataBase._lstParameterName.Add("@Col2091")
            _DataBase._lstParameterValue.Add(CStr(._ID_TbXRotbeh))
            End With
            ' The SQL is assigned even when no field was set. The check below stops it from being
            ' executed in that case.
            _DataBase._StrSql = _StrSetStmt
            ' If no field is set, nothing is executed and False is returned. Otherwise returns
            ' whatever _ExecuteData reports. On an exception it shows the message and
            ' returns False.
            If _IsFirst = False Then Return False
            Return _DataBase._ExecuteData(_Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the rows of Tb107 whose Col2091 equals NSerial. It returns _ExecuteData's result, or
    ''' False on an error.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _DataBase As New ClsDataBase
            ' The serial is written into the SQL text as a literal number instead of being bound
            ' as a parameter. Because NSerial is a Long, the text can only be digits and an
            ' optional minus sign.
            _DataBase._StrSql = " Delete From Tb107 Where Col2091  =  " & CStr(NSerial)
            ' Unlike the other methods, _StrPath is passed through unchanged even when no database
            ' type is given.
            Return _DataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
