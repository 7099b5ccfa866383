Partial Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess

    ''' <summary>
    ''' The bonus and leave-reserve forms (Tb117) with their person (Tb22) for printing, the way
    ''' ClsTbHHazineSafarTransferAccess._SearchView_Print reads Tb120: the forms equal to every field
    ''' of _info that holds a value, limited to the form ids of _lst and the persons of _lst_Prs.
    ''' </summary>
    Public Function _SearchView_Print(ByVal _info As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing _
                            , Optional ByVal _lst_Prs As List(Of Long) = Nothing _
                            , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView
        Dim _DB As New ClsDataBase
        Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(_Var_TypeDataBase)
        Dim _Where As List(Of String) = _DB._Get_Where(_info, GetType(ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData), "_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Encrypt)
        If Not IsNothing(_lst_Prs) AndAlso _lst_Prs.Count <> 0 Then _Where.Add(_DB._Get_Where_In(ClsDataBase._Get_Column("Tb117." & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._Col_ID_TbPrs, _Encrypt), _lst_Prs))
        If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then _Where.Add(_DB._Get_Where_In("Tb117." & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, _lst))
        Dim _Type_Value_Return As ClsGlobal._Type_Value_Return = IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
        _DB._StrSql = " Select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView._GetSqlCommand(False) & " From ( "
        _DB._StrSql &= " Select " & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData._GetSqlCommand(_Type_Value_Return) & " From Tb117"
        If _Where.Count <> 0 Then _DB._StrSql &= " Where " & String.Join(" and ", _Where)
        _DB._StrSql &= " ) as  Tb117 inner join (Select " & ClsPrs._GetSqlCommand(_Type_Value_Return, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22 ) as  Tb22"
        _DB._StrSql &= " on  Tb117.ID_TbPrs =  Tb22.ID_TbPrs"
        ' The view's bank name, Coalesce(Name_Domain, ...), comes from the banks of ClsDomain
        ' joined on the number of the form's bank or else the person's, as SearchView_Export joins
        ' them.
        Dim _Banks As New List(Of String)
        For Each _Row As DataRow In New ClsDomain(ClsGlobal._Enum._Bank).Rows
            Dim n As Integer = _Banks.Count
            _Banks.Add(" Select @Id_Domain" & n & " as Id_Domain,@Name_Domain" & n & " as Name_Domain")
            _DB._lstParameterName.Add("@Id_Domain" & n) : _DB._lstParameterValue.Add(_Row("Id_Domain"))
            _DB._lstParameterName.Add("@Name_Domain" & n) : _DB._lstParameterValue.Add(_Row("Name_Domain"))
        Next
        _DB._StrSql &= " left outer join ( " & String.Join(" union ", _Banks) & " ) as Domain on Domain.Id_Domain=convert(int,coalesce(Tb117." & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi & ",Tb22." & ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView._Nbank & ",-1))"
        Return _DB._ReadData(New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView, _Var_TypeDataBase, _StrPath)
    End Function
End Class
