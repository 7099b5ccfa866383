''' <summary>
''' Defines the years table with three untyped columns and one fixed select list that reads Col375,
''' Col373 and Col374 from Tb36 under the header names.
''' </summary>
Public Class ClsTbYearsData
    Inherits DataTable
    Public Const _TablesName As String = "Tb36"

#Region "Header Columns"
    Public Const _Status As String = "Status"
    Public Const _Name As String = "Name"

#End Region
    Public Const _ID_TbYears As String = "ID_TbYears"

#Region "Source Columns"
    Public Const _Col_Status As String = "Col373"
    Public Const _Col_Name As String = "Col374"
#End Region
    Public Const _Col_ID_TbYears As String = "Col375"
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
    Public Sub _BuildTable()
        Me.TableName = _TablesName

        ' Columns added by name alone are String typed and no primary key is set, though InfoTable
        ' holds ID and Status as numbers.
        Columns.Add(_ID_TbYears)
        Columns.Add(_Status)
        Columns.Add(_Name)
    End Sub


    ''' <summary>
    ''' Items are joined with a bare comma, ID first.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _SQL As String = String.Empty

        _SQL += "Tb36.Col375 as ID_TbYears,"
        _SQL += "Tb36.Col373 as Status,"
        _SQL += "Tb36.Col374 as Name"


        Return _SQL
    End Function
    Public Class InfoTable
        Public _Status As Integer = 0
        Public _Name As String = String.Empty
        Public _ID_TbYears As Int64 = 0

    End Class

End Class
