' Reads query results into a DataTable from either a password-protected SQL Server Compact file or
' a SQL Server instance, choosing the provider and connection string from a database-type value.
' GetConnectionString turns that type, an optional file path and an integrated-security flag into
' a connection string, taking server names, catalogs and credentials from ClsGlobal and helpers
' such as _Set_DataSource. _ReadData runs the SQL in the shared _StrSql field, with parameters
' from the parallel lists _lstParameterName, _lstParameterValue and, for SQL Server,
' _lstParameterValueType, so callers must set these before each call. On failure it matches the
' exception message text against known cases, calls schema-update or repair routines, and then
' reads again into the same table.
Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Janus.Windows.GridEX
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.IO.Compression


Partial Public Class ClsDataBase
    ''' <summary>
    ''' Builds the connection string for one database type. File types produce a SQL Server Compact
    ''' "Data Source;Password" pair, and server types produce a SqlClient string with catalog,
    ''' credentials and timeout. _Var_IntegratedSecurity is read only by the server cases.
    ''' </summary>
    Private Function GetConnectionString(ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase, Optional ByVal _Var_Path As String = "", Optional ByVal _Var_IntegratedSecurity As Boolean = False) As String
        Dim strConn As String = String.Empty
        Select Case _Var_TypeDataBase
            ' The value -1 has no named member here, so it is matched by casting; it uses the
            ' given path and the same password literal as Transfer.
            Case CType(-1, ClsGlobal._TypeDataBase)
                strConn &= "Data Source=" & _Var_Path & ";"
                strConn += "Password=LOCAL_FILE_PASSWORD"
            Case ClsGlobal._TypeDataBase.Transfer
                strConn &= "Data Source=" & _Var_Path & ";"
                strConn += "Password=LOCAL_FILE_PASSWORD"
            Case ClsGlobal._TypeDataBase.Setup
                strConn &= "Data Source=" & _Var_Path & ";"
                strConn += "Password=SECURE_FILE_PASSWORD"
            Case ClsGlobal._TypeDataBase.Key
                ' An empty path falls back to a fixed file name in the application directory. A
                ' non-empty path is used as given, so callers can point at a copy of the file.
                strConn += "Data Source=" + IIf(_Var_Path = "", My.Application.Info.DirectoryPath + "\" + "Keys.kgk", _Var_Path) + ";"
                strConn += "Password=LOCAL_FILE_PASSWORD"
            Case ClsGlobal._TypeDataBase.License
                strConn += "Data Source=" + IIf(_Var_Path = "", My.Application.Info.DirectoryPath + "\" + "License.kgl", _Var_Path) + ";"
                strConn += "Password=SECURE_FILE_PASSWORD"
            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Parameter
                strConn += "Data Source=" + IIf(_Var_Path = "", My.Application.Info.DirectoryPath + "\" + "Misarele.kdb", _Var_Path) + ";"
                strConn += "Password=LOCAL_FILE_PASSWORD"
            Case ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                strConn &= "Data Source=" & _Var_Path & ";"
                strConn += "Password=SECURE_FILE_PASSWORD"
            ' This case ignores _Var_Path and always opens the temp file in the application
            ' directory; its password part also ends with a semicolon, unlike the other file
            ' cases.
            Case ClsGlobal._TypeDataBase.FromTemp
                strConn &= "Data Source=" & My.Application.Info.DirectoryPath + "\" + "MisareleTemp.kdb;"
                strConn += "Password=LOCAL_FILE_PASSWORD;"
            Case ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive
                strConn &= "Data Source=" & _Var_Path & ";"
                strConn += "Password=LOCAL_FILE_PASSWORD"
            Case ClsGlobal._TypeDataBase.Local_SqlExperss
                ' Server name and catalog are both looked up per current region through
                ' _Set_DataSource, so changing ClsGlobal._CurrentMantaghe changes which database
                ' is opened.
                strConn = "Data Source = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._DataSource) + ";"
                strConn += "Initial Catalog = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._InitialCatalog) + ";"
                If Not _Var_IntegratedSecurity Then
                    ' The login name is the prefix plus the region value, e.g. region 12 gives
                    ' "Misarel12".
                    strConn += "User ID = Misarel" & ClsGlobal._CurrentMantaghe & ";"
                    ' The SQL login password is produced by _CreatePasswordDataBase rather than
                    ' read from stored settings, unlike the Network case below.
                    strConn += "Password = " + _CreatePasswordDataBase() + ";"
                Else
                    strConn += "Integrated Security = True;"
                End If
                ' SqlClient reads Connect Timeout in seconds, so this case waits up to 500 seconds
                ' for a connection, Network up to 1000 and the read and demo cases 50.
                strConn += "Connect Timeout = 500;"
            Case ClsGlobal._TypeDataBase.Network
                ' Same shape as Local_SqlExperss, but the user and password also come from the
                ' per-region settings and a 4096-byte packet size is set.
                strConn = "Data Source = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._DataSource) + ";"
                strConn += "Initial Catalog = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._InitialCatalog) + ";"
                strConn += "  packet size =4096 ; "
                If Not _Var_IntegratedSecurity Then
                    strConn += "User ID = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._User) + ";"
                    strConn += "Password = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._Password) + ";"
                Else
                    strConn += "Integrated Security = True;"
                End If
                strConn += "Connect Timeout =1000;"
            Case ClsGlobal._TypeDataBase.Network_Read
                ' Server, catalog prefix and credentials come from the *_Read fields instead of
                ' the per-region settings.
                strConn = "Data Source = " + _DataSource_read + ";"
                ' The catalog is the _InitialCatalog_Read prefix plus a suffix: for the
                ' _Setad_MadaresGhir region the fixed number 1022, giving prefix P the catalog
                ' P1022; for other regions the value ClsGlobal._Validition returns for the current
                ' region.
                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir Then
                    strConn += "Initial Catalog = " & _InitialCatalog_Read & 1022 & ";"
                Else
                    strConn += "Initial Catalog = " & _InitialCatalog_Read & ClsGlobal._Validition(ClsGlobal._CurrentMantaghe) & ";"
                End If
                strConn += "  packet size =4096 ; "
                If Not _Var_IntegratedSecurity Then
                    strConn += "User ID = " + _User_Read + ";"
                    strConn += "Password = " + _Password_Read + ";"
                Else
                    strConn += "Integrated Security = True;"
                End If
                strConn += "Connect Timeout = 50;"
            Case ClsGlobal._TypeDataBase.Network_Demo
                strConn = "Data Source = " + _DataSource_read + ";"
                ' Same as Network_Read, except that for ordinary regions the region value itself
                ' is appended instead of the _Validition result.
                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir Then
                    strConn += "Initial Catalog = " & _InitialCatalog_Read & 1022 & ";"
                Else
                    strConn += "Initial Catalog = " & _InitialCatalog_Read & ClsGlobal._CurrentMantaghe & ";"
                End If
                strConn += "  packet size =4096 ; "
                If Not _Var_IntegratedSecurity Then
                    strConn += "User ID = " + _User_Read + ";"
                    strConn += "Password = " + _Password_Read + ";"
                Else
                    strConn += "Integrated Security = True;"
                End If
                strConn += "Connect Timeout = 50;"
            Case ClsGlobal._TypeDataBase.Backup_Restore
                strConn = "Data Source = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._DataSource) + ";"
                ' Connects to the Master catalog instead of the region database, so backup and
                ' restore commands can run while the region database is not in use.
                strConn += "Initial Catalog = " + "Master" + ";"
                strConn += "  packet size =4096 ; "
                If Not _Var_IntegratedSecurity Then
                    strConn += "User ID = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._User) + ";"
                    strConn += "Password = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._Password) + ";"
                Else
                    strConn += "Integrated Security = True;"
                End If
                strConn += "Connect Timeout = 500;"
        End Select
        ' A type with no case here, including None, leaves strConn empty.
        Return strConn
    End Function
    ''' <summary>
    ''' Fills objDataTable from _StrSql using the parameter lists and returns the same instance.
    ''' _lstParameterName must not be Nothing.
    ''' </summary>
    ''' <summary>
    ''' The same read as _ReadData, returned as the type of the table passed in.
    ''' </summary>
    Public Function _ReadData(Of T As DataTable)(ByVal objDataTable As T, Optional ByVal _var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "", Optional ByVal _Var_IntegratedSecurity As Boolean = False) As T
        ' The same instance is passed through and returned, so the cast back to T always fits;
        ' when the inner call returns Nothing the result is Nothing.
        Return CType(_ReadData(CType(objDataTable, DataTable), _var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity), T)
    End Function
    Public Function _ReadData(ByVal objDataTable As DataTable _
                              , Optional ByVal _var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                              , Optional ByVal _Var_Path As String = "" _
                              , Optional ByVal _Var_IntegratedSecurity As Boolean = False) As DataTable
        ' Refreshes the shared date separator and percent decimal separator from the UI culture on
        ' every read, falling back to the current culture when the UI culture gives Nothing.
        ClsGlobal._Dt_Seplator = IIf(IsNothing(DateTimeFormatInfo.GetInstance(My.Application.UICulture.DateTimeFormat).DateSeparator), DateTimeFormatInfo.CurrentInfo.DateSeparator, DateTimeFormatInfo.GetInstance(My.Application.UICulture.DateTimeFormat).DateSeparator)
        ClsGlobal._Double_Seplator = IIf(IsNothing(NumberFormatInfo.GetInstance(My.Application.UICulture.NumberFormat).PercentDecimalSeparator), NumberFormatInfo.CurrentInfo.PercentDecimalSeparator, NumberFormatInfo.GetInstance(My.Application.UICulture.NumberFormat).PercentDecimalSeparator)
        ' None means "use the database currently selected in ClsGlobal", so callers can omit the
        ' type.
        If _var_TypeDataBase = ClsGlobal._TypeDataBase.None Then _var_TypeDataBase = ClsGlobal._Current_DataBase
        Select Case _var_TypeDataBase
            Case ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.Local _
                    , ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.Transfer _
                    , ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.FromTemp, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive _
                    , ClsGlobal._TypeDataBase.Parameter, ClsGlobal._TypeDataBase.License
                ' When _validatin_File returns False nothing is read, and the table is returned
                ' unchanged at the end.
                If _validatin_File(_var_TypeDataBase, _Var_Path) Then
                    Dim cn As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path))
                    Dim cmd As SqlCeCommand
                    Dim da As SqlCeDataAdapter
                    Try
                        cn.Open()
                        If cn.State = ConnectionState.Open Then
                            cmd = New SqlCeCommand
                            cmd.CommandText = _StrSql
                            cmd.Connection = cn
                            Dim i As Integer
                            ' Names and values are paired by index, so _lstParameterValue needs at
                            ' least as many items as _lstParameterName. When a name is repeated,
                            ' the first value is kept and later ones are skipped.
                            For i = 0 To _lstParameterName.Count - 1
                                If Not cmd.Parameters.Contains(_lstParameterName(i)) Then
                                    cmd.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                                End If
                            Next
                            da = New SqlCeDataAdapter(cmd)
                            ' Maps the adapter's default source table name "Table" to the target
                            ' table's own name before filling.
                            da.TableMappings.Add("Table", objDataTable.TableName)
                            ' Fill adds rows to whatever objDataTable already holds; it does not
                            ' clear it first.
                            da.Fill(objDataTable)
                        End If
                    Catch ex As Exception
                        Dim _Var_Error As Boolean = True
                        ' Reads of table Tb20 from the Key, License or Parameter files get a
                        ' schema update first, and the read is retried on success. If the update
                        ' fails, a message names the file and the message-based handling below is
                        ' skipped.
                        If objDataTable.TableName.ToLower = "Tb20".ToLower And (_var_TypeDataBase = ClsGlobal._TypeDataBase.Key Or _var_TypeDataBase = ClsGlobal._TypeDataBase.License Or _var_TypeDataBase = ClsGlobal._TypeDataBase.Parameter) Then
                            If FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, True) Then
                                ' The return value of the retry is not used; its rows land in the
                                ' same objDataTable instance.
                                _ReadData(objDataTable, _var_TypeDataBase, _Var_Path)
                            Else
                                MsgBox("خطا در فایل " + IIf(_var_TypeDataBase = ClsGlobal._TypeDataBase.Key, "مشخصات رایانه" _
                                                            , IIf(_var_TypeDataBase = ClsGlobal._TypeDataBase.License, "مشخصات مجوز" _
                                                                  , IIf(_var_TypeDataBase = ClsGlobal._TypeDataBase.Parameter, "مشخصات نرم افزار", "عدم تطبیق فایل ها"))), MsgBoxStyle.Critical, "هشدار")
                                _Var_Error = False
                            End If
                        End If
                        ' The checks match provider message text, so their order matters: a
                        ' message mentioning TB17 is handled before any Tb20 test, and the exact
                        ' Tb20 or Col2211 texts are tried before the looser "contains Tb20" test.
                        If _Var_Error Then
                            If ex.Message.ToLower.Contains("TB17".ToLower) Then
                                FrmUpdateDataBase._Alter_ClsTbUserdata(_var_TypeDataBase, _Var_Path)
                            ElseIf ex.Message = "Invalid object name 'Tb20'." Or ex.Message.ToUpper.Contains("column name = Col2211".ToUpper) Or ex.Message.ToUpper.Contains("table does not exist. [ Tb20 ]".ToUpper) Then
                                Dim _Var_Result As Boolean = False
                                _Var_Result = FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, False)
                                If _Var_Result Then
                                    _ReadData(objDataTable, _var_TypeDataBase, _Var_Path)
                                Else
                                    _Var_Result = False
                                End If
                            ElseIf ex.Message.ToLower.Contains("Tb20".ToLower) Then
                                FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, False)
                            ElseIf ex.Message.ToLower.Contains("Tb22".ToLower) Then
                                ' For Tb22 errors the update form is shown for this database type;
                                ' only an OK result triggers another read, otherwise the user is
                                ' asked to try again.
                                Dim fr As New FrmUpdateDataBase
                                fr._Var_Type_DataBase = _var_TypeDataBase
                                If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    _ReadData(objDataTable, _var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity)
                                Else
                                    MsgBox("دوباره سعی بفرمایید", MsgBoxStyle.Critical, "")
                                End If
                            Else
                                ' On a corruption message the connection is closed before
                                ' _RepairDataBaseLocal runs on the file, and the repaired file is
                                ' then read again; if the repair fails, the table is returned as
                                ' it stands.
                                If ex.Message.ToLower.Contains(("The database file may be corrupted. Run the repair utility to check the database file").ToLower) Then
                                    cn.Close()
                                    If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) Then
                                        Return _ReadData(objDataTable, _var_TypeDataBase, _Var_Path)
                                    Else
                                        Return objDataTable
                                    End If
                                ElseIf ex.Message.ToUpper.Contains(("Access to the database file is not allowed. [ File name = License.kgl ]").ToUpper) Then
                                    ' When access to the license file is refused,
                                    ' _Alter_ClsTbParameter is called with True and the read is
                                    ' retried with the same arguments; otherwise a message says
                                    ' the license file cannot be reached.
                                    Dim _Var_Result As Boolean = False
                                    _Var_Result = FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, True)
                                    If _Var_Result Then
                                        Return _ReadData(objDataTable, _var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity)
                                    Else
                                        MsgBox("نرم افزار امکان دسترسی به فایل مجوز نرم افزار را ندارد")
                                    End If
                                ElseIf ex.Message.ToUpper.Contains(("Access to the database file is not allowed. [ File name = keys.kgk ]").ToUpper) Then
                                    ' Same handling as the license case, for the keys file.
                                    Dim _Var_Result As Boolean = False
                                    _Var_Result = FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, True)
                                    If _Var_Result Then
                                        Return _ReadData(objDataTable, _var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity)
                                    Else
                                        MsgBox("نرم افزار امکان دسترسی به فایل مشخصات نرم افزار را ندارد")
                                    End If
                                ElseIf ex.Message.ToUpper.Contains(("Access to the database file is not allowed. [ File name = Misarele.kdb ]").ToUpper) Then
                                    ' Same handling for the main data file; since Local and
                                    ' Parameter share that file, the failure message is chosen by
                                    ' database type.
                                    Dim _Var_Result As Boolean = False
                                    _Var_Result = FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, True)
                                    If _Var_Result Then
                                        Return _ReadData(objDataTable, _var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity)
                                    Else
                                        If _var_TypeDataBase = ClsGlobal._TypeDataBase.Parameter Then
                                            MsgBox("نرم افزار امکان دسترسی به فایل تنظیمات نرم افزار را ندارد")
                                        Else
                                            MsgBox("نرم افزار امکان دسترسی به فایل بانک اطلاعات نرم افزار را ندارد")
                                        End If
                                    End If
                                Else
                                    ' Any other error from a file database is shown to the user
                                    ' with its raw message text.
                                    MsgBox(ex.Message)
                                End If
                            End If
                        End If
                    End Try

                    ' Branches that return from the catch above do not reach this Close; the corruption
                    ' branch closes the connection before its repair.
                    cn.Close()
                End If
            ' Server databases go through SqlClient; connection details come from
            ' GetConnectionString with the integrated-security flag passed through.
            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Network_Read, ClsGlobal._TypeDataBase.Network_Demo, ClsGlobal._TypeDataBase.Local_SqlExperss
                Dim cn As SqlClient.SqlConnection
                cn = New SqlClient.SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Dim sqlcmd As SqlClient.SqlCommand
                Dim sqlda As SqlClient.SqlDataAdapter
                Try
                    cn.Open()
                    If cn.State = ConnectionState.Open Then
                        sqlcmd = New SqlClient.SqlCommand(_StrSql, cn)
                        sqlcmd.CommandType = CommandType.Text
                        Dim i As Integer
                        ' Unlike the file branch, repeated names are not skipped here, so each
                        ' name should appear once in _lstParameterName.
                        For i = 0 To _lstParameterName.Count - 1
                            ' When the type list is Nothing or empty, every value is bound by
                            ' AddWithValue, which types the string values as text.
                            If Not IsNothing(_lstParameterValueType) Then
                                If _lstParameterValueType.Count = 0 Then
                                    sqlcmd.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                                Else
                                    ' Type names are compared in lower case, so "String" and
                                    ' "string" match. "int" is bound as BigInt and "single" as
                                    ' Float; unknown names fall back to AddWithValue. A non-empty
                                    ' type list must have an entry for every parameter index.
                                    Select Case _lstParameterValueType(i).ToLower
                                        Case "string".ToLower
                                            sqlcmd.Parameters.Add(_lstParameterName(i), SqlDbType.NVarChar)
                                            sqlcmd.Parameters.Item(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "long".ToLower, "int".ToLower
                                            sqlcmd.Parameters.Add(_lstParameterName(i), SqlDbType.BigInt)
                                            sqlcmd.Parameters.Item(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "double".ToLower, "single".ToLower
                                            sqlcmd.Parameters.Add(_lstParameterName(i), SqlDbType.Float)
                                            sqlcmd.Parameters.Item(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "varbinary".ToLower
                                            sqlcmd.Parameters.Add(_lstParameterName(i), SqlDbType.VarBinary)
                                            sqlcmd.Parameters.Item(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case Else
                                            sqlcmd.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                                    End Select
                                End If
                            Else
                                sqlcmd.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                            End If
                        Next
                        sqlda = New SqlClient.SqlDataAdapter(sqlcmd)
                        ' No table mapping is added here; Fill writes the result set straight into
                        ' objDataTable.
                        sqlda.Fill(objDataTable)
                    End If
                Catch ex As Exception
                    ' Errors on the read-only personnel database show a connection message and
                    ' return Nothing, not the table, so callers of this type must expect Nothing.
                    If _var_TypeDataBase = ClsGlobal._TypeDataBase.Network_Read Then
                        MsgBox("عدم امكان برقراری ارتباط با پایگاه داده سیستم پرسنلی پژوهش ، لطفا تنظیمات نرم افزار یا شبكه را چك نمایید!", MsgBoxStyle.Information, "هشدار")
                        Return Nothing
                    Else
                        ' Only Network and Local_SqlExperss get message-specific recovery; errors
                        ' from Network_Demo fall through to the raw message at the end.
                        If (_var_TypeDataBase = ClsGlobal._TypeDataBase.Network) Or (_var_TypeDataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                            Dim _Var_Error As Boolean = False
                            If ex.Message.ToLower.Contains(("Timeout expired").ToLower) Then
                                MsgBox("زمان دریافت اطلاعات از بانک اطلاعاتی منقضی گردید", MsgBoxStyle.Critical, "خطا")
                            ElseIf ex.Message.Contains("Cannot open database """ + _InitialCatalog & ClsGlobal._CurrentMantaghe & """ requested by the login. The login failed") Then
                                ' When the login fails because the region database does not exist,
                                ' the same connection object is pointed at Master on _DataSource
                                ' with the region credentials so that the database can be created.
                                cn.ConnectionString = "Data Source =" + _DataSource + "; Initial Catalog = Master; packet size =4096 ; " _
                                    + " User ID = " + _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._User) & "; Password = " & _Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._Password) & "; Connect Timeout = 50;"
                                cn.Open()
                                Dim _Var_DbName As String = _InitialCatalog & ClsGlobal._CurrentMantaghe
                                ' The name is _InitialCatalog followed by the region value; any
                                ' "]" is doubled so the bracketed identifier stays valid, e.g.
                                ' "a]b" becomes [a]]b].
                                Dim cmd As New SqlClient.SqlCommand("Create Database [" + _Var_DbName.Replace("]", "]]") + "]", cn)
                                cmd.ExecuteNonQuery()
                                ' The same command is reused to confirm the new database by
                                ' querying sys.databases, with the name bound as a parameter.
                                cmd.CommandText = "SELECT name FROM sys.databases WHERE name = @DbName"
                                cmd.Parameters.AddWithValue("@DbName", _Var_DbName)
                                Dim da As New SqlClient.SqlDataAdapter(cmd)
                                Dim dt As New DataTable
                                da.Fill(dt)
                                ' Exactly one matching row means the create succeeded.
                                If dt.Rows.Count = 1 Then
                                    _Var_Error = True
                                Else
                                    _Var_Error = False
                                End If
                                cn.Close()
                            ElseIf ex.Message = "Invalid object name 'Tb17'." Or ex.Message = "Argument data type numeric is invalid for argument 2 of DecryptByPassPhrase function." Then
                                ' A missing Tb17 table, or a DecryptByPassPhrase argument error,
                                ' is handled by updating the user-data table through
                                ' _Alter_ClsTbUserdata with type None and an empty path.
                                _Var_Error = FrmUpdateDataBase._Alter_ClsTbUserdata(ClsGlobal._TypeDataBase.None, "")
                            ElseIf ex.Message = "Invalid object name 'Tb20'." Or ex.Message.ToUpper.Contains("Invalid column name 'Col2211'.".ToUpper) Then
                                Dim _Var_Result As Boolean = False
                                ' Same schema update as the file branch but with an empty path; on
                                ' success the read is run again into the same table.
                                _Var_Result = FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, "", False)
                                If _Var_Result = True Then
                                    _ReadData(objDataTable, _var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity)
                                Else
                                    _Var_Result = False
                                End If
                            ElseIf ex.Message = "Invalid column name 'Col1179'." Then
                                Dim _Var_Result As Boolean = False
                                ' A missing Col1179 column only triggers the parameter-table
                                ' update; no second read follows, so the table is returned without
                                ' the requested rows.
                                _Var_Result = FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, "", False)
                                _Var_Result = False
                            ElseIf ex.Message = "Invalid column name 'Col1046'." Then
                                Dim _Var_Result As Boolean = False
                                ' A missing Col1046 column triggers _Alter_ClsPrs, again with no
                                ' second read.
                                _Var_Result = FrmUpdateDataBase._Alter_ClsPrs(_var_TypeDataBase, "")
                                _Var_Result = False
                            ElseIf ex.Message = "The SELECT permission was denied on the object 'Tb17', database '" + "misarele" & ClsGlobal._CurrentMantaghe & "', schema 'dbo'." Or ex.Message.ToLower.Contains(("Login failed for user 'Misarel9999'").ToLower) Then
                                Dim _Var_Result As Boolean = False
                                ' A denied SELECT on Tb17 or a failed login for that fixed login
                                ' name leads to _Modify_UserName(False), after which the update
                                ' form is shown modally.
                                _Var_Result = _Modify_UserName(False)
                                Dim fr As New FrmUpdateDataBase
                                fr.ShowDialog()
                            Else
                                ' Other server errors from these two types show a generic "error
                                ' receiving data" message and return the table as it is.
                                MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "خطا")
                            End If
                        Else
                            ' Errors from Network_Demo are shown with their raw text.
                            MsgBox(ex.Message)
                        End If
                    End If
                End Try
                ' Reached after both success and handled errors, except the Network_Read branch,
                ' which has already returned.
                cn.Close()
        End Select
        ' Returns the instance that was passed in, whether or not the read added rows; callers
        ' cannot tell failure from an empty result by the return value alone.
        Return objDataTable
    End Function
   
End Class
