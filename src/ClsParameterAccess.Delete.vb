' Deletes rows from Tb20 through a new ClsDataBase per call. Each method builds a Delete
' statement, adds parameter names and values to the object's two lists, and passes the optional
' database type and path to _ExecuteData, returning its Boolean. Filters range from none (_Clear)
' to one Col108 match, every row but one Col108, or Col106 and Col1179 matches. For Network and
' Local_SqlExperss types, those two columns are decrypted with DecryptByPassPhrase and
' ClsDataBase._Keys and converted to nvarchar(MAX) before comparing; other types compare them
' directly.
Partial Public Class ClsParameterAccess
    Public Function _Delete(ByVal _Nserial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Delete From Tb20"
        _DB._StrSql &= " Where Col108=@Id_TbPara"
        _DB._lstParameterName.Add("@Id_TbPara")
        ' Each value is added in the same order as its name, which keeps the two lists in step.
        _DB._lstParameterValue.Add(_Nserial)
        Return _DB._ExecuteData(_Var_TypeDataBase, _Var_Path)
    End Function
    Public Function _DeleteAlL(ByVal _Type_TbPara As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Delete From Tb20"
        ' Both branches bind the same @Type_TbPara parameter, so only the column expression
        ' differs between database types.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The passphrase is written into the SQL text, while the compared type value still
            ' goes in as a parameter.
            _DB._StrSql &= " Where  convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=@Type_TbPara"
        Else
            _DB._StrSql &= " Where Col106=@Type_TbPara"
        End If

        _DB._lstParameterName.Add("@Type_TbPara")
        _DB._lstParameterValue.Add(_Type_TbPara)
        Return _DB._ExecuteData(_Var_TypeDataBase, _Var_Path)
    End Function
    Public Function _Clear(Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Delete From Tb20"
        ' With no Where clause, every row of Tb20 is removed, whatever its type or user.
        Return _DB._ExecuteData(_Var_TypeDataBase, _Var_Path)
    End Function
    Public Function _Clear_Duplicate_Other_ID_TbParameter(ByVal _Var_ID_TbParameter As Integer, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Delete From Tb20"
        ' The id is appended as literal text rather than bound. For example, 5 gives "where
        ' Col108<>5", which keeps only rows whose Col108 is 5. Rows with a NULL Col108 also stay,
        ' because a comparison with NULL is not true.
        _DB._StrSql &= " where Col108<>" & _Var_ID_TbParameter
        Return _DB._ExecuteData(_Var_TypeDataBase, _Var_Path)
    End Function
    Public Function _DeleteAll_For_User(ByVal _Type_TbPara As Long, ByVal _Id_TbUser As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Delete From Tb20"
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Network Or _Var_TypeDataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _DB._StrSql &= " Where  convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=@Type_TbPara"
            ' Both the type and the user must match for a row to be deleted.
            _DB._StrSql &= " and  convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179))=@Id_TbUser"
        Else
            _DB._StrSql &= " Where Col106=@Type_TbPara"
            _DB._StrSql &= " and Col1179=@Id_TbUser"
        End If

        _DB._lstParameterName.Add("@Type_TbPara")
        _DB._lstParameterName.Add("@Id_TbUser")
        _DB._lstParameterValue.Add(_Type_TbPara)
        _DB._lstParameterValue.Add(_Id_TbUser)
        Return _DB._ExecuteData(_Var_TypeDataBase, _Var_Path)
    End Function
End Class
