''' <summary>
''' Data access for Tb58, the instalment rows of a debt case (ClsTbFiBedehiKosorData), in the way of
''' ClsTbDBedehiKosorAccess: values are written through EncryptByPassPhrase and read through
''' DecryptByPassPhrase when the current database is Network or Local_SqlExperss, plain otherwise.
''' Col619 (ID_TbFiBedehiKosor) is the identity key and is never encrypted.
''' </summary>
Public Class ClsTbFiBedehiKosorAccess

    Private Const _Key As String = "_ID_TbFiBedehiKosor"

    ''' <summary>
    ''' Tb58 rows equal to every field of _info that holds a value; _lst limits them to those
    ''' ID_TbHBedehiKosor.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbFiBedehiKosorData.infoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbFiBedehiKosorData
        Dim _DataBase As New ClsDataBase
        Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(_Var_TypeDataBase)
        Dim _Where As List(Of String) = _DataBase._Get_Where(_info, GetType(ClsTbFiBedehiKosorData), _Key, _Encrypt)
        If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then _Where.Add(_DataBase._Get_Where_In(ClsDataBase._Get_Column("Tb58.Col618", _Encrypt), _lst))
        _DataBase._StrSql = " Select " & ClsTbFiBedehiKosorData._GetSqlCommand(IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption)) & " From Tb58"
        If _Where.Count <> 0 Then _DataBase._StrSql &= " Where " & String.Join(" and ", _Where)
        _DataBase._StrSql &= " order by Priority"
        Return _DataBase._ReadData(New ClsTbFiBedehiKosorData, _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' The periods (Tb31) of the debt case _Var_Serial, each with its Tb58 instalment row: a
    ''' period without one reads ID_TbFiBedehiKosor -1 and zero amounts. _info is not read beyond
    ''' the case; the result is a ClsTbFiBedehiKosorData with the period columns added.
    ''' </summary>
    Public Function _Search_ClsTbFiBedehiKosorData_Fi_Detail_For_BedehiKosor(ByVal _Var_Serial As Long, ByVal _info As ClsTbFiBedehiKosorData.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbFiBedehiKosorData
        Dim _DataBase As New ClsDataBase
        Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(_Var_TypeDataBase)
        _DataBase._StrSql = " Select " & ClsTbDBedehiKosorData._GetSqlCommand(IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption))
        _DataBase._StrSql &= ",coalesce(Tb58.Col619,-1) as ID_TbFiBedehiKosor"
        For Each _Name As String In New String() {"_Sahm_Mostakhdem", "_FiGhest", "_TedadGhest", "_Nerkh", "_Mabna", "_Sahm_Karfarma", "_Priority"}
            _DataBase._StrSql &= ",coalesce(" & ClsDataBase._Get_Column("Tb58." & ClsDataBase._GetConst(GetType(ClsTbFiBedehiKosorData), "_Col" & _Name), _Encrypt) & ",0) as " & ClsDataBase._GetConst(GetType(ClsTbFiBedehiKosorData), _Name)
        Next
        For Each _Name As String In New String() {"_Sahm_Mostakhdem_H", "_Sharh_TbFiBedehiKosor"}
            _DataBase._StrSql &= "," & ClsDataBase._Get_Column("Tb58." & ClsDataBase._GetConst(GetType(ClsTbFiBedehiKosorData), "_Col" & _Name), _Encrypt) & " as " & ClsDataBase._GetConst(GetType(ClsTbFiBedehiKosorData), _Name)
        Next
        _DataBase._StrSql &= " From Tb31 left outer join Tb58 on " & ClsDataBase._Get_Column("Tb58.Col2288", _Encrypt) & "=Tb31.Col294"
        _DataBase._StrSql &= " Where " & ClsDataBase._Get_Column("Tb31.Col295", _Encrypt) & "=@ID_TbHBedehiKosor"
        _DataBase._StrSql &= " order by DtStart"
        _DataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
        _DataBase._lstParameterValue.Add(_Var_Serial)
        Return _DataBase._ReadData(New ClsTbFiBedehiKosorData, _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Inserts one Tb58 row from the fields of _info that hold values or are flagged and returns
    ''' the new ID_TbFiBedehiKosor, -1 on failure.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbFiBedehiKosorData.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _DataBase As New ClsDataBase
        _DataBase._Set_Insert(_info, GetType(ClsTbFiBedehiKosorData), _Key, ClsDataBase._Is_Encrypt(_Var_TypeDataBase))
        Return _DataBase._InsertData(_Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Copies the Tb58 row _info._ID_TbFiBedehiKosor (its _Copy columns) into a new row that takes
    ''' the other fields of _info that hold values (the case, the period, the user). Returns the
    ''' new id, -1 on failure.
    ''' </summary>
    Public Function _Copy(ByVal _info As ClsTbFiBedehiKosorData.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _DataBase As New ClsDataBase
        Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(_Var_TypeDataBase)
        Dim _Copy_Columns As String = ClsTbFiBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _StrColumnName As String = _Copy_Columns
        Dim _StrValue As String = _Copy_Columns
        For Each _Field As Reflection.FieldInfo In ClsDataBase._GetFields(_info, GetType(ClsTbFiBedehiKosorData), _Key, False)
            Dim _Col As String = ClsDataBase._GetConst(GetType(ClsTbFiBedehiKosorData), "_Col" & _Field.Name)
            If Array.IndexOf(_Copy_Columns.Split(","c), _Col) >= 0 Then Continue For
            Dim _Name As String = ClsDataBase._GetConst(GetType(ClsTbFiBedehiKosorData), _Field.Name)
            _StrColumnName &= "," & _Col
            _StrValue &= "," & IIf(_Encrypt, ClsGlobal._GetString_EncryptByPassPhrase(_Name, _Name, ClsGlobal._TypeItem._Insert_Value), "@" & _Name)
            _DataBase._lstParameterName.Add("@" & _Name)
            _DataBase._lstParameterValue.Add(_Field.GetValue(_info))
        Next
        _DataBase._StrSql = "Insert Into Tb58 ( " & _StrColumnName & ") Select " & _StrValue & " From Tb58 where Col619=@ID_TbFiBedehiKosor"
        _DataBase._lstParameterName.Add("@ID_TbFiBedehiKosor")
        _DataBase._lstParameterValue.Add(_info._ID_TbFiBedehiKosor)
        Return _DataBase._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Updates the Tb58 row _info._ID_TbFiBedehiKosor with the fields that hold values or are
    ''' flagged. False when there is nothing to write.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbFiBedehiKosorData.infoTable) As Boolean
        Dim _objData As New ClsDataBase
        If Not _objData._Set_Update(_info, GetType(ClsTbFiBedehiKosorData), _Key, ClsDataBase._Is_Encrypt(ClsGlobal._TypeDataBase.None)) Then Return False
        Return _objData._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes the Tb58 row _Nserial.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As String) As Boolean
        Dim _objDbAcc As New ClsDataBase
        _objDbAcc._StrSql = "Delete From Tb58 Where Col619 = @Nserial"
        _objDbAcc._lstParameterName.Add("@Nserial")
        _objDbAcc._lstParameterValue.Add(_Nserial)
        Return _objDbAcc._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes every Tb58 row of the debt case _Nserial (Col618).
    ''' </summary>
    Public Function _Delete_All(ByVal _Nserial As String) As Boolean
        Dim _objDbAcc As New ClsDataBase
        _objDbAcc._StrSql = "Delete From Tb58 Where " & ClsDataBase._Get_Column("Col618", ClsDataBase._Is_Encrypt(ClsGlobal._TypeDataBase.None)) & " = @Nserial"
        _objDbAcc._lstParameterName.Add("@Nserial")
        _objDbAcc._lstParameterValue.Add(_Nserial)
        Return _objDbAcc._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
End Class
