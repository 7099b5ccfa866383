''' <summary>
''' Extends the user permission column list with user details and a fixed flag, and defines the
''' DataTable that holds the result. _GetSqlCommand reads the shared _Current_DataBase setting at
''' call time. For Network and Local_SqlExperss it asks ClsTbUserPermissionData for its list and
''' passes each detail column through _GetString_DecryptByPassPhrase. Any other database type gets
''' plain aliases instead. The caller supplies the rest of the query, including the Tb17 alias.
''' </summary>
Public Class ClsTbUserPermissionView
    Inherits DataTable
    Public Const _Tablesname As String = "TbUserPermission"

    Public Const _ID_TbUserPermission As String = "ID_TbUserPermission"
    Public Const _ID_TbUser As String = "ID_TbUser"

    Public Const _Name_TbUser As String = "Name_TbUser"
    Public Const _Family_TbUser As String = "Family_TbUser"
    Public Const _NameK As String = "NameK"
    Public Const _Post As String = "Post"
    Public Const _Col As String = "Col"
    Public Const _Software As String = "Software"
    Public Const _NameTypePermission As String = "NameTypePermission"

    Public Sub New()

        Call _BuildTable()
    End Sub
    Public Sub _BuildTable()

        Me.TableName = _Tablesname
        ' Untyped columns are String. Only NameTypePermission, TypePermission and Col get explicit
        ' types.
        Me.Columns.Add(_ID_TbUser)
        Me.Columns.Add(_ID_TbUserPermission)
        Me.Columns.Add(_Software)

        Me.Columns.Add(_Name_TbUser)
        Me.Columns.Add(_Family_TbUser)
        Me.Columns.Add(_NameK)
        Me.Columns.Add(_Post)
        Me.Columns.Add(_NameTypePermission, GetType(String))
        ' TypePermission is added by its literal name, since no constant exists for it.
        Me.Columns.Add("TypePermission", GetType(Integer))
        Me.Columns.Add(_Col, GetType(Boolean))

    End Sub
    Public Shared Function _GetSqlCommand() As String
        Dim _Sql As String = String.Empty
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            _Sql = ClsTbUserPermissionData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
            ' The first appended item starts with a comma so it follows on from the list returned
            ' by ClsTbUserPermissionData.
            _Sql &= "," & _GetString_DecryptByPassPhrase("Tb17.Col89", ClsTbUserPermissionView._Name_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb17.Col90", ClsTbUserPermissionView._Family_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb17.Col87", ClsTbUserPermissionView._NameK, _TypeItem._Select_Hedear, False, "", False) & ","
            _Sql &= _GetString_DecryptByPassPhrase("Tb17.Col92", ClsTbUserPermissionView._Post, _TypeItem._Select_Hedear, False, "", False) & ","
            ' Every row from this query gets 1 in Col, the column typed Boolean in _BuildTable.
            _Sql &= " 1 as " & ClsTbUserPermissionView._Col
        Else

            _Sql = ClsTbUserPermissionData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
            _Sql &= ",Tb17.Col89 as Name_TbUser,"
            _Sql &= "Tb17.Col90 as Family_TbUser,"
            _Sql &= "Tb17.Col87 as NameK,"
            _Sql &= "Tb17.Col92 as Post,"
            _Sql &= " 1 as Col"
        End If
        Return _Sql
    End Function



    Public Class InfoTable
        Public _ID_TbUserPermission As Long = 0
        Public _ID_TbUser As Long = 0
        Public _Software As Long = 0
        Public _Name_TbUser As String = String.Empty
        Public _Family As String = String.Empty
        Public _NameK As String = String.Empty
        Public _Post As String = String.Empty
        Public _Type As String = String.Empty
        ''' <summary>
        ''' _selected defaults to _None, which is value 0 of the nested enum.
        ''' </summary>
        Public _selected As selected = selected._None
    End Class
    Enum selected
        _None = 0
        _All_permission = 1

    End Enum

End Class
