' Maps the five-column table Tb98 in the same pattern as the other table classes. The columns are
' ID, code, text, index and need. BuildTable creates the logical columns on this DataTable, with
' the ID as an auto-increment primary key. The shared functions convert among logical names,
' physical names (Col2053 to Col2057) and captions. GetSqlCommand emits column lists in a fixed
' order that must line up with the values a caller supplies. InfoTable is the plain per-row
' counterpart.
Imports System.Data.SqlClient
Public Class ClsTbXMadrakData
    Inherits System.Data.DataTable

    ''' <summary>
    ''' Physical table name, used as TableName and to qualify the physical columns in select lists.
    ''' </summary>
    Public Const _TablesName As String = "Tb98"

    ''' <summary>
    ''' Logical names; BuildTable, GetMaxLength, _GetStringName, Get_ColumnName, GetSqlCommand and
    ''' InfoTable all depend on these five strings.
    ''' </summary>
    Public Const _ID_TbXMadrak As String = "ID_TbXMadrak"
    Public Const _Code_TbXMadrak As String = "Code_TbXMadrak"
    Public Const _Text_TbXMadrak As String = "Text_TbXMadrak"
    Public Const _Index_TbXMadrak As String = "Index_TbXMadrak"
    Public Const _Need_TbXMadrak As String = "Need_TbXMadrak"

    ''' <summary>
    ''' Physical names, one per logical name. Adding a column means updating both lists and every
    ''' Select Case below.
    ''' </summary>
    Public Const _Col_ID_TbXMadrak As String = "Col2053"
    Public Const _Col_Code_TbXMadrak As String = "Col2054"
    Public Const _Col_Text_TbXMadrak As String = "Col2055"
    Public Const _Col_Index_TbXMadrak As String = "Col2056"
    Public Const _Col_Need_TbXMadrak As String = "Col2057"

    ''' <summary>
    ''' Construction runs BuildTable, so the instance is ready to receive rows at once.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Adds the five columns in the order ID, code, text, index, need. It is not safe to call twice
    ''' on one instance because the column names would collide.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName

        Dim _Column As System.Data.DataColumn

        ' The first row added without an ID gets 1, the next gets 2, and so on.
        _Column = New System.Data.DataColumn(_ID_TbXMadrak, GetType(System.Int64))
        _Column.AutoIncrement = True
        _Column.AutoIncrementSeed = 1
        _Column.AutoIncrementStep = 1
        Columns.Add(_Column)
        ' The primary key refers to the ID column by name, so it must follow the Add above.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXMadrak)}
        _Column = New System.Data.DataColumn(_Code_TbXMadrak, GetType(System.Int64))
        _Column.DefaultValue = 0
        Columns.Add(_Column)
        _Column = New System.Data.DataColumn(_Text_TbXMadrak, GetType(System.String))
        _Column.DefaultValue = ""
        Columns.Add(_Column)
        ' The index column is a string with an empty default, like the text column.
        _Column = New System.Data.DataColumn(_Index_TbXMadrak, GetType(System.String))
        _Column.DefaultValue = ""
        Columns.Add(_Column)
        ' The need column is Int64 with a default of 0, like the code column.
        _Column = New System.Data.DataColumn(_Need_TbXMadrak, GetType(System.Int64))
        _Column.DefaultValue = 0
        Columns.Add(_Column)
    End Sub

    ''' <summary>
    ''' The Int64 columns (ID, code, need) give 18 and the string columns (text, index) give -1. A
    ''' name outside these five falls through to the unassigned _Return, which is 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Dim _Return As Integer
        Select Case _ColumnName
            Case _ID_TbXMadrak
                Return 18
            Case _Code_TbXMadrak
                Return 18
            Case _Text_TbXMadrak
                Return -1
            Case _Index_TbXMadrak
                Return -1
            Case _Need_TbXMadrak
                Return 18
        End Select
        Return _Return
    End Function

    ''' <summary>
    ''' Resolves a name in three ways. A logical name returns its caption, one of five captions
    ''' returns the logical name, and a suffix-free short name also returns the logical name. The
    ''' input is normalized by ClsGlobal._FixFarsi_Hokm and lowercased before matching, and the
    ''' first matching case wins.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXMadrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXMadrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXMadrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            ' The index and need columns have their own captions, so this table has five caption
            ' pairs against three in the smaller tables.
            Case _Index_TbXMadrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case _Need_TbXMadrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("نیاز")
            ' These cases run the reverse direction, from each normalized caption back to its
            ' logical column name.
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXMadrak
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXMadrak
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXMadrak
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXMadrak
            Case ClsGlobal._FixFarsi_Hokm("نیاز")
                Return _Need_TbXMadrak
            ' Stripping "_TbXMadrak" and lowercasing gives "code", "text", "index" and "need". For
            ' example, input normalizing to "need" returns Need_TbXMadrak. The ID has no short
            ' form.
            Case _Code_TbXMadrak.Replace("_TbXMadrak", "").ToLower
                Return _Code_TbXMadrak
            Case _Text_TbXMadrak.Replace("_TbXMadrak", "").ToLower
                Return _Text_TbXMadrak
            Case _Index_TbXMadrak.Replace("_TbXMadrak", "").ToLower
                Return _Index_TbXMadrak
            Case _Need_TbXMadrak.Replace("_TbXMadrak", "").ToLower
                Return _Need_TbXMadrak
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Logical to physical only, with exact matching. For example, Index_TbXMadrak gives Col2056,
    ''' and an unknown name gives String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXMadrak
                Return _Col_ID_TbXMadrak
            Case _Code_TbXMadrak
                Return _Col_Code_TbXMadrak
            Case _Text_TbXMadrak
                Return _Col_Text_TbXMadrak
            Case _Index_TbXMadrak
                Return _Col_Index_TbXMadrak
            Case _Need_TbXMadrak
                Return _Col_Need_TbXMadrak
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Every branch lists the columns in the same order as BuildTable. Callers that pair these
    ''' lists with values or result ordinals rely on that order. An unhandled enum value gives an
    ''' empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Return As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert kinds produce "Col2054 , Col2055 , Col2056 , Col2057"; the ID column is
            ' not in the list.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _Return &= "" & _Col_Code_TbXMadrak & " , "
                _Return &= "" & _Col_Text_TbXMadrak & " , "
                _Return &= "" & _Col_Index_TbXMadrak & " , "
                _Return &= "" & _Col_Need_TbXMadrak & ""
            ' Each physical column is passed to ClsGlobal._GetString_DecryptByPassPhrase together
            ' with its logical name, four times, again without the ID.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXMadrak, _Code_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXMadrak, _Text_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXMadrak, _Index_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Need_TbXMadrak, _Need_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
            ' Bare logical names in table order, with no table prefix and no physical names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Return &= "" & _ID_TbXMadrak & " , "
                _Return &= "" & _Code_TbXMadrak & " , "
                _Return &= "" & _Text_TbXMadrak & " , "
                _Return &= "" & _Index_TbXMadrak & " , "
                _Return &= "" & _Need_TbXMadrak & ""
            ' The ID is written as Tb98.ID_TbXMadrak aliased to itself, and the other four go
            ' through the decrypt helper with the table-qualified logical name.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Return &= "" & _TablesName & "." & _ID_TbXMadrak & " as " & _ID_TbXMadrak & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXMadrak, _Code_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXMadrak, _Text_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXMadrak, _Index_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Need_TbXMadrak, _Need_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
            ' Physical columns qualified by Tb98 with no aliases, so results carry the Col names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Return &= "" & _TablesName & "." & _Col_ID_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Code_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Text_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Index_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Need_TbXMadrak & ""
            ' This yields "Tb98.Col2053 as ID_TbXMadrak , … , Tb98.Col2057 as Need_TbXMadrak",
            ' which renames the physical columns to the logical names the DataTable uses.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Return &= "" & _TablesName & "." & _Col_ID_TbXMadrak & " as " & _ID_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Code_TbXMadrak & " as " & _Code_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Text_TbXMadrak & " as " & _Text_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Index_TbXMadrak & " as " & _Index_TbXMadrak & " , "
                _Return &= "" & _TablesName & "." & _Col_Need_TbXMadrak & " as " & _Need_TbXMadrak & ""
            ' Same aliasing for the ID as the caption variant, while code, text, index and need
            ' are wrapped by the decrypt helper around their Tb98.Col names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Return &= "" & _TablesName & "." & _Col_ID_TbXMadrak & " as " & _ID_TbXMadrak & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXMadrak, _Code_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXMadrak, _Text_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbXMadrak, _Index_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Need_TbXMadrak, _Need_TbXMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
        End Select
        Return _Return
    End Function

    ''' <summary>
    ''' Per-row fields matching the five logical columns; nothing here links the instance to a
    ''' DataRow.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXMadrak As Int64
        Public _Code_TbXMadrak As Int64
        Public _Text_TbXMadrak As String
        Public _Index_TbXMadrak As String
        Public _Need_TbXMadrak As Int64

        Public Sub New()
            _ID_TbXMadrak = 0
            ' Code and need start at -1 here, while their DataTable defaults are 0. The string
            ' fields start empty, matching the column defaults.
            _Code_TbXMadrak = -1
            _Text_TbXMadrak = String.Empty
            _Index_TbXMadrak = String.Empty
            _Need_TbXMadrak = -1

        End Sub

    End Class

End Class
