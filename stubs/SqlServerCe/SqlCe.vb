' Stand-in for Microsoft SQL Server Compact (not the vendor's code): the ADO.NET classes the program uses,
' handing the work on to SQLite through Mono.Data.Sqlite. One SQLite file per "Data Source"; Password is ignored.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Enum RepairOption
        DeleteCorruptedRows = 0
        RecoverCorruptedRows = 1
    End Enum

    Public Class SqlCeException
        Inherits DbException
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class SqlCeConnection
        Friend Db As SqliteConnection
        Friend ReadOnly File As String

        Public Sub New(ByVal connectionString As String)
            File = Dialect.FilePath(connectionString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            If Db Is Nothing Then Db = Dialect.OpenFile(File)
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub
    End Class

    Public Class SqlCeParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class SqlCeParameterCollection
        Inherits List(Of SqlCeParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
            Dim p As New SqlCeParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function

        Public Overloads Function Contains(ByVal parameterName As String) As Boolean
            Return Exists(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class SqlCeCommand
        Public Property CommandText As String
        Public Property Connection As SqlCeConnection
        Public Property CommandTimeout As Integer = 30
        Public ReadOnly Property Parameters As New SqlCeParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(c) c.ExecuteNonQuery())
        End Function

        Public Function ExecuteScalar() As Object
            Return Run(Function(c)
                           Using r = c.ExecuteReader()
                               If r.FieldCount = 0 OrElse Not r.Read() Then Return Nothing
                               Return Dialect.Value(r, 0, Dialect.ColumnType(r.GetDataTypeName(0), Nothing))
                           End Using
                       End Function)
        End Function

        ' Runs the translated text on the open connection; SQLite errors come back worded as the program expects.
        Friend Function Run(Of T)(ByVal work As Func(Of SqliteCommand, T)) As T
            If Connection Is Nothing OrElse Connection.Db Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is Closed.")
            Using c = Connection.Db.CreateCommand()
                For Each p In Parameters
                    Dim n = (If(p.ParameterName.StartsWith("@"), "", "@") & p.ParameterName).ToLowerInvariant()
                    If Not c.Parameters.Contains(n) Then c.Parameters.Add(New SqliteParameter(n, Dialect.Bind(p.Value)))
                Next
                Try
                    c.CommandText = Translator.Translate(CommandText, Connection.Db)
                    If Dialect.Tracing Then Console.Error.WriteLine("SqlCe> " & c.CommandText)
                    Return work(c)
                Catch ex As SqliteException
                    Throw Dialect.Wrap(ex, Connection.File)
                End Try
            End Using
        End Function
    End Class

    Public Class SqlCeDataAdapter
        Private ReadOnly _cmd As SqlCeCommand
        Public ReadOnly Property TableMappings As New DataTableMappingCollection

        Public Sub New(ByVal selectCommand As SqlCeCommand)
            _cmd = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim name = "Table"
            If TableMappings.Contains("Table") Then name = TableMappings("Table").DataSetTable
            If Not dataSet.Tables.Contains(name) Then dataSet.Tables.Add(name)
            Return Fill(dataSet.Tables(name))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return _cmd.Run(Function(c)
                                Using r = c.ExecuteReader()
                                    Return Dialect.Load(r, dataTable)
                                End Using
                            End Function)
        End Function
    End Class

    Public Class SqlCeEngine
        Implements IDisposable
        Private ReadOnly _file As String

        Public Sub New(ByVal connectionString As String)
            _file = Dialect.FilePath(connectionString)
        End Sub

        ' Holds no open file between calls: nothing to release.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ' True when SQLite's integrity check passes.
        Public Function Verify() As Boolean
            Dialect.MustExist(_file)
            Try
                Using db = Dialect.OpenFile(_file), c = db.CreateCommand()
                    c.CommandText = "PRAGMA integrity_check"
                    Return String.Equals(CStr(c.ExecuteScalar()), "ok", StringComparison.OrdinalIgnoreCase)
                End Using
            Catch
                Return False
            End Try
        End Function

        ' Rebuilds the file in place (VACUUM); a file SQLite cannot read at all throws.
        Public Sub Repair(ByVal connectionString As String, ByVal options As RepairOption)
            Dim f = If(String.IsNullOrEmpty(connectionString), _file, Dialect.FilePath(connectionString))
            Dialect.MustExist(f)
            Using db = Dialect.OpenFile(f), c = db.CreateCommand()
                c.CommandText = "REINDEX; VACUUM"
                Try
                    c.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw Dialect.Wrap(ex, f)
                End Try
            End Using
        End Sub
    End Class

End Namespace
