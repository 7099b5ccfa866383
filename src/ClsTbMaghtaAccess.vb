''' <summary>
''' Builds parameterized SQL against table Tb39 from a ClsTbMaghtaData.InfoTable and runs it through
''' a new ClsDataBase created in each call, so calls share no state. Every method treats a zero
''' number or an empty string as "not set". Only filled fields become WHERE conditions, inserted
''' columns or SET items, so a field can never be searched for or written as 0 or empty. Each field
''' that is added puts its parameter name and its value into ClsDataBase's two lists in the same
''' step, which keeps them paired by index.
''' </summary>
Public Class ClsTbMaghtaAccess
    Public Function _Search(ByVal _info As ClsTbMaghtaData.InfoTable) As ClsTbMaghtaData


        Dim ObjclsDatabase As New ClsDataBase
        ObjclsDatabase._StrSql = " Select " & ClsTbMaghtaData._GetSqlCommand & " From Tb39"
        Dim _Str_Where As String = String.Empty
        Dim _Bool_Where As Boolean = False
        With _info
            ' Conditions are joined with " and " only after the first one, and _Bool_Where records
            ' whether one came before; for example, code 3 plus a name gives "Col394=@Col394 and
            ' Col393=@Col393".
            If (._CodeMaghta <> 0) Then
                _Bool_Where = True

                _Str_Where = _Str_Where & "Col394=@Col394"

                ObjclsDatabase._lstParameterName.Add("@Col394")
                ObjclsDatabase._lstParameterValue.Add(._CodeMaghta)
            End If


            If (._NameMaghta <> String.Empty) Then
                If (_Bool_Where) Then
                    _Str_Where = _Str_Where & " and "
                End If
                _Bool_Where = True

                _Str_Where = _Str_Where & "Col393=@Col393"

                ObjclsDatabase._lstParameterName.Add("@Col393")
                ObjclsDatabase._lstParameterValue.Add(._NameMaghta)

            End If


            If (._ID_TbMaghta <> 0) Then
                If (_Bool_Where) Then
                    _Str_Where = _Str_Where & " and "
                End If
                _Bool_Where = True
                _Str_Where = _Str_Where & "Col395=@Col395"


                ObjclsDatabase._lstParameterName.Add("@Col395")
                ObjclsDatabase._lstParameterValue.Add(._ID_TbMaghta)
            End If

        End With

        ' With no field set the statement has no WHERE and reads every row of Tb39.
        If (_Bool_Where) Then
            ObjclsDatabase._StrSql &= " Where " & _Str_Where
        End If
        
        Return ObjclsDatabase._ReadData(New ClsTbMaghtaData)
    End Function

    Public Function _Insert(ByVal _info As ClsTbMaghtaData.InfoTable) As Long
        Dim _ClsDtb As New ClsDataBase
        ' Col395 is not part of the insert; only Col394 and Col393 can be supplied.
        _ClsDtb._StrSql = "Insert Into Tb39 ( "
        Dim StrInto As String = String.Empty
        Dim StrValue As String = String.Empty
        Dim _Bool_Insert As Boolean = False
        
        With _info
            If (._CodeMaghta <> 0) Then
                _Bool_Insert = True
                StrInto = "Col394"
                StrValue = "@Col394"

                _ClsDtb._lstParameterName.Add("@Col394")
                _ClsDtb._lstParameterValue.Add(._CodeMaghta)
            End If

            If (._NameMaghta <> String.Empty) Then
                If (_Bool_Insert) Then
                    StrInto = StrInto & ","
                    StrValue = StrValue & ","
                End If
                _Bool_Insert = True
                StrInto = StrInto & "Col393"
                StrValue = StrValue & "@Col393"

                _ClsDtb._lstParameterName.Add("@Col393")
                _ClsDtb._lstParameterValue.Add(._NameMaghta)
            End If
        End With

        ' The statement is completed and run only when at least one column was collected, and
        ' _InsertData's Long result is returned.
        If (_Bool_Insert = True) Then
            _ClsDtb._StrSql = _ClsDtb._StrSql & StrInto & " ) Values ( " & StrValue & ")"
            Return _ClsDtb._InsertData
            End If
    End Function

    Public Function _Update(ByVal _info As ClsTbMaghtaData.InfoTable) As Boolean
        Dim _ClsDtb As New ClsDataBase
        _ClsDtb._StrSql = "Update Tb39 Set "
        Dim _Bool_Update As Boolean = False
        With _info
            If (._CodeMaghta <> 0) Then
                _Bool_Update = True

                _ClsDtb._StrSql = _ClsDtb._StrSql & "Col394=@Col394"
                _ClsDtb._lstParameterName.Add("@Col394")
                _ClsDtb._lstParameterValue.Add(._CodeMaghta)
            End If

            If (._NameMaghta <> String.Empty) Then
                ' A comma separates SET items only when one already precedes it.
                If (_Bool_Update) Then
                    _ClsDtb._StrSql = _ClsDtb._StrSql & ","
                End If
                _Bool_Update = True


                _ClsDtb._StrSql = _ClsDtb._StrSql & "Col393=@Col393"
                _ClsDtb._lstParameterName.Add("@Col393")
                _ClsDtb._lstParameterValue.Add(._NameMaghta)

            End If
        End With
        ' The Col395 key is added without a zero check once any column is set, so _ID_TbMaghta
        ' must be filled; a 0 there would target rows whose Col395 is 0.
        If (_Bool_Update) Then

            _ClsDtb._StrSql = _ClsDtb._StrSql & " Where Col395=@Col395"

            _ClsDtb._lstParameterName.Add("@Col395")
            _ClsDtb._lstParameterValue.Add(_info._ID_TbMaghta)

            Return _ClsDtb._ExecuteData
        End If
    End Function

End Class
