' Runs the SQL text held in _StrSql, with the parallel lists _lstParameterName and
' _lstParameterValue as its parameters, against either a SQL Server Compact file or a SQL Server
' instance. The target is chosen by a _TypeDataBase value, which falls back to _Current_DataBase
' when None is passed. _ReadData_DataSet fills a DataSet, _InsertData runs an insert and returns
' the new identity value, and _ExecuteData runs a non-query and reports success as a Boolean.
' Callers must set _StrSql and the parameter lists before each call. Every call opens and closes
' its own connection, and most errors are caught and shown with MsgBox instead of being thrown.
Imports Janus.Windows.GridEX
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports System.Data.SqlServerCe
Imports System.Security.Cryptography
Imports System.Font
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Runtime.CompilerServices
Imports System.Net.Mail
Imports System.ComponentModel
Partial Public Class ClsDataBase

    ''' <summary>
    ''' Returns objDataSet on every path. The compact-file branch fills objDataSet itself, but the
    ''' server branch fills only objDataTable, so there the returned set gains rows only if
    ''' objDataTable already belongs to it. Network_Read and Network_Demo are accepted here, unlike
    ''' in the other two methods.
    ''' </summary>
    Public Function _ReadData_DataSet(ByVal objDataSet As System.Data.DataSet, ByVal objDataTable As System.Data.DataTable, Optional ByVal _var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _Var_Path As String = "", Optional ByVal _Var_IntegratedSecurity As Boolean = False) As System.Data.DataSet
        ' None is replaced by the current database type. None is still listed in the compact-file
        ' Case, so a _Current_DataBase of None is treated as a compact file.
        If _var_TypeDataBase = _TypeDataBase.None Then
            _var_TypeDataBase = _Current_DataBase
        End If
        Select Case _var_TypeDataBase

            Case _TypeDataBase.None, _TypeDataBase.Local, _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Transfer, _TypeDataBase.FromTemp, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive, _TypeDataBase.Parameter, _TypeDataBase.License
                ' When the file check fails, Exit Select jumps straight to the Return, and
                ' objDataSet comes back unchanged with no message shown.
                If _validatin_File(_var_TypeDataBase, _Var_Path) = False Then
                    Exit Select
                End If
                ' Integrated security is always passed as False for compact files; the caller's
                ' flag is used only on the server branch.
                Dim _Connection As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, False))
                Try
                    _Connection.Open()
                    If _Connection.State = ConnectionState.Open Then
                        Dim _DataAdapter As SqlCeDataAdapter = Nothing
                        Dim CMD As SqlCeCommand = Nothing
                        CMD = New SqlCeCommand
                        CMD.CommandText = (Me._StrSql)
                        CMD.Connection = _Connection
                        ' Names and values are read by the same index, so _lstParameterValue needs
                        ' at least as many entries as _lstParameterName. Empty lists simply run
                        ' the SQL unparameterised.
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                        Next
                        _DataAdapter = New SqlCeDataAdapter(CMD)
                        ' Fill names its first result set "Table" by default. This mapping
                        ' redirects it, so with a TableName of "Customers" the rows land in
                        ' objDataSet.Tables("Customers"), which is created if absent.
                        _DataAdapter.TableMappings.Add("Table", objDataTable.TableName)
                        _DataAdapter.Fill(objDataSet)
                    End If
                Catch ex As Exception
                    ' Both sides are lowercased, so the check is case-insensitive. The connection
                    ' is closed before repair so the file is not held open while
                    ' _RepairDataBaseLocal works on it. If the repair fails, nothing is shown and
                    ' the unfilled set is returned.
                    If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                        _Connection.Close()
                        If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) Then
                            ' The retry passes the same type and path. The integrated-security
                            ' flag is left at its default, which does not matter on this
                            ' compact-file branch.
                            Return Me._ReadData_DataSet(objDataSet, objDataTable, _var_TypeDataBase, _Var_Path)
                        End If
                    Else
                        MsgBox(ex.Message)
                    End If
                End Try
                _Connection.Close()
            ' The SQL Server branch has no repair or retry path; any error is shown and the table
            ' is left as far as Fill got.
            Case _TypeDataBase.Network, _TypeDataBase.Network_Read, _TypeDataBase.Network_Demo, _TypeDataBase.Local_SqlExperss
                Dim _Connection As New SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Try
                    _Connection.Open()
                    If _Connection.State = ConnectionState.Open Then
                        Dim _DataAdapter As SqlDataAdapter = Nothing
                        Dim CMD As SqlCommand = Nothing
                        CMD = New SqlCommand(Me._StrSql, _Connection)
                        CMD.CommandType = CommandType.Text
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                        Next
                        _DataAdapter = New SqlDataAdapter(CMD)
                        ' No table mapping is needed here because rows go directly into
                        ' objDataTable.
                        _DataAdapter.Fill(objDataTable)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)

                End Try
                _Connection.Close()
        End Select
        Return objDataSet
    End Function
    ''' <summary>
    ''' Returns the identity generated by the insert, or -1 when the insert fails, the file check
    ''' fails, or the type matches no Case. Send is handled here but not by the other two methods.
    ''' </summary>
    Public Function _InsertData(Optional ByVal _var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _Var_Path As String = "", Optional ByVal _Var_IntegratedSecurity As Boolean = False) As Long
        Dim x As Long = -1
        If _var_TypeDataBase = _TypeDataBase.None Then
            _var_TypeDataBase = _Current_DataBase
        End If
        Select Case _var_TypeDataBase

            Case _TypeDataBase.None, _TypeDataBase.Local, _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Transfer, _TypeDataBase.Send, _TypeDataBase.FromTemp, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive, _TypeDataBase.Parameter, _TypeDataBase.License
                If _validatin_File(_var_TypeDataBase, _Var_Path) = False Then
                    Exit Select
                End If
                Dim _Connection As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, False))
                Try
                    _Connection.Open()
                    If _Connection.State = ConnectionState.Open Then
                        Dim CMD As SqlCeCommand = Nothing
                        CMD = New SqlCeCommand
                        CMD.CommandText = (Me._StrSql)
                        CMD.Connection = _Connection
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                        Next
                        ' SQL Server Compact runs one statement per command, so the insert and the
                        ' identity query are sent as two calls on the same open connection. The
                        ' scalar result of the insert is discarded.
                        CMD.ExecuteScalar()
                        CMD.CommandText = " Select  @@IDENTITY "
                        ' @@IDENTITY on the same connection gives the last identity generated
                        ' there. If the table has no identity column, the result is DBNull, CLng
                        ' throws, and the last Else branch shows the message and returns -1.
                        x = CLng(CMD.ExecuteScalar())
                    End If
                Catch ex As Exception
                    If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                        _Connection.Close()
                        If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) Then
                            x = Me._InsertData(_var_TypeDataBase, _Var_Path)
                        Else
                            x = -1
                        End If
                    ElseIf ex.Message.ToUpper.Contains("Access to the database file is not allowed. [ File name = License.kgl ]".ToUpper) Then
                        x = IIf(FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, True), 0, -1)
                        If x = -1 Then
                            MsgBox("نرم افزار امکان دسترسی به فایل مجوز نرم افزار را ندارد")
                            x = -1
                        Else
                            x = Me._InsertData(_var_TypeDataBase, _Var_Path)
                        End If
                    ElseIf ex.Message.ToUpper.Contains("Access to the database file is not allowed. [ File name = keys.kgk ]".ToUpper) Then
                        x = IIf(FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, True), 0, -1)
                        If x = -1 Then
                            MsgBox("نرم افزار امکان دسترسی به فایل مشخصات نرم افزار را ندارد")
                            x = -1
                        Else
                            x = Me._InsertData(_var_TypeDataBase, _Var_Path)
                        End If
                    ElseIf ex.Message.ToUpper.Contains("Access to the database file is not allowed. [ File name = Misarele.kdb ]".ToUpper) Then
                        x = IIf(FrmUpdateDataBase._Alter_ClsTbParameter(_var_TypeDataBase, _Var_Path, True), 0, -1)
                        If x = -1 Then
                            ' The same file name gets a different message depending on whether the
                            ' call targeted the Parameter database or another compact database.
                            If _var_TypeDataBase = _TypeDataBase.Parameter Then
                                MsgBox("نرم افزار امکان دسترسی به فایل تنظیمات نرم افزار را ندارد")
                            Else
                                MsgBox("نرم افزار امکان دسترسی به فایل بانک اطلاعات نرم افزار را ندارد")
                            End If
                        Else
                            x = Me._InsertData(_var_TypeDataBase, _Var_Path)
                        End If
                    Else
                        MsgBox(ex.Message)
                        x = -1

                    End If
                End Try
                _Connection.Close()
            ' Network_Read and Network_Demo are not listed here, so for them the method returns -1
            ' without touching a database.
            Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss

                Dim _Connection As New SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Try
                    _Connection.Open()
                    If _Connection.State = ConnectionState.Open Then
                        Dim CMD As SqlCommand = Nothing
                        CMD = New SqlCommand
                        CMD.CommandText = (Me._StrSql)
                        CMD.Connection = _Connection
                        ' Appending to the _StrSql field itself, not just to the command, changes
                        ' shared state. A second call without resetting _StrSql sends two identity
                        ' selects. With the select in the same batch, ExecuteScalar returns the
                        ' new identity as the first column of the first row.
                        Me._StrSql += " Select  @@IDENTITY "
                        CMD.CommandText = (Me._StrSql)
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            ' Explicit SQL types are used only when a type list exists and is
                            ' non-empty. That list is indexed by i, so it must then be as long as
                            ' the name list. The lowercase comparison lets "Int", "INT" and "int"
                            ' all map to BigInt.
                            If Not IsNothing(Me._lstParameterValueType) Then
                                If Me._lstParameterValueType.Count Then
                                    Select Case Me._lstParameterValueType(i).ToLower
                                        Case "string".ToLower
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.NVarChar)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "long".ToLower, "int".ToLower
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.BigInt)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "double".ToLower, "single".ToLower
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.Float)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "varbinary".ToLower
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.VarBinary)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        ' An unrecognised type name falls back to AddWithValue,
                                        ' which infers the SQL type from the value's own .NET
                                        ' type.
                                        Case Else
                                            CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                                    End Select
                                Else
                                    CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                                End If
                            Else
                                CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                            End If
                        Next
                        ' The Object result is converted to Long implicitly. A DBNull result makes
                        ' the conversion throw, which the catch turns into a message and -1.
                        x = CMD.ExecuteScalar()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    x = -1

                End Try
                _Connection.Close()
        End Select
        Return x
    End Function
    ''' <summary>
    ''' x starts True and is set False only in the catch blocks. So a rejected file, or a type
    ''' matching no Case, still returns True, and the result means only that no exception was
    ''' caught.
    ''' </summary>
    Public Function _ExecuteData(Optional ByVal _var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _Var_Path As String = "", Optional ByVal _Var_IntegratedSecurity As Boolean = False) As Boolean
        If _var_TypeDataBase = _TypeDataBase.None Then
            _var_TypeDataBase = _Current_DataBase
        End If
        Dim x As Boolean = True
        Select Case _var_TypeDataBase

            Case _TypeDataBase.None, _TypeDataBase.Local, _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Transfer, _TypeDataBase.FromTemp, _TypeDataBase.Calrorio_Send, _TypeDataBase.Calrorio_Receive, _TypeDataBase.Parameter, _TypeDataBase.License

                If _validatin_File(_var_TypeDataBase, _Var_Path) = False Then
                    Exit Select
                End If
                Dim _Connection As New SqlCeConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, False))
                Try
                    _Connection.Open()
                    If _Connection.State = ConnectionState.Open Then
                        Dim CMD As SqlCeCommand = Nothing
                        CMD = New SqlCeCommand
                        ' No parameter types are applied on this branch; all values go through
                        ' AddWithValue.
                        CMD.CommandTimeout = 0
                        CMD.CommandText = (Me._StrSql)
                        CMD.Connection = _Connection
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                        Next
                        CMD.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' As in the other methods, a corruption message closes the connection, repairs
                    ' the file, and retries once per successful repair, and the retry's result
                    ' becomes the return value.
                    If ex.Message.ToLower.Contains("The database file may be corrupted. Run the repair utility to check the database file".ToLower) Then
                        _Connection.Close()
                        If _RepairDataBaseLocal(_var_TypeDataBase, _Var_Path) Then
                            x = Me._ExecuteData(_var_TypeDataBase, _Var_Path)
                        Else
                            x = False
                        End If
                    Else
                        MsgBox(ex.Message)
                        x = False
                    End If
                End Try
                _Connection.Close()


            Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss

                Dim _Connection As New SqlConnection(GetConnectionString(_var_TypeDataBase, _Var_Path, _Var_IntegratedSecurity))
                Try
                    _Connection.Open()
                    If _Connection.State = ConnectionState.Open Then
                        Dim CMD As SqlCommand = Nothing
                        CMD = New SqlCommand
                        CMD.CommandText = (Me._StrSql)
                        CMD.Connection = _Connection
                        For i As Integer = 0 To _lstParameterName.Count - 1
                            ' The type mapping matches _InsertData except for "double" and
                            ' "single", which are sent as text.
                            If Not IsNothing(Me._lstParameterValueType) Then
                                If Me._lstParameterValueType.Count Then
                                    Select Case Me._lstParameterValueType(i).ToLower
                                        Case "string".ToLower
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.NVarChar)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "long".ToLower, "int".ToLower
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.BigInt)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case "double".ToLower, "single".ToLower
                                            ' The value is sent as NVarChar after every "/" is
                                            ' replaced with ".", so "12/5" reaches the server as
                                            ' "12.5". Replace is late-bound here, so this case
                                            ' expects the stored value to be a String.
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.NVarChar)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i).Replace("/", ".")

                                        Case "varbinary".ToLower
                                            CMD.Parameters.Add(_lstParameterName(i), SqlDbType.VarBinary)
                                            CMD.Parameters(_lstParameterName(i)).Value = _lstParameterValue(i)
                                        Case Else
                                            CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                                    End Select
                                Else
                                    CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                                End If
                            Else
                                CMD.Parameters.AddWithValue(_lstParameterName(i), _lstParameterValue(i))
                            End If
                        Next
                        ' The affected-row count is ignored, so a statement that changes zero rows
                        ' still returns True.
                        CMD.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    x = False

                End Try
                _Connection.Close()
        End Select
        Return x
    End Function

End Class
