' Describes one table as a DataTable whose column names double as SQL aliases. The constructor
' builds the columns, _GetSqlCommand yields the matching select list, and InfoTable carries one
' row's values as typed fields. Here each physical column name equals its alias, so the select
' list maps every name onto itself.
Imports System.Data
Public Class ClsTBFaraiandEgraData
    Inherits DataTable
    Public Const _TablesName As String = "TBFaraiandEgra"
    Public Const _ID_TBFaraiandEgra As String = "ID_TBFaraiandEgra"
    Public Const _Level As String = "Level"
    Public Const _ID_TBFaraiand As String = "ID_TBFaraiand"
    Public Const _ID_User As String = "ID_User"
    Public Const _ID_GroupUser As String = "ID_GroupUser"

    Public Const _Col_ID_TBFaraiandEgra = "ID_TBFaraiandEgra"

    Public Const _Col_Level = "Level"

    Public Const _Col_ID_TBFaraiand = "ID_TBFaraiand"

    Public Const _Col_ID_User = "ID_User"

    Public Const _Col_ID_GroupUser = "ID_GroupUser"

    ''' <summary>
    ''' Runs from the constructor, and a second call on the same instance throws
    ''' DuplicateNameException because Columns.Add rejects a name already present. Each column gets
    ''' the default String type.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_Level)
        Columns.Add(_ID_TBFaraiand)
        Columns.Add(_ID_TBFaraiandEgra)
        Columns.Add(_ID_User)
        Columns.Add(_ID_GroupUser)

    End Sub

    ''' <summary>
    ''' Returns only the column list, with no SELECT or FROM. It starts with "TBFaraiandEgra.Level
    ''' as Level," and the last item has no trailing comma.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty
        str += _TablesName & "." & _Col_Level & " as " & _Level & ","
        str += _TablesName & "." & _Col_ID_TBFaraiandEgra & " as " & _ID_TBFaraiandEgra & ","
        str += _TablesName & "." & _Col_ID_User & " as " & _ID_User & ","
        str += _TablesName & "." & _Col_ID_GroupUser & " as " & _ID_GroupUser & ","
        str += _TablesName & "." & _Col_ID_TBFaraiand & " as " & _ID_TBFaraiand
        Return str
    End Function

    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
    Public Class InfoTable
        Public _ID_TBFaraiandEgra As Long = 0

        Public _Level As Integer = 0

        Public _ID_TBFaraiand As Long = 0

        Public _ID_User As Long = 0

        Public _ID_GroupUser As Long = 0

    End Class
End Class
