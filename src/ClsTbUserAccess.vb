' Builds and runs parameterized SQL against table Tb17: a filtered select, an insert, an update
' keyed on Col86 and a delete keyed on Col86. Each method makes its own ClsDataBase, writes the
' SQL text into _StrSql and binds values through the parallel _lstParameterName and
' _lstParameterValue lists. _Search, _Insert and _Update first check ClsGlobal._Current_DataBase.
' For Network or Local_SqlExperss they take column expressions from ClsGlobal's
' EncryptByPassPhrase/DecryptByPassPhrase string helpers, and for any other type they write plain
' column=@param text. InfoTable fields holding zero, String.Empty or _Type_User.None count as
' unset and add neither SQL nor a parameter.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Public Class ClsTbUserAccess
    ''' <summary>
    ''' Builds a SELECT over Tb17 whose WHERE is an AND of one condition per set filter field plus
    ''' an optional _Selection condition, then returns what _ReadData fills into a new
    ''' ClsTbUserData. With no field set and a _Selection that adds nothing, no WHERE is written and
    ''' every row is read.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbUserData.InfoTable) As ClsTbUserData
        Dim _SqlComand As New ClsDataBase
        Dim _Condition As String = String.Empty
        ' _HasWhere turns true after the first condition is written; each later condition checks
        ' it to prefix " and ", so the joined text never starts with a connector.
        Dim _HasWhere As Boolean = False
        With _info

            ' Network and Local_SqlExperss targets get the decrypting select list and
            ' decrypt-based conditions; every other database type goes to the Else branch with
            ' plain column comparisons. Both branches test the same fields in the same order, so
            ' for the same input they bind the same parameters in the same order.
            If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The select list comes from ClsTbUserData._GetSqlCommand with
                ' _Select_Source_By_DecryptByPassPhrase; the Else branch asks for
                ' _Select_Source_By_Caption instead.
                _SqlComand._StrSql = " Select " & ClsTbUserData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb17"
                ' Col86 is compared directly to @ID_TbUser even in this branch, without the
                ' decrypt helper used for the other columns here.
                If ._ID_TbUser <> 0 Then
                    If _HasWhere Then
                        ' Concatenating the empty string adds nothing; the text appended is just "
                        ' and ".
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col86=@ID_TbUser"
                    ' Name and value are always appended together, so the nth name stays paired
                    ' with the nth value; the same pairing repeats for every field below.
                    _SqlComand._lstParameterName.Add(("@ID_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_TbUser)
                End If

                If ._ID_Group <> 0 Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    ' The Col91 condition text is whatever
                    ' ClsGlobal._GetString_DecryptByPassPhrase returns for _Select_Condition, and
                    ' @ID_Group is bound alongside it.
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col91", "ID_Group", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@ID_Group"))
                    _SqlComand._lstParameterValue.Add(._ID_Group)
                End If

                ' In VB a Nothing string compares equal to String.Empty, so both Nothing and ""
                ' leave this field out of the filter.
                If ._Family_TbUser <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col90", "Family_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@Family_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Family_TbUser)
                End If

                If ._Name_TbUser <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col89", "Name_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@Name_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Name_TbUser)
                End If

                If ._Namek <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col87", "NameK", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@NameK"))
                    _SqlComand._lstParameterValue.Add(._Namek)
                End If

                If ._Pass <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col88", "Pass", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@Pass"))
                    _SqlComand._lstParameterValue.Add(._Pass)
                End If

                If ._Post <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col92", "Post", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@Post"))
                    _SqlComand._lstParameterValue.Add(._Post)
                End If

                ' _Type_User.None is the unset marker for this enum field; any other value adds a
                ' Col93 condition.
                If ._Type_TbUser <> ClsGlobal._Type_User.None Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col93", "Type_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@Type_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Type_TbUser)
                End If

                ' Zero means no Col844 filter; a nonzero _ID_Log_TbUser must match the stored
                ' value through the helper's condition text.
                If ._ID_Log_TbUser <> 0 Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col844", "ID_Log_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _SqlComand._lstParameterName.Add(("@ID_Log_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_Log_TbUser)
                End If

                ' The _Selection conditions carry no parameters, so they never change the
                ' parameter lists. Values not named in this Select Case add nothing.
                Select Case ._Selection
                    Case ClsTbUserData._Selection._Logged
                        If _HasWhere Then
                            _Condition &= " and " & ""
                        End If
                        _HasWhere = True
                        ' ClsDataBase._Keys is spliced into the SQL text as the passphrase
                        ' literal. Rows whose decrypted Col844 is non-null pass this filter.
                        _Condition &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col844)) IS NOT NULL"
                    Case ClsTbUserData._Selection._NoLogged
                        If _HasWhere Then
                            _Condition &= " and " & ""
                        End If
                        _HasWhere = True
                        ' The opposite of _Logged: rows pass only when decrypting Col844 gives
                        ' NULL.
                        _Condition &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col844)) IS  NULL"
                    ' _Admin has an empty body, and VB Select Case does not fall through, so it
                    ' adds no condition; only _NoAdmin reaches the code below.
                    Case ClsTbUserData._Selection._Admin
                    Case ClsTbUserData._Selection._NoAdmin
                        If _HasWhere Then
                            _Condition &= " and " & ""
                        End If
                        _HasWhere = True
                        ' lower on both sides makes the check case-insensitive, so "admin",
                        ' "ADMIN" and "Admin" in decrypted Col87 are all excluded. Rows whose
                        ' decrypted Col87 is NULL also drop out, because NULL <> 'admin' is not
                        ' true in SQL.
                        _Condition &= "lower(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col87)))<>lower('Admin')"
                End Select
            Else
                ' Plain branch: the select list uses _Select_Source_By_Caption, and every
                ' condition below compares the stored column directly with its parameter.
                _SqlComand._StrSql = " Select " & ClsTbUserData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb17"
                If ._ID_TbUser <> 0 Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col86=@ID_TbUser"
                    _SqlComand._lstParameterName.Add(("@ID_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_TbUser)
                End If

                If ._ID_Group <> 0 Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    ' Here Col91 is compared as stored, unlike the decrypt-helper condition used
                    ' for SQL Server targets.
                    _Condition &= "Col91=@ID_Group"
                    _SqlComand._lstParameterName.Add(("@ID_Group"))
                    _SqlComand._lstParameterValue.Add(._ID_Group)
                End If

                If ._Family_TbUser <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col90=@Family_TbUser"
                    _SqlComand._lstParameterName.Add(("@Family_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Family_TbUser)
                End If

                If ._Name_TbUser <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col89=@Name_TbUser"
                    _SqlComand._lstParameterName.Add(("@Name_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Name_TbUser)
                End If

                If ._Namek <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col87=@NameK"
                    _SqlComand._lstParameterName.Add(("@NameK"))
                    _SqlComand._lstParameterValue.Add(._Namek)
                End If

                If ._Pass <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col88=@Pass"
                    _SqlComand._lstParameterName.Add(("@Pass"))
                    _SqlComand._lstParameterValue.Add(._Pass)
                End If

                If ._Post <> String.Empty Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col92=@Post"
                    _SqlComand._lstParameterName.Add(("@Post"))
                    _SqlComand._lstParameterValue.Add(._Post)
                End If

                If ._Type_TbUser <> ClsGlobal._Type_User.None Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col93=@Type_TbUser"
                    _SqlComand._lstParameterName.Add(("@Type_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Type_TbUser)
                End If

                If ._ID_Log_TbUser <> 0 Then
                    If _HasWhere Then
                        _Condition &= " and " & ""
                    End If
                    _HasWhere = True
                    _Condition &= "Col844=@ID_Log_TbUser"
                    _SqlComand._lstParameterName.Add(("@ID_Log_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_Log_TbUser)
                End If

                ' Same selection rules as the SQL Server branch, applied to the stored columns
                ' directly rather than to decrypted values.
                Select Case ._Selection
                    Case ClsTbUserData._Selection._Logged
                        If _HasWhere Then
                            _Condition &= " and " & ""
                        End If
                        _HasWhere = True
                        _Condition &= "Col844 IS NOT NULL"
                    Case ClsTbUserData._Selection._NoLogged
                        If _HasWhere Then
                            _Condition &= " and " & ""
                        End If
                        _HasWhere = True
                        _Condition &= "Col844 IS  NULL"
                    Case ClsTbUserData._Selection._Admin
                    ' As above, _Admin adds nothing and only _NoAdmin writes a condition.
                    Case ClsTbUserData._Selection._NoAdmin
                        If _HasWhere Then
                            _Condition &= " and " & ""
                        End If
                        _HasWhere = True
                        ' The case-insensitive exclusion of "Admin" on raw Col87; a NULL Col87
                        ' also fails the <> test, so those rows are left out too.
                        _Condition &= "lower(Col87)<>lower('Admin')"
                End Select
            End If
        End With

        ' Where is attached only if some condition was written. Example: ID_TbUser=5 and
        ' Name_TbUser="x" on a plain target give " Select <list> From Tb17 Where Col86=@ID_TbUser
        ' and Col89=@Name_TbUser", with names [@ID_TbUser, @Name_TbUser] bound to [5, "x"].
        If _HasWhere Then
            _SqlComand._StrSql &= " Where " & _Condition
        End If
        Dim _result As ClsTbUserData
        ' _ReadData receives a fresh ClsTbUserData to fill, with the same None, empty string and
        ' False arguments the other ClsDataBase calls here use; its result is returned unchanged.
        _result = _SqlComand._ReadData(New ClsTbUserData, ClsGlobal._TypeDataBase.None, "", False)
        Return _result
    End Function
    ''' <summary>
    ''' Builds INSERT INTO Tb17 (columns) VALUES (values) from set fields only, keeping the column
    ''' list and value list in step, and returns the Long that _InsertData gives back. Col86 is
    ''' never among the inserted columns, so _ID_TbUser on the input plays no part here.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbUserData.InfoTable) As Long
        ' _HasField marks that a column has already been written, so each later column gets a
        ' leading comma in both the field list and the value list.
        Dim _HasField As Boolean
        Dim _SqlComand As New ClsDataBase
        _SqlComand._StrSql = "Insert Into Tb17 ( "
        Dim _strFields As String = String.Empty
        Dim _strValue As String = String.Empty
        _HasField = False
        With _info
            If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' ID_Group is tested first, so it assigns _strFields directly and needs no comma;
                ' _strValue uses &= but is still empty at this point.
                If ._ID_Group <> 0 Then
                    _HasField = True
                    _strFields = "Col91"
                    ' The value slot holds whatever _GetString_EncryptByPassPhrase returns for
                    ' _Insert_Value, while the column list keeps the plain name Col91.
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Group", "ID_Group", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@ID_Group"))
                    _SqlComand._lstParameterValue.Add(._ID_Group)
                End If

                If ._Family_TbUser <> String.Empty Then
                    If _HasField Then
                        ' Commas go into both lists together, so the nth column lines up with the
                        ' nth value.
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col90"
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("Family_TbUser", "Family_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@Family_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Family_TbUser)
                End If

                If ._Name_TbUser <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col89"
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("Name_TbUser", "Name_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@Name_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Name_TbUser)
                End If

                If ._Namek <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col87"
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("NameK", "NameK", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@NameK"))
                    _SqlComand._lstParameterValue.Add(._Namek)
                End If

                If ._Pass <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col88"
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("Pass", "Pass", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@Pass"))
                    _SqlComand._lstParameterValue.Add(._Pass)
                End If

                If ._Post <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col92"
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("Post", "Post", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@Post"))
                    _SqlComand._lstParameterValue.Add(._Post)
                End If

                If ._Type_TbUser <> ClsGlobal._Type_User.None Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col93"
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("Type_TbUser", "Type_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@Type_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Type_TbUser)
                End If

                If ._ID_Log_TbUser <> 0 Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col844"
                    ' Col844 is written only for a nonzero _ID_Log_TbUser; at zero it is left out
                    ' of the insert entirely.
                    _strValue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbUser", "ID_Log_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _SqlComand._lstParameterName.Add(("@ID_Log_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_Log_TbUser)
                End If

            Else
                ' Plain branch: each value slot is just the bare parameter name, matched to its
                ' column by position.
                If ._ID_Group <> 0 Then
                    _HasField = True
                    _strFields = "Col91"
                    _strValue = "@ID_Group"
                    _SqlComand._lstParameterName.Add(("@ID_Group"))
                    _SqlComand._lstParameterValue.Add(._ID_Group)
                End If

                If ._Family_TbUser <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col90"
                    _strValue &= "@Family_TbUser"
                    _SqlComand._lstParameterName.Add(("@Family_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Family_TbUser)
                End If

                If ._Name_TbUser <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col89"
                    _strValue &= "@Name_TbUser"
                    _SqlComand._lstParameterName.Add(("@Name_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Name_TbUser)
                End If

                If ._Namek <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col87"
                    _strValue &= "@NameK"
                    _SqlComand._lstParameterName.Add(("@NameK"))
                    _SqlComand._lstParameterValue.Add(._Namek)
                End If

                If ._Pass <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col88"
                    _strValue &= "@Pass"
                    _SqlComand._lstParameterName.Add(("@Pass"))
                    _SqlComand._lstParameterValue.Add(._Pass)
                End If

                If ._Post <> String.Empty Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col92"
                    _strValue &= "@Post"
                    _SqlComand._lstParameterName.Add(("@Post"))
                    _SqlComand._lstParameterValue.Add(._Post)
                End If

                If ._Type_TbUser <> ClsGlobal._Type_User.None Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col93"
                    _strValue &= "@Type_TbUser"
                    _SqlComand._lstParameterName.Add(("@Type_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Type_TbUser)
                End If

                If ._ID_Log_TbUser <> 0 Then
                    If _HasField Then
                        _strFields &= ","
                        _strValue &= ","
                    End If
                    _HasField = True
                    _strFields &= "Col844"
                    _strValue &= "@ID_Log_TbUser"
                    _SqlComand._lstParameterName.Add(("@ID_Log_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_Log_TbUser)
                End If
            End If
        End With

        ' The column and value lists are appended only when at least one field was set. Example:
        ' Family_TbUser="a" and Pass="b" on a plain target give "Insert Into Tb17 ( Col90,Col88 )
        ' Values ( @Family_TbUser,@Pass)", with parameters bound in that same order.
        If _HasField Then
            _SqlComand._StrSql &= _strFields & " ) " & " Values ( " & _strValue & ")"
        End If

        ' _InsertData gets the same None, empty string and False arguments as the other
        ' ClsDataBase calls here; its Long is returned as it is.
        Return _SqlComand._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Builds UPDATE Tb17 SET with one comma-separated assignment per set field, limits it to rows
    ''' whose Col86 equals _info._ID_TbUser, and returns _ExecuteData's Boolean. Fields left at
    ''' zero, empty or None keep their stored values, so this method cannot reset a column to zero
    ''' or empty.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbUserData.InfoTable) As Boolean
        Dim _HasField As Boolean
        Dim _SqlComand As New ClsDataBase
        _SqlComand._StrSql = "Update Tb17 Set "
        _HasField = False
        With _info
            If (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The Col91 assignment text comes from _GetString_EncryptByPassPhrase with
                ' _Update_Value. As the first field tested, it never needs a leading comma.
                If ._ID_Group <> 0 Then
                    _HasField = True
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col91", "ID_Group", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@ID_Group"))
                    _SqlComand._lstParameterValue.Add(._ID_Group)
                End If

                If ._Family_TbUser <> String.Empty Then
                    If _HasField Then
                        ' A comma goes in only between assignments; _HasField records whether one
                        ' was already written.
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col90", "Family_TbUser", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@Family_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Family_TbUser)
                End If

                If ._Name_TbUser <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col89", "Name_TbUser", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@Name_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Name_TbUser)
                End If

                If ._Namek <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col87", "NameK", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@NameK"))
                    _SqlComand._lstParameterValue.Add(._Namek)
                End If

                If ._Pass <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col88", "Pass", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@Pass"))
                    _SqlComand._lstParameterValue.Add(._Pass)
                End If

                If ._Post <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col92", "Post", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@Post"))
                    _SqlComand._lstParameterValue.Add(._Post)
                End If

                If ._Type_TbUser <> ClsGlobal._Type_User.None Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col93", "Type_TbUser", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@Type_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Type_TbUser)
                End If

                If ._ID_Log_TbUser <> 0 Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    ' Col844 is assigned only when _ID_Log_TbUser is nonzero, so this method
                    ' cannot set it to zero or clear it.
                    _SqlComand._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col844", "ID_Log_TbUser", ClsGlobal._TypeItem._Update_Value)
                    _SqlComand._lstParameterName.Add(("@ID_Log_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_Log_TbUser)
                End If
            Else
                ' Plain branch: assignments are column=@param text, in the same field order as the
                ' SQL Server branch.
                If ._ID_Group <> 0 Then
                    _HasField = True
                    _SqlComand._StrSql &= "Col91=@ID_Group"
                    _SqlComand._lstParameterName.Add(("@ID_Group"))
                    _SqlComand._lstParameterValue.Add(._ID_Group)
                End If

                If ._Family_TbUser <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= "Col90=@Family_TbUser"
                    _SqlComand._lstParameterName.Add(("@Family_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Family_TbUser)
                End If

                If ._Name_TbUser <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= "Col89=@Name_TbUser"
                    _SqlComand._lstParameterName.Add(("@Name_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Name_TbUser)
                End If

                If ._Namek <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= "Col87=@NameK"
                    _SqlComand._lstParameterName.Add(("@NameK"))
                    _SqlComand._lstParameterValue.Add(._Namek)
                End If

                If ._Pass <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= "Col88=@Pass"
                    _SqlComand._lstParameterName.Add(("@Pass"))
                    _SqlComand._lstParameterValue.Add(._Pass)
                End If

                If ._Post <> String.Empty Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= "Col92=@Post"
                    _SqlComand._lstParameterName.Add(("@Post"))
                    _SqlComand._lstParameterValue.Add(._Post)
                End If

                If ._Type_TbUser <> ClsGlobal._Type_User.None Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= "Col93=@Type_TbUser"
                    _SqlComand._lstParameterName.Add(("@Type_TbUser"))
                    _SqlComand._lstParameterValue.Add(._Type_TbUser)
                End If

                If ._ID_Log_TbUser <> 0 Then
                    If _HasField Then
                        _SqlComand._StrSql &= ","
                    End If
                    _HasField = True
                    _SqlComand._StrSql &= "Col844=@ID_Log_TbUser"
                    _SqlComand._lstParameterName.Add(("@ID_Log_TbUser"))
                    _SqlComand._lstParameterValue.Add(._ID_Log_TbUser)
                End If

            End If
        End With
        ' The key condition and its parameter come after all SET parameters, so @ID_TbUser is
        ' always last in both lists. Example: only Post="p" on a plain target gives "Update Tb17
        ' Set Col92=@Post Where Col86=@ID_TbUser" with [@Post, @ID_TbUser].
        _SqlComand._StrSql &= " Where Col86=@ID_TbUser"
        _SqlComand._lstParameterName.Add(("@ID_TbUser"))
        ' _ID_TbUser is bound even when it is zero, in which case only rows whose Col86 equals 0
        ' match.
        _SqlComand._lstParameterValue.Add(_info._ID_TbUser)

        ' Returns _ExecuteData's Boolean unchanged, called with the same None, empty string and
        ' False arguments as elsewhere in this class.
        Return _SqlComand._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes rows of Tb17 whose Col86 equals _Nserial. There is no database-type branch here;
    ''' Col86 is compared unwrapped, as in both branches of _Search and in _Update.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        Dim _SqlComand As New ClsDataBase
        _SqlComand._StrSql = " Delete From Tb17"
        _SqlComand._StrSql &= " Where Col86=@ID_TbUser"
        _SqlComand._lstParameterName.Add(("@ID_TbUser"))
        ' _Nserial is bound under @ID_TbUser, the same parameter name _Search and _Update use for
        ' Col86.
        _SqlComand._lstParameterValue.Add(_Nserial)
        Return _SqlComand._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
End Class
