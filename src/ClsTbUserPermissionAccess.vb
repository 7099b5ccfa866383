Public Class ClsTbUserPermissionAccess
    ''' <summary>
    ''' Returns the Tb19 rows that match every supplied field of _info, joined with and. When
    ''' nothing is supplied the query has no Where clause and reads the whole table. _ReadData fills
    ''' the result into a new ClsTbUserPermissionData.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbUserPermissionData.InfoTable, Optional ByVal _lst As List(Of Integer) = Nothing) As ClsTbUserPermissionData
        Dim _DataBase As New ClsDataBase
        Dim _Where As String = String.Empty
        ' _AddAnd records whether a condition has been written yet, so " and " goes only between
        ' conditions and never before the first. Example in plain mode with _ID_TbUser=5 and
        ' _TypePermission=3: _Where becomes "Col102=@ID_TbUser and Col104=@TypePermission".
        Dim _AddAnd As Boolean = False

        With _info

            ' In the two SQL Server modes the columns are read through DecryptByPassPhrase. So the
            ' select list uses the _Select_Source_By_DecryptByPassPhrase form, and each condition
            ' comes from the decrypting helper with the _Select_Condition form.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                _DataBase._StrSql = " Select " & ClsTbUserPermissionData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb19"

                If ._ID_TbUser <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    ' The helper gets the column and the parameter name without its @, and the
                    ' matching @ID_TbUser parameter is added right after. Each name is added
                    ' together with its value, so the two lists stay the same length and in the
                    ' same order.
                    _Where = _Where & _GetString_DecryptByPassPhrase("Col102", "ID_TbUser", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._Software <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Col103", "Software", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                ' _TypePermission and _Lst_TypePermission can both be set. Col104 must then equal
                ' the single value and also be in the list.
                If ._TypePermission <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Col104", "TypePermission", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@TypePermission")
                    _DataBase._lstParameterValue.Add(._TypePermission)

                End If

                If ._Son <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Col105", "Son", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@Son")
                    _DataBase._lstParameterValue.Add(._Son)

                End If

                ' _Lst_TypePermission limits Col104 to a set of types. Nothing or an empty list
                ' adds no condition.
                If Not IsNothing(._Lst_TypePermission) Then
                    If ._Lst_TypePermission.Count <> 0 Then
                        If _AddAnd = True Then _Where = _Where & " and "
                        _AddAnd = True

                        ' The list values are written into the SQL text itself, not as parameters.
                        ' Col104 is decrypted and converted to nvarchar(max) before the in test.
                        ' Example: a list of 2, 5, 7 gives "in ( 2,5,7)".
                        _Where = _Where & "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col104)) in ( " & ._Lst_TypePermission(0)
                        ' The first item is written before the loop, so the loop starts at index 1
                        ' and puts a comma before each later item only.
                        For i As Integer = 1 To ._Lst_TypePermission.Count - 1
                            _Where = _Where & "," & ._Lst_TypePermission(i)
                        Next
                        _Where = _Where & ")"
                    End If
                End If


            Else
                ' Plain mode: the select list uses the _Select_Source_By_Caption form, and each
                ' condition compares a raw column directly to its parameter.
                _DataBase._StrSql = " Select " & ClsTbUserPermissionData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb19"

                If ._ID_TbUser <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Col102=@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._Software <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Col103=@Software"
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                If ._TypePermission <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Col104=@TypePermission"
                    _DataBase._lstParameterName.Add("@TypePermission")
                    _DataBase._lstParameterValue.Add(._TypePermission)

                End If

                If ._Son <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Col105=@Son"
                    _DataBase._lstParameterName.Add("@Son")
                    _DataBase._lstParameterValue.Add(._Son)

                End If

                If Not IsNothing(._Lst_TypePermission) Then
                    If ._Lst_TypePermission.Count <> 0 Then
                        If _AddAnd = True Then _Where = _Where & " and "
                        _AddAnd = True

                        ' This is the same in-list as in the encrypted branch, but it tests the
                        ' raw Col104 with no conversion.
                        _Where = _Where & "Col104 in ( " & ._Lst_TypePermission(0)
                        For i As Integer = 1 To ._Lst_TypePermission.Count - 1
                            _Where = _Where & "," & ._Lst_TypePermission(i)
                        Next
                        _Where = _Where & ")"
                    End If
                End If

            End If

            ' Col101 is compared directly in both modes. So this filter sits after the mode
            ' branches and is appended to whatever _Where already holds.
            If ._ID_TbUserPermission <> 0 Then

                If _AddAnd = True Then _Where = _Where & " and "
                _AddAnd = True

                _Where = _Where & "Col101=@ID_TbUserPermission"
                _DataBase._lstParameterName.Add("@ID_TbUserPermission")
                _DataBase._lstParameterValue.Add(._ID_TbUserPermission)

            End If

            ' The Where keyword is added only when at least one condition was written.
            If _AddAnd = True Then _DataBase._StrSql = _DataBase._StrSql & " Where " & _Where

        End With

        Return _DataBase._ReadData(New ClsTbUserPermissionData())

    End Function

    ''' <summary>
    ''' Reads permission rows joined to their Tb17 row and filtered by the supplied fields of _info;
    ''' the text fields are skipped when they equal String.Empty. When _selected is _All_permission
    ''' and at least one filter was given, the query is wrapped so that every permission type in the
    ''' domain list appears.
    ''' </summary>
    Public Function _Search_View(ByVal _info As ClsTbUserPermissionView.InfoTable) As ClsTbUserPermissionView

        Dim _DataBase As New ClsDataBase
        Dim _Where As String = String.Empty
        Dim _AddAnd As Boolean = False

        With _info

            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                _DataBase._StrSql = " Select " & ClsTbUserPermissionView._GetSqlCommand
                _DataBase._StrSql = _DataBase._StrSql & " From Tb19"
                _DataBase._StrSql = _DataBase._StrSql & " inner join "
                _DataBase._StrSql = _DataBase._StrSql & "Tb17"
                _DataBase._StrSql = _DataBase._StrSql & " on "
                ' In encrypted mode, Tb19.Col102 is decrypted and converted to nvarchar(max)
                ' before it is compared with Tb17.Col86, which is used as it is. The passphrase
                ' from ClsDataBase._Keys goes into the SQL text as a quoted literal.
                _DataBase._StrSql = _DataBase._StrSql & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb19.Col102"
                _DataBase._StrSql = _DataBase._StrSql & "))="
                _DataBase._StrSql = _DataBase._StrSql & "Tb17.Col86"

                If ._Software <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    ' Conditions use table-qualified column names because Tb19 and Tb17 are both
                    ' in the From clause.
                    _Where = _Where & _GetString_DecryptByPassPhrase("Tb19.Col103", "Software", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                If ._ID_TbUser <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Tb19.Col102", "ID_TbUser", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._ID_TbUserPermission <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb19.Col101=@ID_TbUserPermission"
                    _DataBase._lstParameterName.Add("@ID_TbUserPermission")
                    _DataBase._lstParameterValue.Add(._ID_TbUserPermission)

                End If

                If ._Family <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    ' Some parameter names differ from the field names: _Family is bound as
                    ' @Family_TbUser and _Type as @Type_TbUser. The helper's second argument is
                    ' that same name without its @.
                    _Where = _Where & _GetString_DecryptByPassPhrase("Tb17.Col90", "Family_TbUser", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@Family_TbUser")
                    _DataBase._lstParameterValue.Add(._Family)

                End If

                If ._Name_TbUser <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Tb17.Col89", "Name_TbUser", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@Name_TbUser")
                    _DataBase._lstParameterValue.Add(._Name_TbUser)

                End If

                If ._NameK <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Tb17.Col87", "NameK", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@NameK")
                    _DataBase._lstParameterValue.Add(._NameK)

                End If

                If ._Post <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Tb17.Col92", "Post", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@Post")
                    _DataBase._lstParameterValue.Add(._Post)

                End If

                If ._Type <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & _GetString_DecryptByPassPhrase("Tb17.Col93", "Type_TbUser", _TypeItem._Select_Condition)
                    _DataBase._lstParameterName.Add("@Type_TbUser")
                    _DataBase._lstParameterValue.Add(._Type)

                End If


            Else
                _DataBase._StrSql = " Select " & ClsTbUserPermissionView._GetSqlCommand
                _DataBase._StrSql = _DataBase._StrSql & " From Tb19"
                _DataBase._StrSql = _DataBase._StrSql & " inner join "
                _DataBase._StrSql = _DataBase._StrSql & "Tb17"
                _DataBase._StrSql = _DataBase._StrSql & " on "
                ' Plain mode joins on the raw columns, with no conversion on either side.
                _DataBase._StrSql = _DataBase._StrSql & "Tb19.Col102"
                _DataBase._StrSql = _DataBase._StrSql & " = "
                _DataBase._StrSql = _DataBase._StrSql & "Tb17.Col86"

                If ._Software <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb19.Col103=@Software"
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                If ._ID_TbUser <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb19.Col102=@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._ID_TbUserPermission <> 0 Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb19.Col101=@ID_TbUserPermission"
                    _DataBase._lstParameterName.Add("@ID_TbUserPermission")
                    _DataBase._lstParameterValue.Add(._ID_TbUserPermission)

                End If

                If ._Family <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb17.Col90=@Family_TbUser"
                    _DataBase._lstParameterName.Add("@Family_TbUser")
                    _DataBase._lstParameterValue.Add(._Family)

                End If

                If ._Name_TbUser <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb17.Col89=@Name_TbUser"
                    _DataBase._lstParameterName.Add("@Name_TbUser")
                    _DataBase._lstParameterValue.Add(._Name_TbUser)

                End If

                If ._NameK <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb17.Col87=@NameK"
                    _DataBase._lstParameterName.Add("@NameK")
                    _DataBase._lstParameterValue.Add(._NameK)

                End If

                If ._Post <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb17.Col92=@Post"
                    _DataBase._lstParameterName.Add("@Post")
                    _DataBase._lstParameterValue.Add(._Post)

                End If

                If ._Type <> String.Empty Then

                    If _AddAnd = True Then _Where = _Where & " and "
                    _AddAnd = True

                    _Where = _Where & "Tb17.Col93=@Type_TbUser"
                    _DataBase._lstParameterName.Add("@Type_TbUser")
                    _DataBase._lstParameterValue.Add(._Type)

                End If

            End If


            ' The _All_permission wrapping happens only inside this block. So when no filter is
            ' supplied, the plain joined query is used even if _All_permission is selected.
            If _AddAnd = True Then
                _DataBase._StrSql = _DataBase._StrSql & " Where " & _Where

                If _info._selected = ClsTbUserPermissionView.selected._All_permission Then

                    Dim _SelectCol As String
                    _SelectCol = String.Empty
                    ' _SelectCol lists every column name of a new ClsTbUserPermissionData except
                    ' TypePermission, and the trailing comma is then removed. TypePermission comes
                    ' from the Domain side instead, so it is filled even for types with no
                    ' matching row.
                    For Each _Column As DataColumn In New ClsTbUserPermissionData().Columns
                        If _Column.ColumnName <> "TypePermission" Then
                            _SelectCol = _SelectCol & _Column.ColumnName & ","
                        End If
                    Next
                    _SelectCol = _SelectCol.Remove(_SelectCol.Length - ",".Length, ",".Length)

                    Dim _UnionAll As String
                    _UnionAll = String.Empty

                    ' Each row of the _Permission_Bazneshastegi domain becomes one Select of a
                    ' literal id and name, and these are unioned into an inline table. Example
                    ' with rows (1,'A') and (2,'B'): " Select 1 as TypePermission,N'A' as
                    ' NameTypePermission union  Select 2 as TypePermission,N'B' as
                    ' NameTypePermission" once the last " union " is cut off.
                    Dim _Domain As New ClsDomain(_Enum._Permission_Bazneshastegi)
                    For Each _row As DataRow In _Domain.Rows
                        _UnionAll = _UnionAll & " Select " & _row("Id_Domain") & " as TypePermission"
                        ' Single quotes in Name_Domain are doubled so that each name stays a
                        ' single N'...' literal inside the SQL text.
                        _UnionAll = _UnionAll & ",N'" & Replace(CStr(_row("Name_Domain")), "'", "''") & "' as NameTypePermission union "
                    Next

                    _UnionAll = _UnionAll.Remove(_UnionAll.Length - " union ".Length, " union ".Length)

                    Dim _ColumnCol As String
                    _ColumnCol = String.Empty

                    _ColumnCol = ", coalesce(Col,0) as Col"
                    ' Domain is the left side of a left outer join, so each domain type yields a
                    ' row. Where the filtered query has no match, its columns are Null and
                    ' coalesce turns Col into 0. The whole filtered query is nested as a derived
                    ' table named Tb19 and matched on TypePermission, so its select list must
                    ' expose a TypePermission column.
                    _DataBase._StrSql = " select " & _SelectCol & _ColumnCol & ",Domain.TypePermission,Domain.NameTypePermission from  ( " & _UnionAll & " ) as Domain left outer join ( " & _DataBase._StrSql & " ) as "
                    _DataBase._StrSql = _DataBase._StrSql & "Tb19 on "
                    _DataBase._StrSql = _DataBase._StrSql & "Domain.TypePermission="
                    _DataBase._StrSql = _DataBase._StrSql & "Tb19.TypePermission"

                End If

            End If

        End With

        ' _ReadData fills a new ClsTbUserPermissionView with whichever query text was built,
        ' wrapped or not.
        Return _DataBase._ReadData(New ClsTbUserPermissionView())
    End Function

    ''' <summary>
    ''' Inserts one Tb19 row from the supplied fields and returns the value of _InsertData. Col101
    ''' is never written here. When no field is supplied, nothing is executed and -1 is returned.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbUserPermissionData.InfoTable) As Long
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb19 ( "
        Dim _StrInsertField As String = String.Empty
        Dim _StrInsertValue As String = String.Empty
        ' _AddDot works like _AddAnd in the searches: a comma goes before every field except the
        ' first. Field names and value texts grow in the same order, so the nth column gets the
        ' nth value.
        Dim _AddDot As Boolean = False
        With _info

            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then


                If ._Software <> 0 Then

                    _AddDot = True
                    ' Software is checked first, so it can assign the field text instead of
                    ' appending to it; this holds only while Software stays the first field
                    ' checked.
                    _StrInsertField = "Col103"
                    ' In encrypted mode, each value text comes from _GetString_EncryptByPassPhrase
                    ' with the _Insert_Value form instead of a bare parameter name.
                    _StrInsertValue = _StrInsertValue & _GetString_EncryptByPassPhrase("Software", "Software", _TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                If ._ID_TbUser <> 0 Then

                    If _AddDot = True Then
                        _StrInsertField = _StrInsertField & ","
                        _StrInsertValue = _StrInsertValue & ","
                    End If
                    _AddDot = True

                    _StrInsertField = _StrInsertField & "Col102"
                    _StrInsertValue = _StrInsertValue & _GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", _TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._TypePermission <> 0 Then

                    If _AddDot = True Then
                        _StrInsertField = _StrInsertField & ","
                        _StrInsertValue = _StrInsertValue & ","
                    End If
                    _AddDot = True

                    _StrInsertField = _StrInsertField & "Col104"
                    _StrInsertValue = _StrInsertValue & _GetString_EncryptByPassPhrase("TypePermission", "TypePermission", _TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@TypePermission")
                    _DataBase._lstParameterValue.Add(._TypePermission)

                End If

                If ._Son <> 0 Then

                    If _AddDot = True Then
                        _StrInsertField = _StrInsertField & ","
                        _StrInsertValue = _StrInsertValue & ","
                    End If
                    _AddDot = True

                    _StrInsertField = _StrInsertField & "Col105"
                    _StrInsertValue = _StrInsertValue & _GetString_EncryptByPassPhrase("Son", "Son", _TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Son")
                    _DataBase._lstParameterValue.Add(._Son)

                End If

            Else

                If ._Software <> 0 Then

                    _AddDot = True
                    _StrInsertField = "Col103"
                    _StrInsertValue = _StrInsertValue & "@Software"
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                If ._ID_TbUser <> 0 Then

                    If _AddDot = True Then
                        _StrInsertField = _StrInsertField & ","
                        _StrInsertValue = _StrInsertValue & ","
                    End If
                    _AddDot = True

                    _StrInsertField = _StrInsertField & "Col102"
                    _StrInsertValue = _StrInsertValue & "@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._TypePermission <> 0 Then

                    If _AddDot = True Then
                        _StrInsertField = _StrInsertField & ","
                        _StrInsertValue = _StrInsertValue & ","
                    End If
                    _AddDot = True

                    _StrInsertField = _StrInsertField & "Col104"
                    _StrInsertValue = _StrInsertValue & "@TypePermission"
                    _DataBase._lstParameterName.Add("@TypePermission")
                    _DataBase._lstParameterValue.Add(._TypePermission)

                End If

                If ._Son <> 0 Then

                    If _AddDot = True Then
                        _StrInsertField = _StrInsertField & ","
                        _StrInsertValue = _StrInsertValue & ","
                    End If
                    _AddDot = True

                    _StrInsertField = _StrInsertField & "Col105"
                    _StrInsertValue = _StrInsertValue & "@Son"
                    _DataBase._lstParameterName.Add("@Son")
                    _DataBase._lstParameterValue.Add(._Son)

                End If

            End If

            If _AddDot = True Then
                ' Example in plain mode with _Software=2 and _Son=4: "Insert Into Tb19 (
                ' Col103,Col105 ) Values ( @Software,@Son)".
                _DataBase._StrSql = _DataBase._StrSql & _StrInsertField & " ) Values ( " & _StrInsertValue & ")"
            End If


        End With
        ' -1 means that no field was set. In that case the partial "Insert Into Tb19 ( " text is
        ' never run.
        If Not _AddDot Then Return -1
        Return _DataBase._InsertData
    End Function

    ''' <summary>
    ''' Updates the supplied columns of the row whose Col101 equals _ID_TbUserPermission and returns
    ''' the result of _ExecuteData. When no field is supplied, the function reaches End Function
    ''' without a Return, so it gives False, the Boolean default, and never touches the database.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbUserPermissionData.InfoTable) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Update Tb19 Set "
        Dim _AddDot As Boolean = False
        With _info

            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then


                If ._Software <> 0 Then

                    _AddDot = True
                    ' Encrypted mode builds each assignment with the _Update_Value form of
                    ' _GetString_DecryptByPassPhrase. The comma rule is the same as in _Insert.
                    _DataBase._StrSql = _DataBase._StrSql & _GetString_DecryptByPassPhrase("Col103", "Software", _TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                If ._ID_TbUser <> 0 Then

                    If _AddDot = True Then
                        _DataBase._StrSql = _DataBase._StrSql & ","
                    End If
                    _AddDot = True

                    _DataBase._StrSql = _DataBase._StrSql & _GetString_DecryptByPassPhrase("Col102", "ID_TbUser", _TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._TypePermission <> 0 Then

                    If _AddDot = True Then
                        _DataBase._StrSql = _DataBase._StrSql & ","
                    End If
                    _AddDot = True

                    _DataBase._StrSql = _DataBase._StrSql & _GetString_DecryptByPassPhrase("Col104", "TypePermission", _TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@TypePermission")
                    _DataBase._lstParameterValue.Add(._TypePermission)

                End If

                If ._Son <> 0 Then

                    If _AddDot = True Then
                        _DataBase._StrSql = _DataBase._StrSql & ","
                    End If
                    _AddDot = True

                    _DataBase._StrSql = _DataBase._StrSql & _GetString_DecryptByPassPhrase("Col105", "Son", _TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Son")
                    _DataBase._lstParameterValue.Add(._Son)

                End If

            Else

                ' Plain mode writes column=@parameter for each field that is set, joined by
                ' commas.
                If ._Software <> 0 Then

                    _AddDot = True
                    _DataBase._StrSql = _DataBase._StrSql & "Col103=@Software"
                    _DataBase._lstParameterName.Add("@Software")
                    _DataBase._lstParameterValue.Add(._Software)

                End If

                If ._ID_TbUser <> 0 Then

                    If _AddDot = True Then
                        _DataBase._StrSql = _DataBase._StrSql & ","
                    End If
                    _AddDot = True

                    _DataBase._StrSql = _DataBase._StrSql & "Col102=@ID_TbUser"
                    _DataBase._lstParameterName.Add("@ID_TbUser")
                    _DataBase._lstParameterValue.Add(._ID_TbUser)

                End If

                If ._TypePermission <> 0 Then

                    If _AddDot = True Then
                        _DataBase._StrSql = _DataBase._StrSql & ","
                    End If
                    _AddDot = True

                    _DataBase._StrSql = _DataBase._StrSql & "Col104=@TypePermission"
                    _DataBase._lstParameterName.Add("@TypePermission")
                    _DataBase._lstParameterValue.Add(._TypePermission)

                End If

                If ._Son <> 0 Then

                    If _AddDot = True Then
                        _DataBase._StrSql = _DataBase._StrSql & ","
                    End If
                    _AddDot = True

                    _DataBase._StrSql = _DataBase._StrSql & "Col105=@Son"
                    _DataBase._lstParameterName.Add("@Son")
                    _DataBase._lstParameterValue.Add(._Son)

                End If

            End If

            ' The key filter comes after all the Set items. _ID_TbUserPermission is bound even
            ' when it is zero, and then only rows whose Col101 is 0 can match.
            If _AddDot = True Then
                _DataBase._StrSql = _DataBase._StrSql & " Where Col101=@ID_TbUserPermission"
                _DataBase._lstParameterName.Add("@ID_TbUserPermission")
                _DataBase._lstParameterValue.Add(._ID_TbUserPermission)
                Return _DataBase._ExecuteData()
            End If

        End With
    End Function

    Public Function _Delete_All(ByVal _Nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Delete From Tb19"

        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            _DataBase._StrSql = _DataBase._StrSql & " Where " & _GetString_DecryptByPassPhrase("Col102", "ID_TbUser", _TypeItem._Select_Condition)
        Else
            _DataBase._StrSql = _DataBase._StrSql & " Where Col102=@ID_TbUser"
        End If

        _DataBase._lstParameterName.Add("@ID_TbUser")
        _DataBase._lstParameterValue.Add(_Nserial)
        Return _DataBase._ExecuteData()
    End Function

    ''' <summary>
    ''' Removes the single row keyed by Col101. Col101 is compared directly in every mode, so this
    ''' method needs no mode check.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Delete From Tb19"
        _DataBase._StrSql = _DataBase._StrSql & " Where Col101=@ID_TbUserPermission"
        _DataBase._lstParameterName.Add("@ID_TbUserPermission")
        _DataBase._lstParameterValue.Add(_Nserial)
        Return _DataBase._ExecuteData()
    End Function

End Class
