''' <summary>
''' Describes table Tb67 two ways: as an in-memory DataTable whose columns use readable names, and
''' as SQL text over the physical columns Col733 to Col735. The constructor adds the untyped
''' columns. _AddColumns turns a readable name into its physical column. _GetSqlCommand writes a
''' select list that reads the physical columns back under the readable names.
''' </summary>
Public Class ClsTbColumnsReportData
    Inherits DataTable
    Public Const _TablesName As String = "Tb67"
    Public Const _CodeColumns As String = "CodeColumns"
    Public Const _Id_TbTablesReport As String = "Id_TbTablesReport"
    Public Const _Id_TbColumnsReport As String = "Id_TbColumnsReport"
    Public Const _Col_CodeColumns As String = "Col733"
    Public Const _Col_Id_TbColumnsReport As String = "Col734"
    Public Const _Col_Id_TbTablesReport As String = "Col735"
    Public Sub New()
        _BuildTable()
    End Sub
    Public Sub _BuildTable()
        '------------------------------------
        Me.TableName = _TablesName
        '------------------------------------
        Me.Columns.Add(_CodeColumns)
        Me.Columns.Add(_Id_TbColumnsReport)
        Me.Columns.Add(_Id_TbTablesReport)
        '------------------------------------
    End Sub
    ''' <summary>
    ''' Both sides are trimmed and lower-cased before matching, so " id_tbtablesreport " yields
    ''' Col735. Any unmatched name returns Nothing, and a Nothing argument fails at Trim before any
    ''' match.
    ''' </summary>
    Public Shared Function _AddColumns(_Var_Str As String) As String
        _Var_Str = _Var_Str.Trim

        Select Case _Var_Str.ToLower

            Case _CodeColumns.ToLower
                Return _Col_CodeColumns
            Case _Id_TbColumnsReport.ToLower
                Return _Col_Id_TbColumnsReport
            Case _Id_TbTablesReport.ToLower
                Return _Col_Id_TbTablesReport

        End Select

        Return Nothing

    End Function
    Public Class InfoTable
        Public _CodeColumns As Int64 = 0
        Public _Id_TbColumnsReport As Int64 = 0
        Public _Id_TbTablesReport As Int64 = 0
        Public _Update_CodeColumns As _Updated = _Updated._No
        '-----------------------------------------
    End Class
    Public Shared Function _GetSqlCommand() As String
        Dim _Var_Str As String = String.Empty

        ' The result is Tb67.Col733 as CodeColumns,Tb67.Col735 as Id_TbTablesReport,Tb67.Col734 as
        ' Id_TbColumnsReport. Only the last item lacks a comma, and each alias equals a column
        ' name that _BuildTable adds.
        _Var_Str += _TablesName & "." & _Col_CodeColumns & " as CodeColumns" & ","
        _Var_Str += _TablesName & "." & _Col_Id_TbTablesReport & " as Id_TbTablesReport" & ","
        _Var_Str += _TablesName & "." & _Col_Id_TbColumnsReport & " as Id_TbColumnsReport"


        Return _Var_Str
    End Function
End Class
