''' <summary>
''' Reads, inserts, updates and deletes rows of table Tb65 by building SQL text and handing it to
''' ClsDataBase. Each method creates its own ClsDataBase, sets _StrSql, and appends to
''' _lstParameterName and _lstParameterValue in the same order, so name i always pairs with value i.
''' Search and write methods include a field only when it holds a value (a non-empty string or a
''' non-zero number); the write methods also include it when its _Update_ marker asks for it. Col727
''' is the key that update and delete match on. No state is kept between calls.
''' </summary>
Public Class ClsTbHdrReportAccess

    ''' <summary>
    ''' Runs the caller's SQL text exactly as given, with no parameters, against the default
    ''' database type and an empty path, and returns the rows in a new DataTable.
    ''' </summary>
    Public Function _Excute(_StrSql As String) As DataTable
        Dim _ObjDatabase As New ClsDataBase
        _ObjDatabase._StrSql = _StrSql
        Return _ObjDatabase._ReadData(New DataTable, _
                                      ClsGlobal._TypeDataBase.None, "", False)

    End Function

    Public Function _Search(ByVal _info As ClsTbHdrReport.InfoTable, _
                             Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                             Optional ByVal _StrPath As String = "") As ClsTbHdrReport

        Dim _ObjDatabase As New ClsDataBase

        _ObjDatabase._StrSql = " Select " & ClsTbHdrReport._GetSqlCommand & " From Tb65"

        Dim _Xfield As String = String.Empty
        ' _Flag records whether a condition is already written, so each later condition gets an "
        ' and " before it. The Where clause is added only when _Flag is true.
        Dim _Flag As Boolean = False

        With _info
            If (._SharhReport <> String.Empty) Then
                _Flag = True
                _Xfield = _Xfield & "Col725=@Col725"
                _ObjDatabase._lstParameterName.Add("@Col725")
                _ObjDatabase._lstParameterValue.Add(._SharhReport)
            End If


            If (._NameReport <> String.Empty) Then
                If (_Flag = True) Then
                    _Xfield = _Xfield & " and "
                End If
                _Flag = True
                _Xfield = _Xfield & "Col724=@Col724"
                _ObjDatabase._lstParameterName.Add("@Col724")
                _ObjDatabase._lstParameterValue.Add(._NameReport)
            End If


            ' Zero counts as "not set" for the numeric fields, so a search cannot filter on an id
            ' or code of 0.
            If (._Id_TbHdrReport <> 0) Then
                If (_Flag = True) Then
                    _Xfield = _Xfield & " and "
                End If
                _Flag = True
                _Xfield = _Xfield & "Col727=@Col727"
                _ObjDatabase._lstParameterName.Add("@Col727")
                _ObjDatabase._lstParameterValue.Add(._Id_TbHdrReport)
            End If


            If (._CodeReport <> 0) Then
                If (_Flag = True) Then
                    _Xfield = _Xfield & " and "
                End If
                _Flag = True
                _Xfield = _Xfield & "Col726=@Col726"
                _ObjDatabase._lstParameterName.Add("@Col726")
                _ObjDatabase._lstParameterValue.Add(._CodeReport)
            End If

        End With

        If (_Flag = True) Then
            _ObjDatabase._StrSql &= " Where " & _Xfield
        End If

        Return _ObjDatabase._ReadData(New ClsTbHdrReport, _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Returns the Long from _InsertData. A column is written when it holds a value or when its
    ''' _Update_ marker selects it, which lets an empty string be stored on purpose.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHdrReport.InfoTable) As Long
        Dim _ObjDatabase As New ClsDataBase

        _ObjDatabase._StrSql = "Insert Into Tb65 ( "
        Dim _strCol As String = String.Empty
        Dim _strColParam As String = String.Empty
        Dim _Flag As Boolean = False

        With _info
            If (._SharhReport <> String.Empty) Or (._Update_SharhReport = ClsGlobal._Updated._Yes) Then
                ' _Flag puts a comma before every column and placeholder after the first, so both
                ' lists stay valid.
                If (_Flag = True) Then
                    _strCol &= ","
                    _strColParam &= ","
                End If
                _Flag = True
                ' _strCol and _strColParam grow in step, so column i lines up with parameter i.
                _strCol &= "Col725"
                _strColParam &= "@Col725"
                _ObjDatabase._lstParameterName.Add("@Col725")
                _ObjDatabase._lstParameterValue.Add(._SharhReport)
            End If


            If (._NameReport <> String.Empty) Or (._Update_NameReport = ClsGlobal._Updated._Yes) Then
                If (_Flag = True) Then
                    _strCol &= ","
                    _strColParam &= ","
                End If
                _Flag = True
                _strCol &= "Col724"
                _strColParam &= "@Col724"
                _ObjDatabase._lstParameterName.Add("@Col724")
                _ObjDatabase._lstParameterValue.Add(._NameReport)
            End If


            ' For the code column, any marker other than _No selects it, so a code of zero is
            ' still inserted when marked.
            If (._CodeReport <> 0) Or (._Update_CodeReport <> ClsGlobal._Updated._No) Then
                If (_Flag = True) Then
                    _strCol &= ","
                    _strColParam &= ","
                End If
                _Flag = True
                _strCol &= "Col726"
                _strColParam &= "@Col726"
                _ObjDatabase._lstParameterName.Add("@Col726")
                _ObjDatabase._lstParameterValue.Add(._CodeReport)
            End If


        End With

        ' For example, when only _NameReport is set, the text becomes "Insert Into Tb65 ( Col724 )
        ' Values ( @Col724)".
        If (_Flag = True) Then
            _ObjDatabase._StrSql &= _strCol & " ) Values ( " & _strColParam & ")"
        End If

        Return _ObjDatabase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Sets each column that holds a value or is marked, and always targets the row whose Col727
    ''' equals _Id_TbHdrReport. The Boolean result comes from _ExecuteData.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHdrReport.InfoTable) As Boolean
        Dim _ObjDatabase As New ClsDataBase

        _ObjDatabase._StrSql = "Update Tb65 Set "
        Dim _Flag As Boolean = False

        With _info
            ' The comma logic matches the insert: the first chosen column sets _Flag, and each
            ' later one gets a comma before it.
            If (._SharhReport <> String.Empty) Or (._Update_SharhReport <> ClsGlobal._Updated._No) Then
                If (_Flag = True) Then
                    _ObjDatabase._StrSql &= ","
                End If
                _Flag = True

                _ObjDatabase._StrSql &= "Col725=@Col725"
                _ObjDatabase._lstParameterName.Add("@Col725")
                _ObjDatabase._lstParameterValue.Add(._SharhReport)
            End If


            If (._NameReport <> String.Empty) Or (._Update_NameReport) Then
                If (_Flag = True) Then
                    _ObjDatabase._StrSql &= ","
                End If
                _Flag = True

                _ObjDatabase._StrSql &= "Col724=@Col724"
                _ObjDatabase._lstParameterName.Add("@Col724")
                _ObjDatabase._lstParameterValue.Add(._NameReport)
            End If


            If (._CodeReport <> 0) Or (._Update_CodeReport <> ClsGlobal._Updated._No) Then
                If (_Flag = True) Then
                    _ObjDatabase._StrSql &= ","
                End If
                _Flag = True

                _ObjDatabase._StrSql &= "Col726=@Col726"
                _ObjDatabase._lstParameterName.Add("@Col726")
                _ObjDatabase._lstParameterValue.Add(._CodeReport)
            End If

            ' The key parameter is added last, after all Set parameters, so the order of the two
            ' lists matches the order of the placeholders in the text.
            _ObjDatabase._StrSql &= " Where "
            _ObjDatabase._StrSql &= "Col727=@Col727"
            _ObjDatabase._lstParameterName.Add("@Col727")
            _ObjDatabase._lstParameterValue.Add(._Id_TbHdrReport)

        End With

        Return _ObjDatabase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes the row whose Col727 equals Nserial. The value is passed as a parameter, not written
    ''' into the SQL text.
    ''' </summary>
    Public Function _Delete( _
                            ByVal Nserial As String _
                                  ) As Boolean

        Dim _ObjDatabase As New ClsDataBase
        _ObjDatabase._StrSql &= " Delete From Tb65"
        _ObjDatabase._StrSql &= " Where Col727=@Col727"

        _ObjDatabase._lstParameterName.Add("@Col727")
        _ObjDatabase._lstParameterValue.Add(Nserial)

        Return _ObjDatabase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

End Class
