' Defines the same kind of table mapping as ClsTbXJOBHAMSData, this time for Tb97 with an Int64
' code and a string text column. BuildTable shapes the DataTable from the logical-name constants.
' Get_ColumnName maps those names to Col2050 to Col2052, and _GetStringName maps them to and from
' captions. GetSqlCommand assembles the matching column lists for inserts and selects, and
' InfoTable holds one row.
Imports System.Data.SqlClient
Public Class ClsTbXLawData
    Inherits System.Data.DataTable

    ''' <summary>
    ''' Physical table name, used as TableName and as the prefix in qualified select lists.
    ''' </summary>
    Public Const _TablesName As String = "Tb97"

    Public Const _ID_TbXLaw As String = "ID_TbXLaw"
    Public Const _Code_TbXLaw As String = "Code_TbXLaw"
    Public Const _Text_TbXLaw As String = "Text_TbXLaw"

    ''' <summary>
    ''' Physical columns that pair with the logical constants above, in the same order.
    ''' </summary>
    Public Const _Col_ID_TbXLaw As String = "Col2050"
    Public Const _Col_Code_TbXLaw As String = "Col2051"
    Public Const _Col_Text_TbXLaw As String = "Col2052"

    ''' <summary>
    ''' Builds the schema immediately, so callers never see an empty column set.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Must run only once per instance, because adding an existing column name again is rejected by
    ''' DataTable.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName

        Dim _Column As System.Data.DataColumn

        ' The key starts at 1 and steps by 1 for rows added without an explicit ID.
        _Column = New System.Data.DataColumn(_ID_TbXLaw, GetType(System.Int64))
        _Column.AutoIncrement = True
        _Column.AutoIncrementSeed = 1
        _Column.AutoIncrementStep = 1
        Columns.Add(_Column)
        ' Looks the ID column up by name, which works only because Columns.Add has already run.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXLaw)}
        _Column = New System.Data.DataColumn(_Code_TbXLaw, GetType(System.Int64))
        ' New rows get 0 for the code and an empty text unless values are given.
        _Column.DefaultValue = 0
        Columns.Add(_Column)
        _Column = New System.Data.DataColumn(_Text_TbXLaw, GetType(System.String))
        _Column.DefaultValue = ""
        Columns.Add(_Column)
    End Sub

    ''' <summary>
    ''' Returns 18 for ID and code, -1 for text, and 0 for an unrecognized name because _Return is
    ''' never assigned.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Dim _Return As Integer
        Select Case _ColumnName
            Case _ID_TbXLaw
                Return 18
            Case _Code_TbXLaw
                Return 18
            Case _Text_TbXLaw
                Return -1
        End Select
        Return _Return
    End Function

    ''' <summary>
    ''' Both directions go through one Select Case. Logical names are compared in lowercase after
    ''' normalization, captions are compared as normalized by ClsGlobal._FixFarsi_Hokm, and anything
    ''' unmatched gives String.Empty.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXLaw.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXLaw.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXLaw.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXLaw
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXLaw
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXLaw
            ' "Code_TbXLaw" with "_TbXLaw" removed and lowercased is "code", so short input such
            ' as "Code" resolves to Code_TbXLaw. "text" likewise resolves to Text_TbXLaw.
            Case _Code_TbXLaw.Replace("_TbXLaw", "").ToLower
                Return _Code_TbXLaw
            Case _Text_TbXLaw.Replace("_TbXLaw", "").ToLower
                Return _Text_TbXLaw
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Exact logical name to physical column, for example Text_TbXLaw to Col2052, and String.Empty
    ''' for anything else.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXLaw
                Return _Col_ID_TbXLaw
            Case _Code_TbXLaw
                Return _Col_Code_TbXLaw
            Case _Text_TbXLaw
                Return _Col_Text_TbXLaw
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' The result depends only on the enum value, and an unhandled value yields an empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Return As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert kinds share one list, "Col2051 , Col2052", which has no ID column.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _Return &= "" & _Col_Code_TbXLaw & " , "
                _Return &= "" & _Col_Text_TbXLaw & ""
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXLaw, _Code_TbXLaw, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXLaw, _Text_TbXLaw, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Return &= "" & _ID_TbXLaw & " , "
                _Return &= "" & _Code_TbXLaw & " , "
                _Return &= "" & _Text_TbXLaw & ""
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Return &= "" & _TablesName & "." & _ID_TbXLaw & " as " & _ID_TbXLaw & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXLaw, _Code_TbXLaw, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXLaw, _Text_TbXLaw, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Return &= "" & _TablesName & "." & _Col_ID_TbXLaw & " , "
                _Return &= "" & _TablesName & "." & _Col_Code_TbXLaw & " , "
                _Return &= "" & _TablesName & "." & _Col_Text_TbXLaw & ""
            ' This yields "Tb97.Col2050 as ID_TbXLaw , Tb97.Col2051 as Code_TbXLaw , Tb97.Col2052
            ' as Text_TbXLaw".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Return &= "" & _TablesName & "." & _Col_ID_TbXLaw & " as " & _ID_TbXLaw & " , "
                _Return &= "" & _TablesName & "." & _Col_Code_TbXLaw & " as " & _Code_TbXLaw & " , "
                _Return &= "" & _TablesName & "." & _Col_Text_TbXLaw & " as " & _Text_TbXLaw & ""
            ' The ID is aliased directly, and only the code and text columns pass through
            ' ClsGlobal._GetString_DecryptByPassPhrase.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Return &= "" & _TablesName & "." & _Col_ID_TbXLaw & " as " & _ID_TbXLaw & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXLaw, _Code_TbXLaw, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXLaw, _Text_TbXLaw, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
        End Select
        Return _Return
    End Function

    ''' <summary>
    ''' Row holder whose fields mirror the three logical columns.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXLaw As Int64
        Public _Code_TbXLaw As Int64
        Public _Text_TbXLaw As String

        Public Sub New()
            _ID_TbXLaw = 0
            ' The code is -1 here, while the DataTable column default is 0.
            _Code_TbXLaw = -1
            _Text_TbXLaw = String.Empty

        End Sub

    End Class

End Class
