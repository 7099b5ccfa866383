' Deletes rows from table Tb77 in two ways: by a filter built from the non-zero fields of an info
' record, or, for transfer, by removing every row whose Col1059 has no match among Tb22 Col170
' values. Each method builds its SQL text in a new ClsDataBase and passes it to _ExecuteData with
' a database kind and a path. In _Delete_Item the filter conditions are joined with " And " and
' bound as named parameters. The transfer delete uses fixed text.
Partial Public Class ClsTbInputDetailAllHokmAccess


    Function _Delete_Item(ByVal info As ClsTbInputDetailAllHokmData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _db As New ClsDataBase : _db._StrSql += " Delete From Tb77"
        Dim _Stat As Boolean = False, _str As String = String.Empty
        With info
            If (._Code <> 0) Then
                _Stat = True : _str = "Col383=@Code" : _db._lstParameterName.Add("@Code") : _db._lstParameterValue.Add(CStr(._Code))
            End If
            If (._CodePardakht <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col377=@CodePardakht" : _db._lstParameterName.Add("@CodePardakht") : _db._lstParameterValue.Add(CStr(._CodePardakht))
            End If
            If (._Fi <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col379=@Fi" : _db._lstParameterName.Add("@Fi") : _db._lstParameterValue.Add(CStr(._Fi))
            End If
            If (._ID_TbInputDetailAllHokm <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col1060=@ID_TbInputDetailAllHokm" : _db._lstParameterName.Add("@ID_TbInputDetailAllHokm") : _db._lstParameterValue.Add(CStr(._ID_TbInputDetailAllHokm))
            End If
            If (._ID_TbPrs <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col1059=@ID_TbPrs" : _db._lstParameterName.Add("@ID_TbPrs") : _db._lstParameterValue.Add(CStr(._ID_TbPrs))
            End If
            If (._Score <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col380=@Score" : _db._lstParameterName.Add("@Score") : _db._lstParameterValue.Add(CStr(._Score))
            End If
            If (._Serial <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col1061=@Serial" : _db._lstParameterName.Add("@Serial") : _db._lstParameterValue.Add(CStr(._Serial))
            End If
            If (._Sal_TbInputDetailAllHokm <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col1193=@Sal_TbInputDetailAllHokm" : _db._lstParameterName.Add("@Sal_TbInputDetailAllHokm") : _db._lstParameterValue.Add(CStr(._Sal_TbInputDetailAllHokm))
            End If
            If (._Type_TbInputDetailAllHokm <> 0) Then
                If _Stat = True Then _str += " And "
                _Stat = True : _str += "Col2129=@Type_TbInputDetailAllHokm" : _db._lstParameterName.Add("@Type_TbInputDetailAllHokm") : _db._lstParameterValue.Add(CStr(._Type_TbInputDetailAllHokm))
            End If
            ' Rows are kept when their Col1059 and Col1061 text, joined with a '|' separator, appears
            ' among the Tb62 Col674 and Col695 pairs. For example, 12 and 3 give "12|3", which differs
            ' from the key of 1 and 23.
            Select Case ._selection
                ' This condition binds no parameters, and it can be the only condition when every
                ' field is zero.
                Case ClsTbInputDetailAllHokmData.Selection._NotExistCodePardakht
                    If (_Stat = True) Then
                        _str += " And "
                    End If
                    _Stat = True
                    _str += " convert(nvarchar(100),"
                    _str += "Tb77.Col1059)+ '|' + "
                    _str += " convert(nvarchar(100),"
                    _str += "Tb77.Col1061) "
                    _str += " Not in ( "
                    _str += " Select "
                    _str += " convert(nvarchar(100),"
                    _str += "Tb62.Col674)+ '|' + "
                    _str += " convert(nvarchar(100),"
                    _str += "Tb62.Col695) From "
                    _str += "Tb62)"
            End Select
        End With
        ' When no field is non-zero and no selection applies, _Stat stays False, no Where clause
        ' is added, and the statement deletes every row in Tb77.
        If _Stat = True Then
            _db._StrSql += " Where " + _str
        End If
        ' The database kind comes from the global current setting rather than the arguments.
        ' Network or Local_SqlExperss passes None, and any other setting passes FromTemp. The
        ' Boolean result is whatever _ExecuteData returns.
        Return _db._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
    End Function
    ''' <summary>
    ''' Removes Tb77 rows whose Col1059 does not appear in Tb22 Col170, running against the Transfer
    ''' database at _strPath. The text is fixed, so no parameters are bound.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None) As Boolean
        Dim _db As New ClsDataBase : _db._StrSql += " Delete From Tb77"
        _db._StrSql += " Where " + "Col1059"
        _db._StrSql += " not in ( Select Col170 From "
        _db._StrSql += "Tb22)"

        Return _db._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function

End Class
