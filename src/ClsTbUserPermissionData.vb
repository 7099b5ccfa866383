''' <summary>
''' Names the five columns of table Tb19 as logical names and as physical Col101–Col105 names, and
''' builds a DataTable with a String column per logical name. _AddColumns translates either way
''' between logical and physical names, which works because the two sets never overlap; other input
''' returns Nothing. _GetSqlCommand builds a select list chosen by _Type_Value_Return: unaliased
''' logical or physical names, physical names aliased to logical ones, or, in the two
''' DecryptByPassPhrase modes, _GetString_DecryptByPassPhrase expressions for each column but
''' ID_TbUserPermission, which stays a plain aliased column. A value matching none of the five cases
''' yields an empty string.
''' </summary>
Public Class ClsTbUserPermissionData
#Region "Declarations"
    Inherits DataTable
    Public Const _Tablesname As String = "Tb19"
    '*****************************************
    Public Const _ID_TbUserPermission As String = "ID_TbUserPermission"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _Software As String = "Software"
    Public Const _TypePermission As String = "TypePermission"
    Public Const _Son As String = "Son"
    '*****************************************
    Public Const _Col_ID_TbUserPermission As String = "Col101"
    Public Const _Col_ID_TbUser As String = "Col102"
    Public Const _Col_Software As String = "Col103"
    Public Const _Col_TypePermission As String = "Col104"
    Public Const _Col_Son As String = "Col105"
    '*****************************************
#End Region
#Region "Info Data"
    Public Class InfoTable
        Public _ID_TbUserPermission As Int64 = 0
        Public _ID_TbUser As Int64 = 0
        Public _Software As Int64 = 0
        Public _TypePermission As Integer = 0
        Public _Son As Integer = 0
        Public _Lst_TypePermission As New List(Of Integer)
    End Class

#End Region
#Region "New Method"
    Public Sub New()
        Call _BuildTable()
    End Sub
#End Region
#Region "Build Table"
    Public Sub _BuildTable()
        TableName = _Tablesname
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbUserPermission)
        Columns.Add(_Software)
        Columns.Add(_TypePermission)
        Columns.Add(_Son)
    End Sub
#End Region
#Region "AddColumns"
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _TypePermission
                Return _Col_TypePermission
            Case _Software
                Return _Col_Software
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbUserPermission
                Return _Col_ID_TbUserPermission
            Case _Son
                Return _Col_Son
            Case _Col_TypePermission
                Return _TypePermission
            Case _Col_Software
                Return _Software
            Case _Col_ID_TbUser
                Return _ID_TbUser
            Case _Col_ID_TbUserPermission
                Return _ID_TbUserPermission
            Case _Col_Son
                Return _Son
            Case Else
                Return Nothing
        End Select
    End Function
#End Region
#Region "CommandSql"
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _ObjSelectCommand As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            Case _Type_Value_Return._Select_Header
                _ObjSelectCommand &= "Tb19.ID_TbUser,"
                _ObjSelectCommand &= "Tb19.ID_TbUserPermission,"
                _ObjSelectCommand &= "Tb19.TypePermission,"
                _ObjSelectCommand &= "Tb19.Son,"
                _ObjSelectCommand &= "Tb19.Software"
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.ID_TbUser", _ID_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
                _ObjSelectCommand &= "Tb19.ID_TbUserPermission as ID_TbUserPermission,"

                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.TypePermission", _TypePermission, _TypeItem._Select_Hedear, False, "", False) & ","
                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.Son", _Son, _TypeItem._Select_Hedear, False, "", False) & ","
                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.Software", _Software, _TypeItem._Select_Hedear, False, "", False)
            Case _Type_Value_Return._Select_Source_Without_Caption
                _ObjSelectCommand &= "Tb19.Col102,"
                _ObjSelectCommand &= "Tb19.Col101,"
                _ObjSelectCommand &= "Tb19.Col104,"
                _ObjSelectCommand &= "Tb19.Col105,"
                _ObjSelectCommand &= "Tb19.Col103"
            Case _Type_Value_Return._Select_Source_By_Caption
                _ObjSelectCommand &= "Tb19.Col102 as ID_TbUser,"
                _ObjSelectCommand &= "Tb19.Col101 as ID_TbUserPermission,"
                _ObjSelectCommand &= "Tb19.Col104 as TypePermission,"
                _ObjSelectCommand &= "Tb19.Col105 as Son,"
                _ObjSelectCommand &= "Tb19.Col103 as Software"

            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.Col102", _ID_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
                _ObjSelectCommand &= "Tb19.Col101 as ID_TbUserPermission,"
                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.Col104", _TypePermission, _TypeItem._Select_Hedear, False, "", False) & ","
                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.Col105", _Son, _TypeItem._Select_Hedear, False, "", False) & ","
                _ObjSelectCommand &= _GetString_DecryptByPassPhrase("Tb19.Col103", _Software, _TypeItem._Select_Hedear, False, "", False)
        End Select
        Return _ObjSelectCommand
    End Function
#End Region
End Class
