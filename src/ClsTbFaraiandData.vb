' Maps table Tb3's numbered columns Col13 to Col15 to the names Name, Type and ID_TbFaraiand, both
' for building the DataTable and for the SQL select list, while InfoTable holds one row.
Imports System.Data
Public Class ClsTbFaraiandData
    Inherits DataTable
    Public Const _TablesName As String = "Tb3"
    Public Const _Name As String = "Name"
    Public Const _Type As String = "Type"
    Public Const _ID_TbFaraiand As String = "ID_TbFaraiand"
    Public Const _Col_Name = "Col13"

    Public Const _Col_Type = "Col14"

    Public Const _Col_ID_TbFaraiand = "Col15"

    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_Type)
        Columns.Add(_ID_TbFaraiand)
        Columns.Add(_Name)
    End Sub
    ''' <summary>
    ''' Translates a readable column name to its physical column, so "Type" gives "Col14". Any other
    ''' string falls through and returns Nothing, so callers must check the result before building
    ''' SQL with it.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String

        Select Case _str

            Case _Name
                Return _Col_Name

            Case _Type
                Return _Col_Type

            Case _ID_TbFaraiand
                Return _Col_ID_TbFaraiand

        End Select
        Return Nothing
    End Function
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty
        str += _TablesName & "." & _Col_Type & " as " & _Type & ","
        str += _TablesName & "." & _Col_ID_TbFaraiand & " as " & _ID_TbFaraiand & ","
        str += _TablesName & "." & _Col_Name & " as " & _Name
        Return str
    End Function
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
    Public Class InfoTable
        Public _Name As String = String.Empty
        Public _Type As Integer = 0
        Public _ID_TbFaraiand As Long = 0

    End Class
End Class
