Imports System.IO
Imports System.Windows.Forms

' What a licensed start leaves behind, set up for a test: fresh Local data files beside the
' program, a Local region, a user and this machine's name. Message boxes the program shows are
' answered (OK / first button) and their texts kept in Messages.
Public Module TestEnv

    Public ReadOnly Messages As New List(Of String)
    Private WithEvents _Closer As Timer

    Public ReadOnly Property ProgramDir As String
        Get
            Return Path.GetDirectoryName(GetType(ClsGlobal).Assembly.Location)
        End Get
    End Property

    ' Empty data files, as they ship, and the state a licensed start leaves.
    Public Sub Fresh(Optional buildTables As Boolean = True)
        SqlConnectionPools()
        For Each f In {"Misarele.kdb", "MisareleTemp.kdb", "Keys.kgk", "License.kgl"}
            File.WriteAllBytes(Path.Combine(ProgramDir, f), New Byte() {})
        Next
        ClsGlobal._MyComputerName = Environment.MachineName
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Ostan_EdarehKol
        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.None
        ClsDataBase._GetCurrent_DataBase()
        ClsGlobal._CurrentUser = 1
        Messages.Clear()
        StartAnswering()
        If buildTables Then Assert.True(FrmLog._UpdateDataBase(True), "the database update failed: " & String.Join(" | ", Messages))
    End Sub

    Private Sub SqlConnectionPools()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ' Answers every message box and question the program shows while a test runs.
    Public Sub StartAnswering()
        If _Closer Is Nothing Then
            _Closer = New Timer With {.Interval = 50}
        End If
        _Closer.Start()
    End Sub

    Private Sub _Closer_Tick(sender As Object, e As EventArgs) Handles _Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & f.Text)
                Dim b = f.Controls.OfType(Of Button).OrderBy(Function(x) x.TabIndex).FirstOrDefault()
                If b IsNot Nothing Then b.PerformClick() Else f.Close()
            End If
        Next
    End Sub

    ' Rows of a table of the Local database, read through the program's own ClsDataBase.
    Public Function Rows(sql As String, Optional db As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.Local) As DataTable
        Dim d As New ClsDataBase
        d._StrSql = sql
        Dim t As New DataTable
        d._ReadData(t, db, "", False)
        Return t
    End Function
End Module
