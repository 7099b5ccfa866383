' Backs up a database chosen by a type value, falling back to ClsGlobal._Current_DataBase when no
' type is given. For the local file types it validates the file, then runs the statement in
' _StrSql on a SQL Server Compact connection, binding the paired names and values from
' _lstParameterName and _lstParameterValue. If the engine reports a corrupted file, it repairs the
' file and re-runs through _ExecuteData. For Network and Local_SqlExperss it checks that the
' target server opens, then issues BACKUP DATABASE over a Backup_Restore connection, retrying in a
' fixed order that ends other sessions first. Errors become a False result, and a message box
' appears only for errors that no retry catches.
Imports System.Data.SqlServerCe

Partial Public Class ClsDataBase


    ''' <summary>
    ''' Returns True only when the chosen branch finishes without an error. The path doubles as the
    ''' Compact file location in the local branch and as the backup target file in the server
    ''' branch. Integrated security is passed on only for server connections.
    ''' </summary>
    Public Function _BackUp(Optional ByVal _var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "", Optional ByVal _Var_IntegratedSecurity As Boolean = False) As Boolean
        If _var_TypeDataBase = ClsGlobal._TypeDataBase.None Then
            _var_TypeDataBase = ClsGlobal._Current_DataBase
        End If
        Dim _ret As Boolean
        _ret = True
        Dim _Result As Boolean
        _Result = True

        ' None is listed among the Compact types, so if the current database is itself None the
        ' local branch still runs.
        Select Case _var_TypeDataBase
            Case ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.Key, ClsGlobal._TypeDataBase.License, ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Parameter, ClsGlobal._TypeDataBase.Setup, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.FromTemp, ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                ' When validation fails nothing runs and _Result becomes False.
                If _validatin_File(_var_TypeDataBase, _Var_Path) Then
                    ' The Compact connection is always built with integrated security False,
                    ' whatever the caller passed.
                    Dim _Cnn As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, False))
                    Try
                        _Cnn.Open()
                        If _Cnn.State = ConnectionState.Open Then
                            Dim _Cmd As New SqlCeCommand()
                            _Cmd.CommandTimeout = 0
                            _Cmd.CommandText = _StrSql
                            _Cmd.Connection = _Cnn
                            ' Names and values are paired by index, so the value list must hold at
                            ' least as many entries as the name list. Both lists are read as they
                            ' stand and are not cleared here.
                            For I As Integer = 0 To _lstParameterName.Count - 1
                                _Cmd.Parameters.AddWithValue(_lstParameterName(I), _lstParameterValue(I))
                            Next
                            _Cmd.ExecuteNonQuery()
                        End If
                    Catch ex As Exception
                        ' Both sides are lower-cased, so the corruption text is matched without
                        ' regard to case anywhere inside the engine's message.
                        If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                            ' Closing before the repair releases this connection's hold on the
                            ' file.
                            _Cnn.Close()
                            If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) = True Then
                                ' After a successful repair, the work is redone through
                                ' _ExecuteData for the same type and path, and its return value
                                ' becomes the result.
                                _Result = Me._ExecuteData(_var_TypeDataBase, _Var_Path, False)
                            Else
                                _Result = False
                            End If
                        Else
                            MsgBox(ex.Message)
                            _Result = False
                        End If
                    End Try
                    ' Runs on success and failure alike; closing a connection that is already
                    ' closed raises no error in ADO.NET.
                    _Cnn.Close()

                Else
                    _Result = False
                End If

            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                ' This first connection to the target database only proves it can be opened. The
                ' backup itself runs over a separate Backup_Restore connection.
                Dim _Cnn As New SqlClient.SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Try
                    _Cnn.Open()
                    If _Cnn.State = ConnectionState.Open Then
                        _Cnn.Close()
                        _Cnn = New SqlClient.SqlConnection(GetConnectionString(ClsGlobal._TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                        _Cnn.Open()
                        If _Cnn.State = ConnectionState.Open Then
                            Dim _Cmd As New SqlClient.SqlCommand
                            ' If() turns a Nothing catalog, path or user into an empty string
                            ' before binding, so no parameter is bound to Nothing.
                            _Cmd.Parameters.AddWithValue("@Catalog", If(_InitialCatalog, ""))
                            _Cmd.Parameters.AddWithValue("@Path", If(_Var_Path, ""))
                            ' With _InitialCatalog "Shop" the name is "Shop-Full Database Backup".
                            ' A Nothing catalog yields "-Full Database Backup", because & treats
                            ' Nothing as empty.
                            _Cmd.Parameters.AddWithValue("@BackupName", _InitialCatalog & "-Full Database Backup")
                            _Cmd.Parameters.AddWithValue("@User", If(_User, ""))
                            Try
                                _Cmd.CommandText = "USE master;"
                                ' Attempt 1: a plain backup from master. NOINIT appends to any
                                ' backup set already in the file instead of overwriting it, and
                                ' STATS = 10 reports progress every ten percent.
                                _Cmd.CommandText += " BACKUP DATABASE @Catalog TO  DISK = @Path WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                                _Cmd.Connection = _Cnn
                                _Cmd.ExecuteNonQuery()
                                _Cnn.Close()
                                _Result = True
                            Catch ex As Exception
                                _Result = False
                            End Try
                            If _Result = False Then
                                Try
                                    _Cmd.CommandText = "USE master;"
                                    ' Attempt 2 builds one batch that ends every session using the
                                    ' catalog, then backs up. For sessions 53 and 61, @kill
                                    ' becomes "kill 53;kill 61;". This connection is in master, so
                                    ' its own session does not match the database filter.
                                    _Cmd.CommandText += " DECLARE @kill varchar(8000); SET @kill = '';  "
                                    _Cmd.CommandText += " if  exists (SELECT dbid "
                                    _Cmd.CommandText += " FROM master..sysprocesses  "
                                    _Cmd.CommandText += " WHERE dbid = db_id(@Catalog))"
                                    _Cmd.CommandText += " begin "
                                    _Cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), spid) + ';'  "
                                    _Cmd.CommandText += " FROM master..sysprocesses  "
                                    _Cmd.CommandText += " WHERE dbid = db_id(@Catalog)"
                                    _Cmd.CommandText += " EXEC(@kill); "
                                    _Cmd.CommandText += " end "
                                    _Cmd.CommandText += " BACKUP DATABASE @Catalog TO  DISK = @Path WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                                    _Cmd.Connection = _Cnn
                                    _Cmd.ExecuteNonQuery()
                                    _Cnn.Close()
                                    _Result = True
                                Catch ex As Exception
                                    _Result = False
                                End Try
                            End If
                            ' Attempt 3 first runs only the session-ending script, then reconnects
                            ' before backing up.
                            If _Result = False Then
                                Try
                                    ''''''''''''''''''''''''''''''''' kill database
                                    _Cmd.CommandText = "USE master;"
                                    _Cmd.CommandText += " DECLARE @kill varchar(8000); SET @kill = '';  "
                                    _Cmd.CommandText += " if  exists (SELECT dbid "
                                    _Cmd.CommandText += " FROM master..sysprocesses  "
                                    _Cmd.CommandText += " WHERE dbid = db_id(@Catalog))"
                                    _Cmd.CommandText += " begin "
                                    _Cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), spid) + ';'  "
                                    _Cmd.CommandText += " FROM master..sysprocesses  "
                                    _Cmd.CommandText += " WHERE dbid = db_id(@Catalog)"
                                    _Cmd.CommandText += " EXEC(@kill); "
                                    _Cmd.CommandText += " end "
                                    '''''''''''''''''''''''''' Back UP 
                                    _Cmd.Connection = _Cnn
                                    _Cmd.ExecuteNonQuery()
                                    _Cnn.Close()
                                    _Cnn = New SqlClient.SqlConnection(GetConnectionString(ClsGlobal._TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                                    _Cnn.Open()
                                    If _Cnn.State = ConnectionState.Open Then
                                        ' CommandText is appended to rather than reset, so this
                                        ' execution runs the session-ending script again and then
                                        ' the backup in the same batch.
                                        _Cmd.CommandText += " BACKUP DATABASE @Catalog TO  DISK = @Path WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                                        _Cmd.Connection = _Cnn
                                        _Cmd.ExecuteNonQuery()
                                        _Cnn.Close()
                                        _Result = True
                                    End If
                                Catch ex As Exception
                                    _Result = False
                                End Try

                            End If

                            ' Attempts 4 to 7 share one freshly opened Backup_Restore connection.
                            ' If that open throws, the outer Catch handles it.
                            If _Result = False Then
                                _Cnn.Close()
                                _Cnn = New SqlClient.SqlConnection(GetConnectionString(ClsGlobal._TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                                _Cnn.Open()
                                If _Cnn.State = ConnectionState.Open Then
                                    Try
                                        _Cmd.CommandText = " USE [master]; "
                                        _Cmd.CommandText += " DECLARE @kill varchar(8000) = '';  "
                                        ' Attempt 4 selects sessions by login rather than by
                                        ' database: every session in sys.dm_exec_sessions whose
                                        ' login_name equals @User is ended before the backup.
                                        _Cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), session_id) + ';'  "
                                        _Cmd.CommandText += " FROM sys.dm_exec_sessions "
                                        _Cmd.CommandText += " WHERE login_name = @User"
                                        _Cmd.CommandText += " EXEC(@kill); "
                                        _Cmd.CommandText += " BACKUP DATABASE @Catalog TO  DISK = @Path WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                                        _Cmd.Connection = _Cnn
                                        _Cmd.ExecuteNonQuery()
                                        _Cnn.Close()
                                        _Result = True
                                    Catch ex As Exception
                                        _Result = False
                                    End Try

                                    ' Attempt 5 repeats the plain backup from attempt 1 on the
                                    ' connection opened for attempt 4.
                                    If _Result = False Then
                                        Try
                                            _Cmd.CommandText = "USE master;"
                                            _Cmd.CommandText += " BACKUP DATABASE @Catalog TO  DISK = @Path WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                                            _Cmd.Connection = _Cnn
                                            _Cmd.ExecuteNonQuery()
                                            _Cnn.Close()
                                            _Result = True
                                        Catch ex As Exception
                                            _Result = False
                                        End Try
                                    End If
                                    ' Attempt 6 repeats attempt 2: end the catalog's sessions,
                                    ' then back up in the same batch.
                                    If _Result = False Then
                                        Try
                                            _Cmd.CommandText = "USE master;"
                                            _Cmd.CommandText += " DECLARE @kill varchar(8000); SET @kill = '';  "
                                            _Cmd.CommandText += " if  exists (SELECT dbid "
                                            _Cmd.CommandText += " FROM master..sysprocesses  "
                                            _Cmd.CommandText += " WHERE dbid = db_id(@Catalog))"
                                            _Cmd.CommandText += " begin "
                                            _Cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), spid) + ';'  "
                                            _Cmd.CommandText += " FROM master..sysprocesses  "
                                            _Cmd.CommandText += " WHERE dbid = db_id(@Catalog)"
                                            _Cmd.CommandText += " EXEC(@kill); "
                                            _Cmd.CommandText += " end "
                                            _Cmd.CommandText += " BACKUP DATABASE @Catalog TO  DISK = @Path WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                                            _Cmd.Connection = _Cnn
                                            _Cmd.ExecuteNonQuery()
                                            _Cnn.Close()
                                            _Result = True
                                        Catch ex As Exception
                                            _Result = False
                                        End Try

                                    End If
                                    ' Attempt 7 mirrors attempt 3 but has no Try of its own, so
                                    ' any error here goes straight to the outer Catch, which shows
                                    ' a message and returns False.
                                    If _Result = False Then
                                        ''''''''''''''''''''''''''''''''' kill database
                                        _Cmd.CommandText = "USE master;"
                                        _Cmd.CommandText += " DECLARE @kill varchar(8000); SET @kill = '';  "
                                        _Cmd.CommandText += " if  exists (SELECT dbid "
                                        _Cmd.CommandText += " FROM master..sysprocesses  "
                                        _Cmd.CommandText += " WHERE dbid = db_id(@Catalog))"
                                        _Cmd.CommandText += " begin "
                                        _Cmd.CommandText += " SELECT @kill = @kill + 'kill ' + CONVERT(varchar(5), spid) + ';'  "
                                        _Cmd.CommandText += " FROM master..sysprocesses  "
                                        _Cmd.CommandText += " WHERE dbid = db_id(@Catalog)"
                                        _Cmd.CommandText += " EXEC(@kill); "
                                        _Cmd.CommandText += " end "
                                        '''''''''''''''''''''''''' Back UP 
                                        _Cmd.Connection = _Cnn
                                        _Cmd.ExecuteNonQuery()
                                        _Cnn.Close()
                                        _Cnn = New SqlClient.SqlConnection(GetConnectionString(ClsGlobal._TypeDataBase.Backup_Restore, _Var_Path, _Var_IntegratedSecurity))
                                        _Cnn.Open()
                                        If _Cnn.State = ConnectionState.Open Then
                                            ' As in attempt 3, the backup is appended to the
                                            ' session-ending text, so both run together on the new
                                            ' connection.
                                            _Cmd.CommandText += " BACKUP DATABASE @Catalog TO  DISK = @Path WITH NOFORMAT, NOINIT,  NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                                            _Cmd.Connection = _Cnn
                                            _Cmd.ExecuteNonQuery()
                                            _Cnn.Close()
                                            _Result = True
                                        End If
                                    End If

                                End If

                            End If

                        End If

                    End If

                Catch ex As Exception
                    ' Reached when the first open fails, when the Backup_Restore reconnect fails,
                    ' or when attempt 7 throws. The inner attempts swallow their own errors.
                    MsgBox(ex.Message)
                    _Result = False
                End Try
                _Cnn.Close()

            ' Types outside both lists skip all work.
            Case Else
                _Result = False
        End Select
        ' False when no Case matches the type, for example Backup_Restore.
        Return _Result
    End Function
End Class
