''' <summary>
''' Builds parameterized SQL for table Tb38 from a ClsTbMantagheData.InfoTable and runs it through a
''' new ClsDataBase in each call. A zero number or an empty string means "not set", so only filled
''' fields reach the WHERE, column or SET lists. Each of those fields adds a name and a value to
''' ClsDataBase's paired parameter lists. Col391 acts as the row key: it can filter a search and
''' always selects the row to update, but it is never inserted or changed. Each method also forwards
''' its optional database type, and for a search a path, to the matching ClsDataBase call.
''' </summary>
Public Class ClsTbMantagheAccess
    Public Function _Search(ByVal _info As ClsTbMantagheData.InfoTable, Optional ByVal _var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As ClsTbMantagheData


        Dim ObjclsDatabase As New ClsDataBase
        ObjclsDatabase._StrSql = " Select " & ClsTbMantagheData._GetSqlCommand & " From Tb38"
        Dim _Str_Where As String = String.Empty
        Dim _Bool_Where As Boolean = False
        With _info
            ' Up to four conditions are ANDed, and _Bool_Where adds " and " only between them; for
            ' example, Ostan id 2 alone yields just "Col392=@Col392".
            If (._CodeMantaghe <> 0) Then
                _Bool_Where = True

                _Str_Where = _Str_Where & "Col390=@Col390"

                ObjclsDatabase._lstParameterName.Add("@Col390")
                ObjclsDatabase._lstParameterValue.Add(._CodeMantaghe)
            End If


            If (._NameMantaghe <> String.Empty) Then
                If (_Bool_Where) Then
                    _Str_Where = _Str_Where & " and "
                End If
                _Bool_Where = True

                _Str_Where = _Str_Where & "Col389=@Col389"

                ObjclsDatabase._lstParameterName.Add("@Col389")
                ObjclsDatabase._lstParameterValue.Add(._NameMantaghe)

            End If


            If (._ID_TbMantaghe <> 0) Then
                If (_Bool_Where) Then
                    _Str_Where = _Str_Where & " and "
                End If
                _Bool_Where = True
                _Str_Where = _Str_Where & "Col391=@Col391"


                ObjclsDatabase._lstParameterName.Add("@Col391")
                ObjclsDatabase._lstParameterValue.Add(._ID_TbMantaghe)
            End If

            If (._ID_TbOstan <> 0) Then
                If (_Bool_Where) Then
                    _Str_Where = _Str_Where & " and "
                End If
                _Bool_Where = True
                _Str_Where = _Str_Where & "Col392=@Col392"


                ObjclsDatabase._lstParameterName.Add("@Col392")
                ObjclsDatabase._lstParameterValue.Add(._ID_TbOstan)
            End If
        End With

        ' When no field is set the query has no WHERE and returns all of Tb38.
        If (_Bool_Where) Then
            ObjclsDatabase._StrSql &= " Where " & _Str_Where
        End If

        ' The optional database type and path are passed straight through; with the defaults, None
        ' and an empty string reach _ReadData.
        Return ObjclsDatabase._ReadData(New ClsTbMantagheData, _var_TypeDataBase, _Var_Path)
    End Function

    ''' <summary>
    ''' _var_TypeDataBase here is an Integer with default 0, unlike the enum used by _Search, and it
    ''' is handed to _InsertData as is.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbMantagheData.InfoTable, Optional ByVal _var_TypeDataBase As Integer = 0) As Long
        Dim _ClsDtb As New ClsDataBase
        _ClsDtb._StrSql = "Insert Into Tb38 ( "
        Dim StrInto As String = String.Empty
        Dim StrValue As String = String.Empty
        Dim _Bool_Insert As Boolean = False
        
        With _info

            If (._CodeMantaghe <> 0) Then
                _Bool_Insert = True
                StrInto = "Col390"
                StrValue = "@Col390"

                _ClsDtb._lstParameterName.Add("@Col390")
                _ClsDtb._lstParameterValue.Add(._CodeMantaghe)
            End If


            If (._NameMantaghe <> String.Empty) Then
                ' StrInto and StrValue grow in step, so the nth column always lines up with the
                ' nth parameter; for example, code 4 and Ostan 2 give "Col390,Col392" and
                ' "@Col390,@Col392".
                If (_Bool_Insert) Then
                    StrInto = StrInto & ","
                    StrValue = StrValue & ","
                End If
                _Bool_Insert = True
                StrInto = StrInto & "Col389"
                StrValue = StrValue & "@Col389"

                _ClsDtb._lstParameterName.Add("@Col389")
                _ClsDtb._lstParameterValue.Add(._NameMantaghe)

            End If

            If (._ID_TbOstan <> 0) Then
                If (_Bool_Insert) Then
                    StrInto = StrInto & ","
                    StrValue = StrValue & ","
                End If
                _Bool_Insert = True
                StrInto = StrInto & "Col392"
                StrValue = StrValue & "@Col392"

                _ClsDtb._lstParameterName.Add("@Col392")
                _ClsDtb._lstParameterValue.Add(._ID_TbOstan)
            End If
        End With
        ' The statement is finished and run only when a column was collected, and _InsertData's
        ' Long result is returned.
        If (_Bool_Insert = True) Then
            _ClsDtb._StrSql = _ClsDtb._StrSql & StrInto & " ) Values ( " & StrValue & ")"
            Return _ClsDtb._InsertData(_var_TypeDataBase)
        End If
    End Function

    ''' <summary>
    ''' Col391 appears only in the WHERE, never in SET, so an update cannot change a row's key.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbMantagheData.InfoTable, Optional ByVal _var_TypeDataBase As Integer = 0) As Boolean
        Dim _ClsDtb As New ClsDataBase
        _ClsDtb._StrSql = "Update Tb38 Set "
        Dim _Bool_Update As Boolean = False

        With _info

            If (._CodeMantaghe <> 0) Then
                _Bool_Update = True

                _ClsDtb._StrSql = _ClsDtb._StrSql & "Col390=@Col390"
                _ClsDtb._lstParameterName.Add("@Col390")
                _ClsDtb._lstParameterValue.Add(._CodeMantaghe)
            End If

            If (._NameMantaghe <> String.Empty) Then
                If (_Bool_Update) Then
                    _ClsDtb._StrSql = _ClsDtb._StrSql & ","
                End If
                _Bool_Update = True

                _ClsDtb._StrSql = _ClsDtb._StrSql & "Col389=@Col389"
                _ClsDtb._lstParameterName.Add("@Col389")
                _ClsDtb._lstParameterValue.Add(._NameMantaghe)

            End If

            ' Ostan id follows the same comma rule, so it can be the only column set.
            If (._ID_TbOstan <> 0) Then
                If (_Bool_Update) Then
                    _ClsDtb._StrSql = _ClsDtb._StrSql & ","
                End If
                _Bool_Update = True
                _ClsDtb._StrSql = _ClsDtb._StrSql & "Col392=@Col392"
                _ClsDtb._lstParameterName.Add("@Col392")
                _ClsDtb._lstParameterValue.Add(._ID_TbOstan)
            End If
        End With

        ' With at least one SET item, the row is chosen by Col391=_ID_TbMantaghe, which is added
        ' without a zero check, so the caller must fill it.
        If (_Bool_Update) Then

            _ClsDtb._StrSql = _ClsDtb._StrSql & " Where Col391=@Col391"

            _ClsDtb._lstParameterName.Add("@Col391")
            _ClsDtb._lstParameterValue.Add(_info._ID_TbMantaghe)

            Return _ClsDtb._ExecuteData(_var_TypeDataBase)
        End If
    End Function

End Class
