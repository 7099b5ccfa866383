' Runs the SQL text and parameters held in the shared _StrSql, _lstParameterName and
' _lstParameterValue fields against either a local SQL Server Compact file or a SQL Server
' instance. The target is chosen per call by a _TypeDataBase value, which falls back to
' _Current_DataBase when None is passed. Each function builds its connection string through
' GetConnectionString, so callers must load the SQL text and the name/value lists, paired by
' index, before calling. On the Compact side, a corruption message triggers _RepairDataBaseLocal
' and another attempt. On the server side, _Restore layers several kill-then-restore batches, and
' _ExecuteDatabase reacts to two specific error texts by changing the user or creating the
' database.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports system.Threading
Imports System.ComponentModel
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Data.Common
Imports System.Collections.Generic

Partial Public Class ClsDataBase
    ''' <summary>
    ''' For Compact types this runs the pending _StrSql as a non-query. For Network and
    ''' Local_SqlExperss it restores the database named by _InitialCatalog from the backup file at
    ''' _Var_Path, trying several batches in turn until one succeeds. Returns True on success, and
    ''' also True when nothing runs, such as a failed file check or a type not listed in either
    ''' case.
    ''' </summary>
    Public Function _Restore(Optional ByVal _var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, _
                             Optional ByVal _Var_Path As String = "", _
                             Optional ByVal _Var_IntegratedSecurity As Boolean = False) As Boolean
        ' None is resolved to the class-wide current type first, so a call with no arguments
        ' targets whatever database the class is currently set to.
        If _var_TypeDataBase = _TypeDataBase.None Then _var_TypeDataBase = _Current_DataBase
        ' Starts True so that paths which run nothing report success; each failure below sets it
        ' to False explicitly.
        Dim Msg As Boolean = True
        Select Case _var_TypeDataBase
            Case _TypeDataBase.None _
          , _TypeDataBase.Local _
          , _TypeDataBase.Key _
          , _TypeDataBase.Setup _
          , _TypeDataBase.Transfer _
          , _TypeDataBase.FromTemp _
          , _TypeDataBase.Calrorio_Send _
          , _TypeDataBase.Calrorio_Receive _
          , _TypeDataBase.Parameter _
          , _TypeDataBase.License
                ' Only a file that passes _validatin_File is opened; otherwise the function
                ' returns the initial True.
                If _validatin_File(_var_TypeDataBase, _Var_Path) Then

                    ' Compact connections always pass False for integrated security, whatever the
                    ' caller asked for.
                    Dim SQLConnection As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, False))
                    Try
                        SQLConnection.Open()
                        If SQLConnection.State = ConnectionState.Open Then
                            Dim SQLCommand As New SqlCeCommand
                            SQLCommand.CommandTimeout = 0
                            SQLCommand.CommandText = _StrSql
                            SQLCommand.Connection = SQLConnection
                            ' Names and values are paired by index, so _lstParameterValue needs at
                            ' least as many entries as _lstParameterName, or the lookup throws and
                            ' is handled by the Catch below.
                            For i As Integer = 0 To _lstParameterName.Count - 1
                                SQLCommand.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                            Next
                            SQLCommand.ExecuteNonQuery()
                        End If

                    Catch ex As Exception
                        ' Corruption is recognised by a case-insensitive substring of the engine's
                        ' message text, so a message worded differently falls through to the
                        ' MsgBox branch instead.
                        If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                            ' The connection is closed before repair so the file is not held open
                            ' while _RepairDataBaseLocal works on it.
                            SQLConnection.Close()
                            If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) Then
                                ' After a successful repair, the pending command is handed to
                                ' _ExecuteData with integrated security off, and its Boolean
                                ' result becomes the return value.
                                Msg = _ExecuteData(_var_TypeDataBase, _Var_Path, False)
                            Else
                                Msg = False
                            End If
                        Else
                            MsgBox(ex.Message)
                            Msg = False
                        End If
                    End Try
                    ' Close runs after every outcome of the Try, including the repair path where
                    ' the connection was already closed.
                    SQLConnection.Close()
                End If
            ' In this server branch, _Var_Path is the backup file path given to the RESTORE
            ' statement, and it is also passed to GetConnectionString.
            Case _TypeDataBase.Network _
            , _TypeDataBase.Local_SqlExperss
                ' This first connection uses the caller's type and is opened only to prove the
                ' target server is reachable; it is closed and replaced before any restore runs.
                Dim cn_destination As New SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Dim cmd As New SqlCommand
                ' The three parameters are added once and reused by every batch below, because
                ' each attempt only replaces CommandText on the same command object.
                cmd.Parameters.AddWithValue("@DataBaseName", _InitialCatalog)
                cmd.Parameters.AddWithValue("@BackupPath", _Var_Path)
                cmd.Parameters.AddWithValue("@LoginName", _User)
                Try
                    cn_destination.Open()
                    If cn_destination.State = ConnectionState.Open Then
                        cn_destination.Close()

                        ' The restore itself goes through the Backup_Restore connection string,
                        ' with _Var_Path and the integrated security flag still passed along.
                        cn_destination = New SqlConnection(GetConnectionString(_TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                        cn_destination.Open()
                        If cn_destination.State = ConnectionState.Open Then
sql1:
                            Try
                                ' Plain first attempt. It switches to master, because SQL Server
                                ' will not restore a database that the connection is using.
                                ' REPLACE overwrites the existing database, FILE = 1 takes the
                                ' first backup set on the media, and STATS = 10 reports progress
                                ' every ten percent.
                                cmd.CommandText = " USE [master]; "
                                cmd.CommandText += " RESTORE DATABASE @DataBaseName FROM  DISK = @BackupPath WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10"
                                cmd.Connection = cn_destination
                                cmd.ExecuteNonQuery()
                                cn_destination.Close()

                                Msg = True
                            Catch ex As Exception
                                Msg = False
                            End Try
sql2:
                            ' Runs only if the plain restore failed, reusing the same connection.
                            If Msg = False Then

                                Try
                                    cmd.CommandText = " USE [master]; "
                                    cmd.CommandText += " DECLARE @kill varchar(8000) = '';  "
                                    ' The SELECT appends one 'kill N;' per matching session, so
                                    ' sessions 53 and 61 give 'kill 53;kill 61;', and EXEC runs
                                    ' that string before the restore in the same batch.
                                    cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), session_id) + ';'  "
                                    cmd.CommandText += " FROM sys.dm_exec_sessions "
                                    ' This attempt selects every session logged in as _User,
                                    ' whatever database that session is using.
                                    cmd.CommandText += " WHERE login_name = @LoginName"
                                    cmd.CommandText += " EXEC(@kill); "
                                    cmd.CommandText += " RESTORE DATABASE @DataBaseName FROM  DISK = @BackupPath WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10"
                                    cmd.Connection = cn_destination
                                    cmd.ExecuteNonQuery()
                                    cn_destination.Close()

                                    Msg = True
                                Catch ex As Exception
                                    Msg = False
                                End Try
                            End If
sql3:
                            ' Third attempt: finds connections by database rather than by login,
                            ' using master..sysprocesses rows whose dbid equals db_id of the
                            ' target name.
                            If Msg = False Then

                                Try
                                    cmd.CommandText = "USE master;"
                                    cmd.CommandText += " DECLARE @kill varchar(8000); SET @kill = '';  "
                                    cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), spid) + ';'  "
                                    cmd.CommandText += " FROM master..sysprocesses  "
                                    cmd.CommandText += " WHERE dbid = db_id(@DataBaseName)"
                                    cmd.CommandText += " EXEC(@kill); "
                                    cmd.CommandText += " USE [master]; "
                                    cmd.CommandText += " RESTORE DATABASE @DataBaseName FROM  DISK = @BackupPath WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10"
                                    cmd.Connection = cn_destination
                                    cmd.ExecuteNonQuery()
                                    cn_destination.Close()

                                    Msg = True
                                Catch ex As Exception
                                    Msg = False
                                End Try
                            End If
sql35:
                            ' Runs the same sysprocesses kill-and-restore batch once more if the
                            ' previous attempt also failed.
                            If Msg = False Then

                                Try
                                    cmd.CommandText = "USE master;"
                                    cmd.CommandText += " DECLARE @kill varchar(8000); SET @kill = '';  "
                                    cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), spid) + ';'  "
                                    cmd.CommandText += " FROM master..sysprocesses  "
                                    cmd.CommandText += " WHERE dbid = db_id(@DataBaseName)"
                                    cmd.CommandText += " EXEC(@kill); "
                                    cmd.CommandText += " USE [master]; "
                                    cmd.CommandText += " RESTORE DATABASE @DataBaseName FROM  DISK = @BackupPath WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10"
                                    cmd.Connection = cn_destination
                                    cmd.ExecuteNonQuery()
                                    cn_destination.Close()

                                    Msg = True
                                Catch ex As Exception
                                    Msg = False
                                End Try
                            End If
                        End If
                        ' If every attempt on the current connection failed, a fresh
                        ' Backup_Restore connection is opened and the plain restore is tried
                        ' again; a failure in Open here is caught and leaves Msg False.
                        If Msg = False Then
                            Try
                                cn_destination.Close()
                                cn_destination = New SqlConnection(GetConnectionString(_TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                                cn_destination.Open()
                                If cn_destination.State = ConnectionState.Open Then
sql4:
                                    cmd.CommandText = " USE [master]; "
                                    cmd.CommandText += " RESTORE DATABASE @DataBaseName FROM  DISK = @BackupPath WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10 "
                                    cmd.Connection = cn_destination
                                    cmd.ExecuteNonQuery()
                                    cn_destination.Close()

                                    Msg = True
                                End If
                            Catch ex As Exception
                                Msg = False
                            End Try
                        End If
                        ' Last round, on yet another fresh connection. An Open failure here is not
                        ' caught inside this block and goes to the outer Catch, which shows the
                        ' message.
                        If Msg = False Then
                            cn_destination.Close()
                            cn_destination = New SqlConnection(GetConnectionString(_TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                            cn_destination.Open()
                            If cn_destination.State = ConnectionState.Open Then
sqlall:
                                ' Repeats the login-based kill and restore on the new connection.
                                Try
                                    cmd.CommandText = " USE [master]; "
                                    cmd.CommandText += " DECLARE @kill varchar(8000) = '';  "
                                    cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), session_id) + ';'  "
                                    cmd.CommandText += " FROM sys.dm_exec_sessions "
                                    cmd.CommandText += " WHERE login_name = @LoginName"
                                    cmd.CommandText += " EXEC(@kill); "
                                    cmd.CommandText += " RESTORE DATABASE @DataBaseName FROM  DISK = @BackupPath WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10"
                                    cmd.Connection = cn_destination
                                    cmd.ExecuteNonQuery()
                                    cn_destination.Close()

                                    Msg = True
                                Catch ex As Exception
                                    Msg = False
                                End Try
sqlall2:
                                If Msg = False Then

                                    ' The kill batch runs on its own here; then the connection is
                                    ' dropped and reopened so the restore starts from a new
                                    ' session.
                                    Try
                                        cmd.CommandText = "USE master;"
                                        cmd.CommandText += " DECLARE @kill varchar(8000); SET @kill = '';  "
                                        cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), spid) + ';'  "
                                        cmd.CommandText += " FROM master..sysprocesses  "
                                        cmd.CommandText += " WHERE dbid = db_id(@DataBaseName)"
                                        cmd.CommandText += " EXEC(@kill); "
                                        cmd.Connection = cn_destination
                                        cmd.ExecuteNonQuery()
                                        cn_destination.Close()

                                        cn_destination = New SqlConnection(GetConnectionString(_TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                                        cn_destination.Open()
                                        If cn_destination.State = ConnectionState.Open Then
sql5:
                                            ' CommandText still holds the kill batch, so this +=
                                            ' makes the command kill the database's sessions again
                                            ' and then restore, all in one batch.
                                            cmd.CommandText += " RESTORE DATABASE @DataBaseName FROM  DISK = @BackupPath WITH  FILE = 1,  NOUNLOAD,  REPLACE,  STATS = 10 "
                                            cmd.Connection = cn_destination
                                            cmd.ExecuteNonQuery()
                                            cn_destination.Close()

                                            Msg = True
                                        End If
                                    Catch ex As Exception
                                        Msg = False
                                    End Try
                                End If
                            End If

                        End If
                    End If
                Catch ex As Exception
                    ' Errors from the reachability check or from the unprotected Open calls end up
                    ' here and are shown to the user.
                    MsgBox(ex.Message)
                    Msg = False
                End Try
                ' Calling Close on an already closed SqlConnection does not throw, so this final
                ' Close is fine even after the attempts above closed it themselves.
                cn_destination.Close()
        End Select

        Return Msg
    End Function
    ''' <summary>
    ''' Runs _StrSql with ExecuteScalar and returns the first column of the first row as a Long, or
    ''' -1 on failure. Setup and Transfer are not in the Compact list here, so for those types, as
    ''' for any unlisted type, nothing runs and -1 is returned.
    ''' </summary>
    Public Function _InsertData_Escaler(Optional ByVal _var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "", _
                                 Optional ByVal _Var_IntegratedSecurity As Boolean = False) As Long
        ' -1 is the failure marker, so a genuine scalar result of -1 cannot be told apart from an
        ' error.
        Dim _ReturnData As Long = -1
        If _var_TypeDataBase = _TypeDataBase.None Then _var_TypeDataBase = _Current_DataBase
        Select Case _var_TypeDataBase
            Case _TypeDataBase.None _
          , _TypeDataBase.Local _
          , _TypeDataBase.Key _
          , _TypeDataBase.FromTemp _
          , _TypeDataBase.Calrorio_Send _
          , _TypeDataBase.Calrorio_Receive _
          , _TypeDataBase.Parameter _
          , _TypeDataBase.License
                If _validatin_File(_var_TypeDataBase, _StrPath) Then

                    Dim SQLConnection1 As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _StrPath, False))
                    Try
                        SQLConnection1.Open()
                        If SQLConnection1.State = ConnectionState.Open Then
                            Dim cmd As New SqlCeCommand
                            cmd.CommandText = _StrSql
                            cmd.Connection = SQLConnection1
                            For i As Integer = 0 To _lstParameterName.Count - 1
                                cmd.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                            Next
                            ' CLng turns Nothing (no rows) into 0, while a DBNull first column
                            ' throws InvalidCastException, which is shown in a MsgBox and yields
                            ' -1.
                            _ReturnData = CLng(cmd.ExecuteScalar)
                        End If
                    Catch ex As Exception
                        If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                            SQLConnection1.Close()
                            If _RepairDataBaseLocal(_var_TypeDataBase, _StrPath) Then
                                ' After a repair, the same call is repeated recursively with
                                ' integrated security off, and its value is returned unchanged.
                                _ReturnData = _InsertData_Escaler(_var_TypeDataBase, _StrPath, False)
                            Else
                                _ReturnData = -1
                            End If
                        Else
                            MsgBox(ex.Message)
                            _ReturnData = -1
                        End If
                    End Try
                    SQLConnection1.Close()
                End If
            Case _TypeDataBase.Network _
            , _TypeDataBase.Local_SqlExperss
                Dim cn As New SqlConnection(GetConnectionString(_var_TypeDataBase, _StrPath, _Var_IntegratedSecurity))
                ' Open sits outside the Try, so a connection failure here is not shown by MsgBox
                ' and reaches the caller as an exception.
                cn.Open()
                Try
                    If cn.State = ConnectionState.Open Then
                        Dim cmd As New SqlCommand
                        cmd.CommandText = _StrSql
                        cmd.Connection = cn
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            cmd.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                        Next
                        _ReturnData = CLng(cmd.ExecuteScalar)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    _ReturnData = -1
                End Try
                cn.Close()
        End Select
        Return _ReturnData
    End Function
    ''' <summary>
    ''' Fills objDataTable through a data adapter with the rows returned by _StrSql. Fill adds rows
    ''' to the table, merging by primary key when the table has one. Returns False on any error
    ''' without showing a message.
    ''' </summary>
    Public Function _Update_Database(ByVal objDataTable As Data.DataTable, Optional ByVal _var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _Var_Path As String = "", _
                                     Optional ByVal _Var_IntegratedSecurity As Boolean = False) As Boolean
        If _var_TypeDataBase = _TypeDataBase.None Then _var_TypeDataBase = _Current_DataBase
        Dim Msg As Boolean = True
        Select Case _var_TypeDataBase
            Case _TypeDataBase.None _
          , _TypeDataBase.Local _
          , _TypeDataBase.Key _
          , _TypeDataBase.Setup _
          , _TypeDataBase.Transfer _
          , _TypeDataBase.FromTemp _
          , _TypeDataBase.Calrorio_Send _
          , _TypeDataBase.Calrorio_Receive _
          , _TypeDataBase.Parameter _
          , _TypeDataBase.License
                If _validatin_File(_var_TypeDataBase, _Var_Path) Then

                    Dim SQLConnection As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, False))
                    Try
                        SQLConnection.Open()
                        If SQLConnection.State = ConnectionState.Open Then
                            Dim SQLCommand As New SqlCeCommand
                            SQLCommand.CommandText = _StrSql
                            SQLCommand.Connection = SQLConnection
                            For i As Integer = 0 To _lstParameterName.Count - 1
                                SQLCommand.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                            Next
                            Dim adp As New SqlCeDataAdapter(SQLCommand)
                            ' The adapter's default source table name "Table" is mapped to
                            ' objDataTable.TableName; the server branch below does not add this
                            ' mapping.
                            adp.TableMappings.Add("Table", objDataTable.TableName)
                            adp.Fill(objDataTable)
                        End If

                    Catch ex As Exception
                        If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                            SQLConnection.Close()
                            If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) Then
                                ' After a repair, the fill is retried recursively with integrated
                                ' security off, and that result decides the return value.
                                Msg = _Update_Database(objDataTable, _var_TypeDataBase, _Var_Path, False)
                            Else
                                Msg = False
                            End If
                        Else
                            ' Unlike _Restore, other errors are not shown here; they are reported
                            ' only through the False result.
                            Msg = False
                        End If
                    End Try
                    SQLConnection.Close()
                End If
            Case _TypeDataBase.Network _
               , _TypeDataBase.Local_SqlExperss
                Dim SQLConnection As New SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Try
                    SQLConnection.Open()
                    If SQLConnection.State = ConnectionState.Open Then
                        Dim SQLCommand As SqlCommand = New SqlCommand(_StrSql, SQLConnection)
                        SQLCommand.CommandType = CommandType.Text
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            SQLCommand.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                        Next
                        Dim adp As SqlDataAdapter = New SqlDataAdapter(SQLCommand)
                        adp.Fill(objDataTable)
                    End If
                Catch ex As Exception
                    Msg = False
                End Try
                SQLConnection.Close()
        End Select
        Return Msg
    End Function

    ''' <summary>
    ''' Runs _StrSql as a non-query on the chosen database and returns whether it succeeded. On the
    ''' server side, two exact error texts trigger recovery instead of a plain False: a permission
    ''' denial on Tb17, and a failed login to the misarele database.
    ''' </summary>
    Public Function _ExecuteDatabase(Optional ByVal _var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _Var_Path As String = "", _
                                           Optional ByVal _Var_IntegratedSecurity As Boolean = False) As Boolean
        If _var_TypeDataBase = _TypeDataBase.None Then _var_TypeDataBase = _Current_DataBase
        Dim Msg As Boolean = True
        Select Case _var_TypeDataBase
            ' Send and Receive appear here as Compact types, and no other function in this class
            ' accepts them.
            Case _TypeDataBase.None _
          , _TypeDataBase.Local _
          , _TypeDataBase.Key _
          , _TypeDataBase.Setup _
          , _TypeDataBase.Transfer _
          , _TypeDataBase.Send _
          , _TypeDataBase.Receive _
          , _TypeDataBase.FromTemp _
          , _TypeDataBase.Calrorio_Send _
          , _TypeDataBase.Calrorio_Receive _
          , _TypeDataBase.Parameter _
          , _TypeDataBase.License
                If _validatin_File(_var_TypeDataBase, _Var_Path) Then

                    Dim SQLConnection As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, False))
                    Try
                        SQLConnection.Open()
                        If SQLConnection.State = ConnectionState.Open Then
                            Dim SQLCommand As New SqlCeCommand
                            SQLCommand.CommandText = _StrSql
                            SQLCommand.Connection = SQLConnection
                            For i As Integer = 0 To _lstParameterName.Count - 1
                                SQLCommand.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                            Next
                            SQLCommand.ExecuteNonQuery()
                        End If

                    Catch ex As Exception
                        If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                            SQLConnection.Close()
                            If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) Then
                                ' Retried recursively after a repair, with integrated security
                                ' off.
                                Msg = _ExecuteDatabase(_var_TypeDataBase, _Var_Path, False)
                            Else
                                Msg = False
                            End If
                        Else
                            Msg = False
                        End If
                    End Try
                    SQLConnection.Close()
                End If
            ' Network_Demo is accepted by this function only; the other three functions skip it
            ' and return their default.
            Case _TypeDataBase.Network _
               , _TypeDataBase.Network_Demo _
               , _TypeDataBase.Local_SqlExperss

                Dim SQLConnection As New SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Try
                    SQLConnection.Open()
                    If SQLConnection.State = ConnectionState.Open Then
                        Dim SQLCommand As New SqlCommand
                        SQLCommand.CommandText = _StrSql
                        SQLCommand.Connection = SQLConnection
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            SQLCommand.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                        Next
                        SQLCommand.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Msg = False
                    ' The permission error is matched by exact equality, including the table
                    ' name Tb17 and the database name built from "misarele" &
                    ' _CurrentMantaghe. With _CurrentMantaghe = "3" it must name 'misarele3'
                    ' word for word, or _Modify_UserName is not reached.
                    If ex.Message = "The SELECT permission was denied on the object 'Tb17', database 'misarele" & _CurrentMantaghe & "', schema 'dbo'." Then
                        ' The result of the user change replaces Msg, so the original statement is
                        ' not rerun here, and True only reflects what _Modify_UserName returned.
                        Msg = _Modify_UserName(False)
                    Else
                        ' Matched as a substring, with Chr(34) supplying the double quotes around
                        ' the database name, for example "misarele3" when _CurrentMantaghe is "3".
                        If ex.Message.Contains("Cannot open database " & Chr(34).ToString & "misarele" & _CurrentMantaghe & Chr(34).ToString & " requested by the login. The login failed.") Then
                            ' _Create_DataBase is tried with True first and, only if that fails,
                            ' with False.
                            Msg = _Create_DataBase(True)
                            If Msg = False Then
                                Msg = _Create_DataBase(False)
                            End If
                            If Msg = True Then
                                ' The retry passes no arguments, so it runs against
                                ' _Current_DataBase with an empty path and integrated security
                                ' off, not necessarily the type and path of this call; it reuses
                                ' the shared _StrSql and parameter lists.
                                Msg = _ExecuteDatabase()
                            End If
                        End If
                    End If
                End Try
                ' Close also runs after the recursive retry above, which opened and closed its own
                ' connection.
                SQLConnection.Close()
        End Select
        Return Msg
    End Function

End Class
