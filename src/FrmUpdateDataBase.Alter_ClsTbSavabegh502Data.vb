' Brings table Tb64 up to the column layout of ClsTbSavabegh502Data for the chosen database type.
' When a probe query on Tb64 fails, the table is created; when it succeeds, columns are altered or
' added one at a time. Every statement goes through one ClsDataBase object: _StrSql is set first,
' then _ExecuteDatabase or _ReadData runs it against the resolved database type and path. Network
' and Local_SqlExperss databases keep data columns as varbinary(max), and if the catalog shows any
' other type there, Temp_Tb64 is created and the work passes to _Modify_Table. Other database
' types keep typed numeric and nvarchar columns.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region " _Alter_ClsTbSavabegh502Data "

    ''' <summary>
    ''' Returns True when Tb64 was created, or when every column probe and alter succeeded. The
    ''' first failing statement ends the column loop, and its False is returned. _strPath is passed
    ''' unchanged to every database call. Passing FromTemp first drops Tb64 in the Local database at
    ''' _strPath, before the probe runs.
    ''' </summary>
    Public Function _Alter_ClsTbSavabegh502Data(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        ' Only the Columns collection of this instance is used. Its order sets the order in which
        ' Tb64 columns are probed and altered, and _AddColumns turns each name into the column
        ' name used in the SQL.
        Dim _ClsTbSavabegh502Data As New ClsTbSavabegh502Data
        Dim _ClsDataBase As New ClsDataBase
        Dim _Result As Boolean


        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.FromTemp Then
            _ClsDataBase._StrSql = "Drop Table Tb64"
            ' The probe below overwrites the outcome of the drop, so a failed drop, for example
            ' when there is no table to drop, does not stop the method.
            _Result = _ClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.Local, _strPath, False)
        End If
        ' From here on _Var_Type_DataBase holds the resolved type, so the IIf fallbacks in later
        ' calls pass it through unchanged.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' Probe: if selecting from Tb64 fails, _Result is False and the table is created; if it
        ' succeeds, the existing columns are checked and altered.
        _ClsDataBase._StrSql = "Select * From Tb64"
        _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' This tests the resolved type: a caller passing None gets the current database type,
        ' so a server database takes this branch.
        If (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network) Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            If Not (_Result) Then
                ' New server tables get every data column as nullable varbinary(max), the same
                ' type the alter loop below gives existing columns.
                _ClsDataBase._StrSql = " create Table Tb64 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col715 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                        _ClsDataBase._StrSql &= "Col715 bigint identity(1,1) primary key,"
                End Select

                _ClsDataBase._StrSql &= "Col716 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col712 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col719 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col711 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col717 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col718 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col714 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col720 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col721 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col1079 varbinary(max) null,"
                _ClsDataBase._StrSql &= "Col713 varbinary(max))"

                _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Only the catalog of database "misarele" plus the current _CurrentMantaghe is
                ' read. The key column is excluded, so only data columns are checked for type.
                _ClsDataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDataBase._StrSql &= " where TABLE_NAME ='Tb64'"
                _ClsDataBase._StrSql &= " and COLUMN_NAME <>'Col715'"


                ' _ReadData fills this table with one row per data column of Tb64, holding the
                ' column name and its SQL type.
                Dim _DataTabel_Columns As New DataTable("Tb64")
                _ClsDataBase._ReadData(_DataTabel_Columns, _Var_Type_DataBase, _strPath, False)

                Dim _View As New DataView
                _View.Table = _DataTabel_Columns
                ' Only rows whose type is not varbinary stay visible. For example, one nvarchar
                ' column left over gives a count of 1 and sends the method down the Temp_Tb64
                ' path.
                _View.RowFilter = "DATA_TYPE<>'varbinary'"

                If _View.Count <> 0 Then
                    ' Temp_Tb64 uses the typed layout that non-server databases use below, but
                    ' Col715 is a plain numeric(18,0) with no identity or primary key.
                    _ClsDataBase._StrSql = " create Table Temp_Tb64 ( "
                    _ClsDataBase._StrSql &= "Col715 numeric(18,0) ,"
                    _ClsDataBase._StrSql &= "Col716 nvarchar(100) null,"
                    _ClsDataBase._StrSql &= "Col712 nvarchar(100) null,"
                    _ClsDataBase._StrSql &= "Col719 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col711 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col717 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col718 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col714 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col720 nvarchar(100) null,"
                    _ClsDataBase._StrSql &= "Col721 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col1079 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col713 nvarchar(4000))"


                    Dim ListColumns As New List(Of String)

                    ' A fresh instance supplies the column list. Names for which _AddColumns
                    ' returns Nothing are left out, and the rest go to _Modify_Table in column
                    ' order.
                    For Each item As DataColumn In (New ClsTbSavabegh502Data).Columns
                        If Not IsNothing(ClsTbSavabegh502Data._AddColumns(item.ColumnName)) Then
                            ListColumns.Add(ClsTbSavabegh502Data._AddColumns(item.ColumnName))
                        End If
                    Next

                    ' If Temp_Tb64 cannot be created, the method stops with False and
                    ' _Modify_Table is not called.
                    If Not _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then
                        Return False
                    End If

                    ' The result of _Modify_Table becomes the method's result, and the per-column
                    ' loop below is skipped.
                    Return _Modify_Table("Tb64", "Col715", _View.Table, ListColumns, _Var_Type_DataBase, _strPath)
                End If

                ' Reached only when every data column is already varbinary. Each model column is
                ' probed with a Select, and the loop runs while _Result stays True, so the first
                ' failed statement ends it after the message box.
                Dim _counter As Integer = 0
                Dim _EmployeeTypeRetried As Boolean = False
                While _counter < _ClsTbSavabegh502Data.Columns.Count And _Result
                    _ClsDataBase._StrSql = "Select " & ClsTbSavabegh502Data._AddColumns(_ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName) & " From Tb64"
                    _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' A column that answered the probe is altered in place, and one that did not
                    ' is added. For an existing Code column, the statement is Alter Table Tb64
                    ' alter Column, then the name _AddColumns gives for Code, then varbinary(max).
                    _ClsDataBase._StrSql = " Alter Table Tb64" & IIf(_Result, " alter Column ", IIf((_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network) Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss), " Add ", " Add Column ")) & ClsTbSavabegh502Data._AddColumns(_ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName)

                    Select Case _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName

                        Case "ID_TbSavabegh502"

                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                                    _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select

                        Case Else
                            _ClsDataBase._StrSql &= " varbinary(max)"

                    End Select

                    ' The key column is never altered. Its statement runs only when its probe
                    ' failed, which adds it as an identity primary key; when it exists, nothing
                    ' runs and _Result stays True.
                    If _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName.ToLower <> "ID_TbSavabegh502".ToLower Then
                        _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ' If changing EmployeeType fails, Col1079 is set to '0' and the counter
                        ' steps back one, so the same column is tried once more. For example, the
                        ' counter goes 7 → 6 → 7. If the update also fails, _Result is False and
                        ' the loop ends.
                        If Not (_Result) And Not _EmployeeTypeRetried And _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName.ToLower = "EmployeeType".ToLower Then
                            ' The flag limits the Col1079 reset and retry to one pass, so a second
                            ' failure on EmployeeType ends the loop instead of repeating.
                            _EmployeeTypeRetried = True
                            ' Every row's Col1079 is set to '0' before the change to EmployeeType
                            ' is tried again.
                            _ClsDataBase._StrSql = " Update Tb64 set Col1079='0'"
                            _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            _counter -= 1
                        End If
                    Else
                        If Not _Result And _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName.ToLower = "ID_TbSavabegh502".ToLower Then
                            _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    End If


                    If Not (_Result) Then
                        ' One message is shown for the failing column. The counter still advances,
                        ' but the While test then sees _Result as False and exits.
                        MsgBox("خطا در به روزرسانی سوابق فرم 502", MsgBoxStyle.OkOnly)
                    End If
                    _counter += 1
                End While
            End If

        Else
            ' Non-server types: Tb64 is created with typed columns when the probe failed;
            ' otherwise each model column is brought to its typed definition.
            If Not (_Result) Then
                _ClsDataBase._StrSql = " create Table Tb64 ( "

                ' None has been resolved to the current database type above, so a case matches
                ' and the Col715 key column is written.
                Select Case _Var_Type_DataBase

                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col715 numeric(18,0) identity(1,1) primary key,"

                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                        _ClsDataBase._StrSql &= "Col715 bigint identity(1,1) primary key,"
                End Select

                _ClsDataBase._StrSql &= "Col716 nvarchar(100) null,"
                _ClsDataBase._StrSql &= "Col712 nvarchar(100) null,"
                _ClsDataBase._StrSql &= "Col719 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col711 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col717 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col718 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col714 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col720 nvarchar(100) null,"
                _ClsDataBase._StrSql &= "Col721 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col1079 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col713 nvarchar(4000))"
                _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim _counter As Integer = 0
                Dim _EmployeeTypeRetried As Boolean = False
                ' Same probe, alter-or-add and EmployeeType retry as the server loop, but each
                ' column gets its own type instead of varbinary(max).
                While _counter < _ClsTbSavabegh502Data.Columns.Count And _Result
                    _ClsDataBase._StrSql = "Select " & ClsTbSavabegh502Data._AddColumns(_ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName) & " From Tb64"
                    _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' Non-server types use Add Column for a missing column, while Network and
                    ' Local_SqlExperss use Add.
                    _ClsDataBase._StrSql = " Alter Table Tb64" & IIf(_Result, " alter Column ", IIf((_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network) Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss), " Add ", " Add Column ")) & ClsTbSavabegh502Data._AddColumns(_ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName)



                    ' Type per model column name: for example, DtStart becomes nvarchar(10), Sal
                    ' becomes numeric(18,0) and Sharh becomes nvarchar(4000). The key column's
                    ' definition depends on the database type, as in the create statement.
                    Select Case _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName

                        Case "DtEnd", "DtStart"
                            _ClsDataBase._StrSql &= " nvarchar(10) "
                        Case "Code"
                            _ClsDataBase._StrSql &= " nvarchar(100) "

                        Case "ID_Mantaghe", "ID_TbPrs", "Mah", "Roz", "Sal", "Code_Status", "EmployeeType"
                            _ClsDataBase._StrSql &= " numeric(18,0) "

                        Case "ID_TbSavabegh502"

                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                                    _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select

                        Case "Sharh"
                            _ClsDataBase._StrSql &= " nvarchar(4000) "

                    End Select


                    If _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName.ToLower <> "ID_TbSavabegh502".ToLower Then
                        _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        If Not (_Result) And Not _EmployeeTypeRetried And _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName.ToLower = "EmployeeType".ToLower Then
                            _EmployeeTypeRetried = True
                            _ClsDataBase._StrSql = " Update Tb64 set Col1079='0'"
                            _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                            _counter -= 1
                        End If
                    Else
                        If Not _Result And _ClsTbSavabegh502Data.Columns.Item(_counter).ColumnName.ToLower = "ID_TbSavabegh502".ToLower Then
                            _Result = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    End If

                    If Not (_Result) Then
                        MsgBox("خطا در به روزرسانی سوابق فرم 502", MsgBoxStyle.OkOnly)
                    End If

                    _counter += 1
                End While
            End If
        End If
        ' For an existing table, this is the outcome of the last statement run, True only if every
        ' column was handled. For a new table, it is the outcome of the create statement. The
        ' Temp_Tb64 path has already returned above.
        Return _Result
    End Function

#End Region

End Class
