''' <summary>
''' Describes table Tb8 as a two-column DataTable keyed by caption names, with physical columns
''' Col38 and Col37. _GetSqlCommand returns "Tb8.Col38 as Id_TbPermission,Tb8.Col37 as Name", whose
''' aliases match the constructor's columns.
''' </summary>
Public Class ClsTbPermissionData
    Inherits DataTable


    '1 columnus for End User
    Public Const _TablesName As String = "Tb8"
    Public Const _Name As String = "Name"
    Public Const _Id_TbPermission As String = "Id_TbPermission"

    '1 columnus for Del End User
    Public Const _Col_Name As String = "Col37"
    Public Const _Col_Id_TbPermission As String = "Col38"

    Public Sub New()
        _BuildTable()
    End Sub
    Public Sub _BuildTable()
        TableName = _TablesName
        ' Both columns are untyped, hence String, though InfoTable holds the ID as Int64.
        Columns.Add(_Id_TbPermission)
        Columns.Add(_Name)
    End Sub
    Public Shared Function _GetSqlCommand() As String
        Dim _Str As String = String.Empty
        _Str &= _TablesName & "." & _Col_Id_TbPermission & " as " & _Id_TbPermission & ","
        _Str &= _TablesName & "." & _Col_Name & " as " & _Name
        Return _Str
    End Function
    Public Class InfoTable
        Public _Name As String = String.Empty
        Public _Id_TbPermission As Int64 = 0
    End Class
End Class
