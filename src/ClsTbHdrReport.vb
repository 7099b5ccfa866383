' Describes a report-header table whose stored columns Col724 to Col727 in table Tb65 are exposed
' under the readable names NameReport, SharhReport, CodeReport and Id_TbHdrReport. The DataTable
' holds rows under those readable names, _AddColumns turns a readable name into its stored column
' name, and _GetSqlCommand builds a select list that aliases stored columns back to readable ones.
' InfoTable carries one row's values together with a per-field flag for whether that field was
' updated.
Imports System.Data.SqlServerCe
#Region "Table TbHdrReport"
Public Class ClsTbHdrReport
    Inherits DataTable
    Public Const _TablesName = "Tb65"

    Public Const _NameReport As String = "NameReport"
    Public Const _SharhReport As String = "SharhReport"
    Public Const _CodeReport As String = "CodeReport"
    Public Const _Id_TbHdrReport As String = "Id_TbHdrReport"

    Public Const _Col_NameReport As String = "Col724"
    Public Const _Col_SharhReport As String = "Col725"
    Public Const _Col_CodeReport As String = "Col726"
    Public Const _Col_Id_TbHdrReport As String = "Col727"

    Public Sub New()
        _BuildTable()
    End Sub
#Region " Build Columns Table in dataTable Object TbHdrReport "
    ''' <summary>
    ''' Adds columns by readable name only, so each column gets the default String type; calling
    ''' this a second time throws, because the column names are already present.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        Me.Columns.Add(_NameReport)
        Me.Columns.Add(_SharhReport)
        Me.Columns.Add(_CodeReport)
        Me.Columns.Add(_Id_TbHdrReport)
    End Sub
#End Region

#Region "Add Prefix Col + ColumnsName     In Columns TbHdrReport"
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str
        Select Case _Var_Str
            Case _SharhReport
                Return _Col_SharhReport
            Case _NameReport
                Return _Col_NameReport
            Case _CodeReport
                Return _Col_CodeReport
            Case _Id_TbHdrReport
                Return _Col_Id_TbHdrReport
            Case Else
                ' Any name not listed returns Nothing, so callers must check before building SQL
                ' with the result.
                Return Nothing
        End Select
    End Function

#End Region

#Region " GetSqlCommand "
    ''' <summary>
    ''' Returns only the column list, with no SELECT or FROM, e.g. "Tb65.Col725 as
    ''' SharhReport,Tb65.Col724 as NameReport,…"
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _VarString As String = String.Empty
        _VarString += _TablesName & "." & _Col_SharhReport & " as " & _SharhReport & ","
        _VarString += _TablesName & "." & _Col_NameReport & " as " & _NameReport & ","
        _VarString += _TablesName & "." & _Col_Id_TbHdrReport & " as " & _Id_TbHdrReport & ","
        ' The last entry has no trailing comma, so this list can be joined to further SQL
        ' directly.
        _VarString += _TablesName & "." & _Col_CodeReport & " as " & _CodeReport
        Return _VarString
    End Function
#End Region

#Region "INFO Table "
    Public Class InfoTable
        Public _NameReport As String = String.Empty
        Public _SharhReport As String = String.Empty
        ''' <summary>
        ''' Nothing on an Int64 gives 0.
        ''' </summary>
        Public _CodeReport As Int64 = Nothing
        Public _Id_TbHdrReport As Int64

        'Update  
        Public _Update_NameReport As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SharhReport As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodeReport As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
#End Region

End Class
#End Region
