''' <summary>
''' Builds and runs parameterized SQL for table Tb04: searching with optional filters, inserting,
''' updating and deleting a row. Each method creates its own ClsDataBase, writes the statement text
''' into _StrSql, and fills the parallel _lstParameterName and _lstParameterValue lists in matching
''' order. It then hands off to _ReadData, _InsertData or _ExecuteData. Throughout, a field value of
''' zero means "not given", so that field is left out of the statement. No state is kept between
''' calls.
''' </summary>
Public Class ClsTbUserErfaghiSetAccess

    Public Function _Search(_info As ClsTbUserErfaghiSetData.InfoTable, Optional _lst As List(Of Long) = Nothing, Optional _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _StrPath As String = "") As ClsTbUserErfaghiSetData

        Dim _Database As New ClsDataBase

        ' The selected column list comes from ClsTbUserErfaghiSetData._GetSqlCommand with the
        ' _None state, so it follows whatever that method returns.
        _Database._StrSql = " Select " & ClsTbUserErfaghiSetData._GetSqlCommand(ClsGlobal._state._None) & " From Tb04"

        Dim _str As String = String.Empty
        ' _Where records whether a test has already been written, so " and " goes only between
        ' tests, never before the first.
        Dim _Where As Boolean = False

        With _info
            If ._Days_TbUserErfaghiSet <> 0 Then
                _Where = True
                _str += "Col039=@Col039"
                ' Each name is added together with its value so that a name and its value stay at
                ' the same index in the two lists.
                _Database._lstParameterName.Add("@Col039")
                _Database._lstParameterValue.Add(._Days_TbUserErfaghiSet)
            End If

            If ._Id_TbPrs <> 0 Then
                If _Where = True Then
                    _str += " and "
                End If
                _Where = True
                _str += "Col042=@Col042"
                _Database._lstParameterName.Add("@Col042")
                _Database._lstParameterValue.Add(._Id_TbPrs)
            End If
            If ._ID_TbUserErfaghiSet <> 0 Then
                If _Where = True Then
                    _str += " and "
                End If
                _Where = True
                _str += "Col043=@Col043"
                _Database._lstParameterName.Add("@Col043")
                _Database._lstParameterValue.Add(._ID_TbUserErfaghiSet)
            End If
            If ._Months_TbUserErfaghiSet <> 0 Then
                If _Where = True Then
                    _str += " and "
                End If
                _Where = True
                _str += "Col040=@Col040"
                _Database._lstParameterName.Add("@Col040")
                _Database._lstParameterValue.Add(._Months_TbUserErfaghiSet)
            End If
            If ._Years_TbUserErfaghiSet <> 0 Then
                If _Where = True Then
                    _str += " and "
                End If
                _Where = True
                _str += "Col041=@Col041"
                _Database._lstParameterName.Add("@Col041")
                _Database._lstParameterValue.Add(._Years_TbUserErfaghiSet)
            End If
            If ._ID_TbUser <> 0 Then
                If _Where = True Then
                    _str += " and "
                End If
                _Where = True
                _str += "Col044=@Col044"
                _Database._lstParameterName.Add("@Col044")
                _Database._lstParameterValue.Add(._ID_TbUser)
            End If


        End With


        If _Where = True Then
            _Database._StrSql += " Where " & _str
        End If
        ' The rows are read into a new ClsTbUserErfaghiSetData, using the caller's database type
        ' and path.
        Return _Database._ReadData(Of ClsTbUserErfaghiSetData)(New ClsTbUserErfaghiSetData, _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Builds the column list and the placeholder list in step, so the nth column lines up with the
    ''' nth placeholder. Only nonzero fields are included, which means a zero value cannot be stored
    ''' through this method. The result is the Long returned by _InsertData.
    ''' </summary>
    Public Function _Insert(_info As ClsTbUserErfaghiSetData.InfoTable, Optional _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _StrPath As String = "") As Long
        Dim _Database As New ClsDataBase
        _Database._StrSql = "Insert Into Tb04 ( "

        Dim _FieldSql As String = String.Empty
        Dim _ValueSql As String = String.Empty
        Dim _Do As Boolean = False
        With _info
            If ._Days_TbUserErfaghiSet <> 0 Then
                _Do = True
                ' This is the first candidate field, so it assigns rather than appends and needs
                ' no leading comma.
                _FieldSql = "Col039"
                _ValueSql = "@Col039"
                _Database._lstParameterName.Add("@Col039")
                _Database._lstParameterValue.Add(._Days_TbUserErfaghiSet)
            End If

            If ._Months_TbUserErfaghiSet <> 0 Then
                If _Do = True Then
                    _FieldSql &= ","
                    _ValueSql &= ","
                End If
                _Do = True
                _FieldSql &= "Col040"
                _ValueSql &= "@Col040"
                _Database._lstParameterName.Add("@Col040")
                _Database._lstParameterValue.Add(._Months_TbUserErfaghiSet)
            End If
            If ._Years_TbUserErfaghiSet <> 0 Then
                If _Do = True Then
                    _FieldSql &= ","
                    _ValueSql &= ","
                End If
                _Do = True
                _FieldSql &= "Col041"
                _ValueSql &= "@Col041"
                _Database._lstParameterName.Add("@Col041")
                _Database._lstParameterValue.Add(._Years_TbUserErfaghiSet)
            End If
            If ._Id_TbPrs <> 0 Then
                If _Do = True Then
                    _FieldSql &= ","
                    _ValueSql &= ","
                End If
                _Do = True
                _FieldSql &= "Col042"
                _ValueSql &= "@Col042"
                _Database._lstParameterName.Add("@Col042")
                _Database._lstParameterValue.Add(._Id_TbPrs)
            End If
        
            If ._ID_TbUser <> 0 Then
                If _Do = True Then
                    _FieldSql &= ","
                    _ValueSql &= ","
                End If
                _Do = True
                _FieldSql &= "Col044"
                _ValueSql &= "@Col044"
                _Database._lstParameterName.Add("@Col044")
                _Database._lstParameterValue.Add(._ID_TbUser)
            End If
            ' The key column Col043 is written only when the target database type is Send. In
            ' every other case the row is inserted without it.
            If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then
                If ._ID_TbUserErfaghiSet <> 0 Then
                    If _Do = True Then
                        _FieldSql &= ","
                        _ValueSql &= ","
                    End If
                    _Do = True
                    _FieldSql &= "Col043"
                    ' This placeholder is named @ID_TbUserErfaghiSet rather than @Col043. It only
                    ' has to match the name added to the parameter list just below.
                    _ValueSql &= "@ID_TbUserErfaghiSet"
                    _Database._lstParameterName.Add("@ID_TbUserErfaghiSet")
                    _Database._lstParameterValue.Add(._ID_TbUserErfaghiSet)
                End If
            End If
        End With

        ' With at least one field, the text becomes "Insert Into Tb04 ( Col039,Col040 ) Values (
        ' @Col039,@Col040)" when only days and months are nonzero.
        If _Do = True Then
            _Database._StrSql += _FieldSql & " ) Values ( " & _ValueSql & ")"
        End If
        Return _Database._InsertData(_Var_TypeDatabase, _StrPath, False)
    End Function

    Public Function _Update(_info As ClsTbUserErfaghiSetData.InfoTable) As Boolean
        Dim _Database As New ClsDataBase
        _Database._StrSql = "Update Tb04 Set "

        Dim _Do As Boolean = False
        With _info
            If ._Days_TbUserErfaghiSet <> 0 Or ._Update_Days_TbUserErfaghiSet = ClsGlobal._Updated._Yes Then
                _Do = True
                _Database._StrSql += "Col039=@Col039"
                _Database._lstParameterName.Add("@Col039")
                _Database._lstParameterValue.Add(._Days_TbUserErfaghiSet)
            End If

            If ._Months_TbUserErfaghiSet <> 0 Or ._Update_Months_TbUserErfaghiSet = ClsGlobal._Updated._Yes Then
                If _Do = True Then
                    _Database._StrSql += ","
                End If
                _Do = True
                _Database._StrSql += "Col040=@Col040"
                _Database._lstParameterName.Add("@Col040")
                _Database._lstParameterValue.Add(._Months_TbUserErfaghiSet)
            End If
            If ._Years_TbUserErfaghiSet <> 0 Or ._Update_Years_TbUserErfaghiSet = ClsGlobal._Updated._Yes Then
                If _Do = True Then
                    _Database._StrSql += ","
                End If
                _Do = True
                _Database._StrSql += "Col041=@Col041"
                _Database._lstParameterName.Add("@Col041")
                _Database._lstParameterValue.Add(._Years_TbUserErfaghiSet)
            End If
            If ._Id_TbPrs <> 0 Then
                If _Do = True Then
                    _Database._StrSql += ","
                End If
                _Do = True
                _Database._StrSql += "Col042=@Col042"
                _Database._lstParameterName.Add("@Col042")
                _Database._lstParameterValue.Add(._Id_TbPrs)
            End If
          
            If ._ID_TbUser <> 0 Then
                If _Do = True Then
                    _Database._StrSql += ","
                End If
                _Do = True
                _Database._StrSql += "Col044=@Col044"
                _Database._lstParameterName.Add("@Col044")
                _Database._lstParameterValue.Add(._ID_TbUser)
            End If


            ' The Where clause and its key parameter are appended after all Set parameters, so the
            ' key value takes the last list position. The row is chosen by Col043 matching
            ' _ID_TbUserErfaghiSet.
            If _Do = True Then
                _Database._StrSql += " Where Col043=@Col043"
                _Database._lstParameterName.Add("@Col043")
                _Database._lstParameterValue.Add(._ID_TbUserErfaghiSet)

                ' This always runs against the _TypeDataBase.None target with an empty path,
                ' unlike _Search and _Insert, which take these from the caller.
                Return _Database._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With
    End Function

    ''' <summary>
    ''' Deletes the rows whose Col043 equals nserial and returns the result of _ExecuteData, run
    ''' against the None target with an empty path.
    ''' </summary>
    Public Function _Delete(nserial As Long) As Boolean
        Dim _Database As New ClsDataBase
        _Database._StrSql += " Delete From Tb04"
        _Database._StrSql += " Where Col043=@Col043"
        _Database._lstParameterName.Add("@Col043")

        ' This single value pairs with the @Col043 name added above.
        _Database._lstParameterValue.Add(nserial)
        Return _Database._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
End Class
