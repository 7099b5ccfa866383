Partial Public Class ClsHokmAccess

    ''' <summary>
    ''' Inserts one Tb21 row from the fields of _info that hold values or are flagged
    ''' (ClsDataBase._Set_Insert) and returns the new Id_TbHokm, -1 on failure.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsHokm.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _objData As New ClsDataBase
        _objData._Set_Insert(_info, GetType(ClsHokm), "_Id_TbHokm", ClsDataBase._Is_Encrypt(_Var_TypeDataBase))
        Return _objData._InsertData(_Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Updates the Tb21 row _info._Id_TbHokm with the fields that hold values or are flagged.
    ''' False when there is nothing to write.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsHokm.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _objData As New ClsDataBase
        If Not _objData._Set_Update(_info, GetType(ClsHokm), "_Id_TbHokm", ClsDataBase._Is_Encrypt(_Var_TypeDataBase)) Then Return False
        Return _objData._ExecuteData(_Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Tb21 rows equal to every field of _info that holds a value. _selected _By_Header keeps the
    ''' rows of forms (ID_TbH580 set), _By_Prs the person's own rows (ID_TbH580 empty); _lst limits
    ''' them to those ID_TbH580 (with _By_Prs: those Id_TbPrs). Ordered by start date;
    ''' _Selection LastHokm_Find_By_Exist_Fi: the rows before _DtStart, the latest first.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsHokm.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsHokm
        Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(_Var_TypeDataBase)
        Return _Build_Search(_info, _lst, _Encrypt, ClsHokm._GetSqlCommand(IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption)))._ReadData(New ClsHokm, _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' The rows of _Search read as the fund (Calrorio) view; _lst_Code gives the pay codes of the
    ''' Sayer_1 to Sayer_4 columns.
    ''' </summary>
    Public Function _SearchViewCalrorio(ByVal _info As ClsHokm.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _lst_Code As List(Of Integer) = Nothing) As ClsHokm_CalrorioView
        Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(_Var_TypeDataBase)
        Return _Build_Search(_info, _lst, _Encrypt, ClsHokm_CalrorioView._GetSqlCommand(IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption), _lst_Code))._ReadData(New ClsHokm_CalrorioView, _Var_TypeDataBase, _StrPath, False)
    End Function

    Private Function _Build_Search(ByVal _info As ClsHokm.InfoTable, ByVal _lst As List(Of Long), ByVal _Encrypt As Boolean, ByVal _Select As String) As ClsDataBase
        Dim _objData As New ClsDataBase
        Dim _Where As List(Of String) = _objData._Get_Where(_info, GetType(ClsHokm), "_Id_TbHokm", _Encrypt)
        Dim _Col_H580 As String = ClsDataBase._Get_Column("Tb21." & ClsHokm._Col_ID_TbH580, _Encrypt)
        If _info._Selection = ClsHokm.Selection.LastHokm_Find_By_Exist_Fi Then
            Dim _i As Integer = _Where.FindIndex(Function(w) w.EndsWith("=@" & ClsHokm._DtStart))
            If _i <> -1 Then _Where(_i) = _Where(_i).Replace("=@", "<@")
        End If
        Select Case _info._selected
            Case ClsGlobal._Selection._By_Header
                _Where.Add(_Col_H580 & " IS Not NULL")
            Case ClsGlobal._Selection._By_Prs
                _Where.Add(_Col_H580 & " IS NULL")
        End Select
        If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
            _Where.Add(_objData._Get_Where_In(IIf(_info._selected = ClsGlobal._Selection._By_Prs, ClsDataBase._Get_Column("Tb21." & ClsHokm._Col_Id_TbPrs, _Encrypt), _Col_H580), _lst))
        End If
        _objData._StrSql = " Select " & _Select & " From Tb21"
        If _Where.Count <> 0 Then _objData._StrSql &= " Where " & String.Join(" and ", _Where)
        _objData._StrSql &= " order by Dtstart" & IIf(_info._Selection = ClsHokm.Selection.LastHokm_Find_By_Exist_Fi, " desc", "")
        Return _objData
    End Function
End Class
