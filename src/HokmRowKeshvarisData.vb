''' <summary>
''' Describes the HokmRowKeshvaris table in three matching forms: a DataTable whose constructor
''' builds its eight columns, a shared GetSqlCommand that returns column names as a comma-separated
''' select list, and InfoTable, a typed holder for one row with change flags and a selection mode.
''' BuildTable reads the names from the constants. GetSqlCommand's first form spells them again as
''' literals, so a renamed column must be changed in both places.
''' </summary>
Public Class HokmRowKeshvarisData

#Region "Declare"
    Inherits DataTable
    Public Const _TablesName As String = "HokmRowKeshvaris"
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _CodePayID As String = "CodePayID"
    Public Const _PayDescription As String = "PayDescription"
    Public Const _FirstPayment As String = "FirstPayment"
    Public Const _SecondPayment As String = "SecondPayment"
    Public Const _Score As String = "Score"
    Public Const _HashCode As String = "HashCode"
#End Region

    ''' <summary>
    ''' Columns exist as soon as the table is created, so a new instance is ready for rows with no
    ''' further call.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' A second call on the same instance throws, because DataColumnCollection.Add rejects a name
    ''' already present. CodePayID is Int32 and the two payments are Int64; the other five columns
    ''' are added by name only and hold String values.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName
        Me.Columns.Add(_EmpID)
        Me.Columns.Add(_Serial)
        Me.Columns.Add(_CodePayID, GetType(Int32))
        Me.Columns.Add(_PayDescription)
        Me.Columns.Add(_FirstPayment, GetType(Int64))
        Me.Columns.Add(_SecondPayment, GetType(Int64))
        Me.Columns.Add(_Score)
        Me.Columns.Add(_HashCode)
    End Sub


    ''' <summary>
    ''' A value of 0 gives all eight names prefixed with the table, e.g.
    ''' "HokmRowKeshvaris.EmpID,...,HokmRowKeshvaris.HashCode". A value of 1 gives seven bare names
    ''' from the constants, with Serial not among them. Any other value matches no case and returns
    ''' an empty string. Neither list ends in a comma, so text appended after it must supply its own
    ''' separator.
    ''' </summary>
    Public Shared Function GetSqlCommand(Optional _Var_Select As Integer = 0) As String
        GetSqlCommand = String.Empty
        Select Case _Var_Select
            Case 0
                GetSqlCommand &= _TablesName & ".EmpID,"
                GetSqlCommand &= _TablesName & ".Serial,"
                GetSqlCommand &= _TablesName & ".CodePayID,"
                GetSqlCommand &= _TablesName & ".PayDescription,"
                GetSqlCommand &= _TablesName & ".FirstPayment,"
                GetSqlCommand &= _TablesName & ".SecondPayment,"
                GetSqlCommand &= _TablesName & ".Score,"
                GetSqlCommand &= _TablesName & ".HashCode"
            Case 1
                GetSqlCommand &= _EmpID & ","
                GetSqlCommand &= _CodePayID & ","
                GetSqlCommand &= _PayDescription & ","
                GetSqlCommand &= _FirstPayment & ","
                GetSqlCommand &= _SecondPayment & ","
                GetSqlCommand &= _Score & ","
                GetSqlCommand &= _HashCode
        End Select
    End Function

#Region "Infrastructure"

    ''' <summary>
    ''' Numeric fields default to 0 and text to empty. Only EmpID, Serial, CodePayID, Score and
    ''' HashCode carry an _Update_ flag, each starting as _No; PayDescription and the two payments
    ''' have none.
    ''' </summary>
    Public Class InfoTable

        ' Declare Variable
        Public _EmpID As Long = 0
        Public _Serial As Long = 0
        Public _CodePayID As Long = 0
        Public _PayDescription As String = String.Empty
        Public _FirstPayment As Long = 0
        Public _SecondPayment As Long = 0
        Public _Score As Double = 0
        Public _HashCode As Long = 0

        ' Declare Updated Variable
        Public _Update_EmpID As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodePayID As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_HashCode As ClsGlobal._Updated = ClsGlobal._Updated._No

        ' Declare Parameter Stored Procedure
        Public _selection As HokmRowKeshvarisData._Selection = misarel.HokmRowKeshvarisData._Selection._None

    End Class

#End Region

    ''' <summary>
    ''' _None is the value InfoTable._selection starts with; OldNew = 1 is the only other member.
    ''' </summary>
    Public Enum _Selection
        _None = 0
        OldNew = 1
    End Enum

End Class
