''' <summary>
''' Builds and runs parameterised SQL for Tb67: filtered reads, a read joined to Tb66 on Tb66.Col729
''' = Tb67.Col735, an insert, an update keyed by Col734, and deletes by Col734 or by Col735. Each
''' method fills a new ClsDataBase with the command text and two parallel lists of parameter names
''' and values. It then calls that object's read, insert or execute method. Conditions and inserted
''' fields are added only for nonzero values, so zero acts as "not given". The reads can target
''' another database through the type and path arguments, while the writes use the parameterless
''' calls.
''' </summary>
Public Class ClsTbColumnsReportAccess
#Region "Method"
    Public Function _Search(ByVal _info As ClsTbColumnsReportData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbColumnsReportData
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql = " Select " & ClsTbColumnsReportData._GetSqlCommand & " From Tb67"
        Dim _strWher As String = String.Empty
        ' _Tedad records whether a condition has already been written, so " and " goes only
        ' between conditions and never before the first.
        Dim _Tedad As Boolean = False
        With _info
            If ._CodeColumns <> 0 Then
                _Tedad = True
                _strWher &= "Col733=@Col733"

                ' Each name is added together with its value at the same position, so the two
                ' lists must keep the same length and order.
                _ClsDb._lstParameterName.Add("@Col733")
                _ClsDb._lstParameterValue.Add(._CodeColumns)
            End If
            If ._Id_TbColumnsReport <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Col734=@Col734"

                _ClsDb._lstParameterName.Add("@Col734")
                _ClsDb._lstParameterValue.Add(._Id_TbColumnsReport)
            End If
            If ._Id_TbTablesReport <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Col735=@Col735"

                _ClsDb._lstParameterName.Add("@Col735")
                _ClsDb._lstParameterValue.Add(._Id_TbTablesReport)
            End If

            If _Tedad = True Then
                _ClsDb._StrSql &= " Where " & _strWher
            End If
        End With
        Return _ClsDb._ReadData(New ClsTbColumnsReportData, _Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Filters the same way as _Search, but over Tb67 inner-joined to Tb66, so a Tb67 row with no
    ''' matching Tb66 row is never returned. Columns carry their table names because both tables
    ''' take part. The last four filters test Tb66 columns.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbColumnsReportView.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbColumnsReportView
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql = " Select " & ClsTbColumnsReportView._GetSqlCommand & " From Tb67"
        _ClsDb._StrSql &= " Inner join Tb66 on "
        _ClsDb._StrSql &= "Tb66.Col729="
        _ClsDb._StrSql &= "Tb67.Col735"
        Dim _strWher As String = String.Empty
        Dim _Tedad As Boolean = False
        With _info
            If ._CodeColumns <> 0 Then
                _Tedad = True
                _strWher &= "Tb67.Col733=@Col733"

                _ClsDb._lstParameterName.Add("@Col733")
                _ClsDb._lstParameterValue.Add(._CodeColumns)
            End If
            If ._Id_TbColumnsReport <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Tb67.Col734=@Col734"

                _ClsDb._lstParameterName.Add("@Col734")
                _ClsDb._lstParameterValue.Add(._Id_TbColumnsReport)
            End If
            If ._Id_TbTablesReport <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Tb67.Col735=@Col735"

                _ClsDb._lstParameterName.Add("@Col735")
                _ClsDb._lstParameterValue.Add(._Id_TbTablesReport)
            End If
            If ._CodeTables <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Tb66.Col728=@Col728"

                _ClsDb._lstParameterName.Add("@Col728")
                _ClsDb._lstParameterValue.Add(._CodeTables)
            End If
            If ._Id_TbHdrReport <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Tb66.Col730=@Col730"

                _ClsDb._lstParameterName.Add("@Col730")
                _ClsDb._lstParameterValue.Add(._Id_TbHdrReport)
            End If
            If ._Index <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Tb66.Col731=@Col731"

                _ClsDb._lstParameterName.Add("@Col731")
                _ClsDb._lstParameterValue.Add(._Index)
            End If
            If ._Type <> 0 Then
                If _Tedad = True Then
                    _strWher &= " and "
                End If
                _Tedad = True
                _strWher &= "Tb66.Col732=@Col732"

                _ClsDb._lstParameterName.Add("@Col732")
                _ClsDb._lstParameterValue.Add(._Type)
            End If
            If _Tedad = True Then
                _ClsDb._StrSql &= " Where " & _strWher
            End If
        End With
        Return _ClsDb._ReadData(New ClsTbColumnsReportView, _Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Adds a Tb67 row writing only Col733 and Col735, and returns the Long given by _InsertData.
    ''' Col733 is written when it is nonzero or when its update flag is _Yes, so a zero code can be
    ''' stored on purpose. A zero Col735 is left out.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbColumnsReportData.InfoTable) As Long
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql = "Insert Into Tb67 ( "
        Dim _stField As String = String.Empty
        Dim _StrValue As String = String.Empty
        Dim _Tedad As Boolean = False
        With _info
            If ._CodeColumns <> 0 Or ._Update_CodeColumns = ClsGlobal._Updated._Yes Then
                _Tedad = True
                _stField &= "Col733"
                _StrValue &= "@Col733"

                _ClsDb._lstParameterName.Add("@Col733")
                _ClsDb._lstParameterValue.Add(._CodeColumns)
            End If
            If ._Id_TbTablesReport <> 0 Then
                If _Tedad = True Then
                    _stField &= ","
                    _StrValue &= ","
                End If
                _Tedad = True
                _stField &= "Col735"
                _StrValue &= "@Col735"

                _ClsDb._lstParameterName.Add("@Col735")
                _ClsDb._lstParameterValue.Add(._Id_TbTablesReport)
            End If
            ' Field names and value placeholders are built side by side, so "Col733,Col735" pairs
            ' with "@Col733,@Col735".
            If _Tedad = True Then
                _ClsDb._StrSql &= _stField & " ) Values ( " _
                        & _StrValue & ")"
            End If
        End With
        Return _ClsDb._InsertData()
    End Function
    ''' <summary>
    ''' Sets Col733 and Col735 on the row whose Col734 equals _Id_TbColumnsReport. Col733 is
    ''' included when it is nonzero or when its update flag is set, and Col735 only when it is
    ''' nonzero.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbColumnsReportData.InfoTable) As Boolean
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql = "Update Tb67 Set "
        Dim _Tedad As Boolean = False
        With _info
            If ._CodeColumns <> 0 Or ._Update_CodeColumns Then
                _Tedad = True
                _ClsDb._StrSql &= "Col733=@Col733"

                _ClsDb._lstParameterName.Add("@Col733")
                _ClsDb._lstParameterValue.Add(._CodeColumns)
            End If
            If ._Id_TbTablesReport <> 0 Then
                If _Tedad = True Then
                    _ClsDb._StrSql &= ","
                End If
                _Tedad = True
                _ClsDb._StrSql &= "Col735=@Col735"

                _ClsDb._lstParameterName.Add("@Col735")
                _ClsDb._lstParameterValue.Add(._Id_TbTablesReport)
            End If

            ' The key condition is appended in every case, after the Set list, so its parameter is
            ' always added last.
            _ClsDb._StrSql &= " Where "
            _ClsDb._StrSql &= "Col734=@Col734"

            _ClsDb._lstParameterName.Add("@Col734")
            _ClsDb._lstParameterValue.Add(._Id_TbColumnsReport)
        End With
        Return _ClsDb._ExecuteData()
    End Function
    ''' <summary>
    ''' Deletes the one Tb67 row whose Col734 matches, passing the key as a string parameter.
    ''' </summary>
    Public Function _Delete(ByVal Nserial As String) As Boolean
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql &= " Delete From Tb67"
        _ClsDb._StrSql &= " Where Col734=@Col734"

        _ClsDb._lstParameterName.Add("@Col734")
        _ClsDb._lstParameterValue.Add(Nserial)

        Return _ClsDb._ExecuteData()
    End Function
    ''' <summary>
    ''' Deletes every Tb67 row sharing one Col735 value, the column that _SearchView joins to
    ''' Tb66.Col729.
    ''' </summary>
    Public Function _Delete_All(ByVal Nserial As String) As Boolean
        Dim _ClsDb As New ClsDataBase
        _ClsDb._StrSql &= " Delete From Tb67"
        _ClsDb._StrSql &= " Where Col735=@Col735"

        _ClsDb._lstParameterName.Add("@Col735")
        _ClsDb._lstParameterValue.Add(Nserial)

        Return _ClsDb._ExecuteData()
    End Function
#End Region
End Class
