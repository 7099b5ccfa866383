Partial Public Class ClsPrsAccess

    ''' <summary>
    ''' The people (Tb22) with their forms, one row per form, for the person grids: the person
    ''' columns and the form columns of ClsPrintAllFormView._GetSqlCommand(_Test) over the forms of
    ''' ClsPrintAllFormAccess, and Status_TbH580, the form's own status (NULL for a person without
    ''' one). _selectedType chooses the forms:
    ''' the decree selections (HokmPish, PrintHokmValid, HokmAll, FormPrintHesabVaghfe, ...) the
    ''' decrees (Tb34) in draft (5), valid (1) or any state, and only the people who have one;
    ''' ExistAllTypeHokm (_Pish, _OK) every kind of form, draft, approved or any, and only the
    ''' people who have one; every other type (None, Form580All, ...) the 580 forms (Tb69), with
    ''' the people who have none on a row of their own. Deleted forms are left out. _ID_TbPrs,
    ''' _Code and _CMeli filter the people when set. On an error the message is shown and the
    ''' table is empty.
    ''' </summary>
    Public Function _Search_View(ByVal _info As ClsPrs.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As DataTable
        Try
            Dim _db As New ClsDataBase
            Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(_Var_TypeDataBase)
            Dim _Kinds() As ClsGlobal._AllTypeHokm = {ClsGlobal._AllTypeHokm._Bazneshastegi}
            Dim _Join As String = " left outer join "
            Dim _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
            Dim _Where As New List(Of String)

            Select Case _info._selectedType
                Case ClsPrs._SelectedType.HokmPish, ClsPrs._SelectedType.DeleteHokmPish, ClsPrs._SelectedType.PrintHokmPish
                    _Kinds = {ClsGlobal._AllTypeHokm._Sodor_Hokm}
                    _Join = " inner join "
                    _Status = ClsGlobal._StateHokm._Pish
                Case ClsPrs._SelectedType.HokmValid, ClsPrs._SelectedType.HokmEdit, ClsPrs._SelectedType.DeleteHokmValid, ClsPrs._SelectedType.PrintHokmValid
                    _Kinds = {ClsGlobal._AllTypeHokm._Sodor_Hokm}
                    _Join = " inner join "
                    _Status = ClsGlobal._StateHokm._New
                Case ClsPrs._SelectedType.FormPrintHesabVaghfe
                    _Kinds = {ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati}
                    _Join = " inner join "
                    _Status = ClsGlobal._StateHokm._New
                Case ClsPrs._SelectedType.HokmAll, ClsPrs._SelectedType.PrintHokmAll
                    _Kinds = {ClsGlobal._AllTypeHokm._Sodor_Hokm}
                    _Join = " inner join "
                Case ClsPrs._SelectedType.ExistAllTypeHokm, ClsPrs._SelectedType.ExistAllTypeHokm_Pish, ClsPrs._SelectedType.ExistAllTypeHokm_OK
                    _Kinds = ClsPrintAllFormAccess._Kinds_All
                    _Join = " inner join "
                    If _info._selectedType = ClsPrs._SelectedType.ExistAllTypeHokm_Pish Then _Status = ClsGlobal._StateHokm._Pish
                    If _info._selectedType = ClsPrs._SelectedType.ExistAllTypeHokm_OK Then _Status = ClsGlobal._StateHokm._New
            End Select

            If Val(_info._ID_TbPrs) <> 0 Then
                _Where.Add("Tb22.ID_TbPrs=@ID_TbPrs")
                _db._lstParameterName.Add("@ID_TbPrs")
                _db._lstParameterValue.Add(_info._ID_TbPrs)
            End If
            If _info._Code <> String.Empty Then
                _Where.Add("Tb22.Code=@Code")
                _db._lstParameterName.Add("@Code")
                _db._lstParameterValue.Add(_info._Code)
            End If
            If _info._CMeli <> String.Empty Then
                _Where.Add("Tb22.CMeli=@CMeli")
                _db._lstParameterName.Add("@CMeli")
                _db._lstParameterValue.Add(_info._CMeli)
            End If

            _db._StrSql = " Select " & ClsPrintAllFormView._GetSqlCommand(ClsGlobal._AllTypeHokm._Test) & ",Tab.Status as Status_TbH580"
            _db._StrSql &= " From ( Select " & ClsPrs._GetSqlCommand(IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption), ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22 ) as Tb22"
            ' The state is tested in the join, so that in the left join a person whose forms are
            ' all left out still has his row.
            _db._StrSql &= _Join & "( " & ClsPrintAllFormAccess._Get_Forms(_Kinds, _Encrypt) & " ) as Tab on Tb22.ID_TbPrs=Tab.ID_TbPrs"
            If _Status <> ClsGlobal._StateHokm._None Then
                _db._StrSql &= " and Tab.Status=@Status"
                _db._lstParameterName.Add("@Status")
                _db._lstParameterValue.Add(CInt(_Status))
            Else
                _db._StrSql &= " and ( Tab.Status is null or Tab.Status<>" & CInt(ClsGlobal._StateHokm._Delete) & " )"
            End If
            If _Where.Count <> 0 Then _db._StrSql &= " Where " & String.Join(" and ", _Where)
            _db._StrSql &= " order by Tb22.ID_TbPrs"

            Return _db._ReadData(New DataTable(ClsPrs._TablesName), _Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
        End Try
        Return New DataTable(ClsPrs._TablesName)
    End Function

End Class
