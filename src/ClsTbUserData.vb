''' <summary>
''' Describes the user table as a DataTable with readable column names. Shared helpers map those
''' names to the stored table's numbered columns and build comma-separated column lists for SQL.
''' Readable-name and physical-name constants come in matching pairs, and _AddColumns and
''' _GetSqlCommand are built only from those pairs, so a new column needs both constants and a case
''' in each helper. The select modes alias physical columns back to readable names so results line
''' up with the columns _BuildTable adds. InfoTable holds one user as typed fields, with the
''' _Selection enum supplying its filter choice.
''' </summary>
Public Class ClsTbUserData
    Inherits DataTable
    Public Const _Tablesname As String = "Tb17"
    ''' <summary>
    ''' These readable names serve as DataTable column names and as select aliases. Each has one
    ''' physical counterpart in the Col group below.
    ''' </summary>
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _Namek As String = "NameK"
    Public Const _Pass As String = "Pass"
    Public Const _Name_TbUser As String = "Name_TbUser"
    Public Const _Family_TbUser As String = "Family_TbUser"
    Public Const _ID_Group As String = "ID_Group"
    Public Const _Post As String = "Post"
    Public Const _Type_TbUser As String = "Type_TbUser"
    Public Const _ID_Log_TbUser As String = "ID_Log_TbUser"

    ''' <summary>
    ''' These are the physical column names of the stored table. The key ID_TbUser maps to Col86.
    ''' </summary>
    Public Const _Col_ID_TbUser As String = "Col86"
    Public Const _Col_Namek As String = "Col87"
    Public Const _Col_Pass As String = "Col88"
    Public Const _Col_Name_TbUser As String = "Col89"
    Public Const _Col_Family_TbUser As String = "Col90"
    Public Const _Col_ID_Group As String = "Col91"
    Public Const _Col_Post As String = "Col92"
    Public Const _Col_Type_TbUser As String = "Col93"
    Public Const _Col_ID_Log_TbUser As String = "Col844"

    ''' <summary>
    ''' The columns are built at construction, so each new instance is ready for rows under the
    ''' readable names.
    ''' </summary>
    Public Sub New()

        _BuildTable()
    End Sub

    ''' <summary>
    ''' Values run from 0 to 4 in declaration order, because only _None is given an explicit value.
    ''' </summary>
    Public Enum _Selection
        _None = 0
        _NoLogged
        _Logged
        _Admin
        _NoAdmin
    End Enum
    ''' <summary>
    ''' Typed holder for one user. Strings start empty, identifiers start at 0, and _Type_TbUser
    ''' starts at _Type_User.None.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbUser As Int64 = 0
        Public _Namek As String = String.Empty
        Public _Pass As String = String.Empty
        Public _Name_TbUser As String = String.Empty
        Public _Family_TbUser As String = String.Empty
        Public _ID_Group As Int64 = 0
        Public _Post As String = String.Empty
        Public _Type_TbUser As _Type_User = _Type_User.None
        Public _ID_Log_TbUser As Int64 = 0
        Public _Selection As ClsTbUserData._Selection = _Selection._None
    End Class


    ''' <summary>
    ''' Adds nine columns, all typed String, which is the type DataColumnCollection.Add(String)
    ''' uses. Calling this again on the same instance throws DuplicateNameException.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _Tablesname
        Columns.Add(_ID_TbUser)
        Columns.Add(_Namek)
        Columns.Add(_Pass)
        Columns.Add(_Name_TbUser)
        Columns.Add(_Family_TbUser)
        Columns.Add(_ID_Group)
        Columns.Add(_Post)
        Columns.Add(_Type_TbUser)
        Columns.Add(_ID_Log_TbUser)
    End Sub

    ''' <summary>
    ''' Maps a readable name to its physical column, e.g. "Pass" to "Col88". Any other string
    ''' returns Nothing, so callers must check the result.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _Family_TbUser
                Return _Col_Family_TbUser
            Case _ID_Group
                Return _Col_ID_Group
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _Name_TbUser
                Return _Col_Name_TbUser
            Case _Namek
                Return _Col_Namek
            Case _Pass
                Return _Col_Pass
            Case _Post
                Return _Col_Post
            Case _Type_TbUser
                Return _Col_Type_TbUser
            Case _ID_Log_TbUser
                Return _Col_ID_Log_TbUser
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds a comma-separated list, with no trailing comma, for the requested mode. There is no
    ''' _insert_Value case, so that mode and any other unlisted one return String.Empty.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Sql_Command As String = String.Empty
        Select Case _Var_Type_Value_Return_Select

            ' Lists eight columns and leaves out ID_TbUser. Post comes last here even though
            ' _BuildTable adds it before Type_TbUser, so values must follow this order: NameK,
            ' Pass, Name, Family, ID_Group, Type, ID_Log, Post.
            Case _Type_Value_Return._Insert_Header
                _Sql_Command += _Col_Namek + ","
                _Sql_Command += _Col_Pass + ","
                _Sql_Command += _Col_Name_TbUser + ","
                _Sql_Command += _Col_Family_TbUser + ","
                _Sql_Command += _Col_ID_Group + ","
                _Sql_Command += _Col_Type_TbUser + ","
                _Sql_Command += _Col_ID_Log_TbUser + ","
                _Sql_Command += _Col_Post
            ' Table-qualified readable names without aliases, starting with the key and, like the
            ' insert list, ending with Post.
            Case _Type_Value_Return._Select_Header
                _Sql_Command += _Tablesname + "." + _ID_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Namek + ","
                _Sql_Command += _Tablesname + "." + _Pass + ","
                _Sql_Command += _Tablesname + "." + _Name_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Family_TbUser + ","
                _Sql_Command += _Tablesname + "." + _ID_Group + ","
                _Sql_Command += _Tablesname + "." + _Type_TbUser + ","
                _Sql_Command += _Tablesname + "." + _ID_Log_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Post
            ' The key is read as is and aliased. Every other field goes through
            ' _GetString_DecryptByPassPhrase with its readable name as alias and the same fixed
            ' arguments.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Sql_Command += _Tablesname + "." + _ID_TbUser + " as " + _ID_TbUser + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Namek, _Namek, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Pass, _Pass, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Name_TbUser, _Name_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Family_TbUser, _Family_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _ID_Group, _ID_Group, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Type_TbUser, _Type_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _ID_Log_TbUser, _ID_Log_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Post, _Post, _TypeItem._Select_Hedear, False, "", False)
            ' Physical names with no aliases, so the result columns keep their Col names.
            Case _Type_Value_Return._Select_Source_Without_Caption
                _Sql_Command += _Tablesname + "." + _Col_ID_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_Namek + ","
                _Sql_Command += _Tablesname + "." + _Col_Pass + ","
                _Sql_Command += _Tablesname + "." + _Col_Name_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_Family_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_Group + ","
                _Sql_Command += _Tablesname + "." + _Col_Type_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_Log_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_Post
            ' Aliases each physical column to its readable name, e.g. "Tb17.Col88 as Pass", so the
            ' results match this DataTable's columns by name.
            Case _Type_Value_Return._Select_Source_By_Caption
                _Sql_Command += _Tablesname + "." + _Col_ID_TbUser + " as " + _ID_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_Namek + " as " + _Namek + ","
                _Sql_Command += _Tablesname + "." + _Col_Pass + " as " + _Pass + ","
                _Sql_Command += _Tablesname + "." + _Col_Name_TbUser + " as " + _Name_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_Family_TbUser + " as " + _Family_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_Group + " as " + _ID_Group + ","
                _Sql_Command += _Tablesname + "." + _Col_Type_TbUser + " as " + _Type_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_Log_TbUser + " as " + _ID_Log_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_Post + " as " + _Post
            ' Keeps the same field order and aliases as the caption mode. The difference is that
            ' each non-key field is routed through _GetString_DecryptByPassPhrase from its
            ' physical column.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Sql_Command += _Tablesname + "." + _Col_ID_TbUser + " as " + _ID_TbUser + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Namek, _Namek, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Pass, _Pass, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Name_TbUser, _Name_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Family_TbUser, _Family_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_ID_Group, _ID_Group, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Type_TbUser, _Type_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_ID_Log_TbUser, _ID_Log_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Post, _Post, _TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Sql_Command
    End Function

End Class
