''' <summary>
''' Builds parameterized SQL for the TBFaraiandEgra table from one InfoTable record and runs it
''' through a new ClsDataBase on each call. Each method checks the record's fields in turn and
''' leaves out any field equal to Nothing, which is the default of its type, such as 0 for a number.
''' Each included field adds a placeholder to the SQL and its name and value to two parallel lists,
''' which must stay index-aligned. _Search filters on the set fields, _Insert writes them as a new
''' row, and _Update sets them on the row whose ID_TBFaraiandEgra matches.
''' </summary>
Public Class ClsTBFaraiandEgraAccess
    Public Function _Search(ByVal _info As ClsTBFaraiandEgraData.InfoTable) As ClsTBFaraiandEgraData
        Dim Db As New ClsDataBase
        Db._StrSql = " Select " & ClsTBFaraiandEgraData._GetSqlCommand() & " From TBFaraiandEgra"

        ' _HasWhere puts " and " in front of every condition after the first. For example,
        ' ID_User=5 and Level=2 give "ID_User=@ID_User and Level=@Level", with the two parameters
        ' added in that same order.
        Dim _WhereString As String = ""
        Dim _HasWhere As Boolean = False

        With _info
            If ._ID_User <> Nothing Then
                _HasWhere = True
                _WhereString &= "ID_User=@ID_User"
                Db._lstParameterName.Add("@ID_User")
                Db._lstParameterValue.Add(._ID_User)
            End If
            If ._Level <> Nothing Then
                If _HasWhere Then _WhereString &= " and "
                _HasWhere = True
                _WhereString &= "Level=@Level"
                Db._lstParameterName.Add("@Level")
                Db._lstParameterValue.Add(._Level)
            End If
            If ._ID_TBFaraiand <> Nothing Then
                If _HasWhere Then _WhereString &= " and "
                _HasWhere = True
                _WhereString &= "ID_TBFaraiand=@ID_TBFaraiand"
                Db._lstParameterName.Add("@ID_TBFaraiand")
                Db._lstParameterValue.Add(._ID_TBFaraiand)
            End If
            If ._ID_TBFaraiandEgra <> Nothing Then
                If _HasWhere Then _WhereString &= " and "
                _HasWhere = True
                _WhereString &= "ID_TBFaraiandEgra=@ID_TBFaraiandEgra"
                Db._lstParameterName.Add("@ID_TBFaraiandEgra")
                Db._lstParameterValue.Add(._ID_TBFaraiandEgra)
            End If
            If ._ID_GroupUser <> Nothing Then
                If _HasWhere Then _WhereString &= " and "
                _HasWhere = True
                _WhereString &= "ID_GroupUser=@ID_GroupUser"
                Db._lstParameterName.Add("@ID_GroupUser")
                Db._lstParameterValue.Add(._ID_GroupUser)
            End If
        End With

        ' With no field set, no Where clause is added, so the query reads every row of the table.
        If _HasWhere Then
            Db._StrSql &= " Where " & _WhereString
        End If

        ' Returns whatever _ReadData yields for the empty ClsTBFaraiandEgraData instance passed to
        ' it.
        Return Db._ReadData(New ClsTBFaraiandEgraData, ClsGlobal._TypeDataBase.None, "", False)
    End Function
    Public Function _Insert(ByVal _info As ClsTBFaraiandEgraData.InfoTable) As Int64
        Dim Db As New ClsDataBase
        Db._StrSql = "Insert Into TBFaraiandEgra ( "

        Dim _FieldString As String = ""
        Dim _ValueString As String = ""

        ' ID_TBFaraiandEgra is never written here. Only ID_User, Level, ID_TBFaraiand and
        ' ID_GroupUser can become columns.
        Dim _HasField As Boolean = False

        With _info
            If ._ID_User <> Nothing Then
                _HasField = True
                ' Plain assignment is enough here because ID_User is the first field checked, so
                ' both strings are still empty.
                _FieldString = "ID_User"
                _ValueString = "@ID_User"
                Db._lstParameterName.Add("@ID_User")
                Db._lstParameterValue.Add(._ID_User)
            End If
            If ._Level <> Nothing Then
                If _HasField Then
                    _FieldString &= ","
                    _ValueString &= ","
                End If
                _HasField = True
                _FieldString &= "Level"
                _ValueString &= "@Level"
                Db._lstParameterName.Add("@Level")
                Db._lstParameterValue.Add(._Level)
            End If
            If ._ID_TBFaraiand <> Nothing Then
                If _HasField Then
                    _FieldString &= ","
                    _ValueString &= ","
                End If
                _HasField = True
                _FieldString &= "ID_TBFaraiand"
                _ValueString &= "@ID_TBFaraiand"
                Db._lstParameterName.Add("@ID_TBFaraiand")
                Db._lstParameterValue.Add(._ID_TBFaraiand)
            End If
            If ._ID_GroupUser <> Nothing Then
                If _HasField Then
                    _FieldString &= ","
                    _ValueString &= ","
                End If
                _HasField = True
                _FieldString &= "ID_GroupUser"
                _ValueString &= "@ID_GroupUser"
                Db._lstParameterName.Add("@ID_GroupUser")
                Db._lstParameterValue.Add(._ID_GroupUser)
            End If
        End With

        ' Columns and placeholders are built in the same order, so the n-th column matches the
        ' n-th @ value. For example, Level and ID_GroupUser give "Level,ID_GroupUser ) Values (
        ' @Level,@ID_GroupUser)".
        If _HasField Then Db._StrSql &= _FieldString & " ) Values ( " & _ValueString & ")"

        Return Db._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    Public Function _Update(ByVal _info As ClsTBFaraiandEgraData.InfoTable) As Boolean
        Dim Db As New ClsDataBase
        Db._StrSql = "Update TBFaraiandEgra Set "

        ' Unlike _Insert, the Set fragments go straight onto Db._StrSql, with a comma before every
        ' fragment after the first.
        Dim _HasField As Boolean = False

        With _info
            If ._ID_User <> Nothing Then
                _HasField = True
                Db._StrSql &= "ID_User=@ID_User"
                Db._lstParameterName.Add("@ID_User")
                Db._lstParameterValue.Add(._ID_User)
            End If
            If ._Level <> Nothing Then
                If _HasField Then Db._StrSql &= ","
                _HasField = True
                Db._StrSql &= "Level=@Level"
                Db._lstParameterName.Add("@Level")
                Db._lstParameterValue.Add(._Level)
            End If
            If ._ID_TBFaraiand <> Nothing Then
                If _HasField Then Db._StrSql &= ","
                _HasField = True
                Db._StrSql &= "ID_TBFaraiand=@ID_TBFaraiand"
                Db._lstParameterName.Add("@ID_TBFaraiand")
                Db._lstParameterValue.Add(._ID_TBFaraiand)
            End If
            If ._ID_GroupUser <> Nothing Then
                If _HasField Then Db._StrSql &= ","
                _HasField = True
                Db._StrSql &= "ID_GroupUser=@ID_GroupUser"
                Db._lstParameterName.Add("@ID_GroupUser")
                Db._lstParameterValue.Add(._ID_GroupUser)
            End If
        End With

        ' The key ID_TBFaraiandEgra is never in the Set list, and its parameter is added after all
        ' the Set parameters. If no field is set, this block is skipped and the function ends
        ' without a Return, which yields False, the Boolean default, and no statement is run.
        If _HasField Then
            Db._StrSql &= " Where ID_TBFaraiandEgra=@ID_TBFaraiandEgra"
            Db._lstParameterName.Add("@ID_TBFaraiandEgra")
            Db._lstParameterValue.Add(_info._ID_TBFaraiandEgra)

            Return Db._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End If
    End Function
End Class
