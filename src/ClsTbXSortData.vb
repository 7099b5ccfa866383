''' <summary>
''' Defines a three-column lookup table with ID, code and text, held in memory as a DataTable and
''' reached in SQL as table Tb109 with physical Col names. The constructor's BuildTable call creates
''' the columns. The static helpers translate logical names to physical names and Persian captions,
''' and build comma-separated insert and select column lists from the same constants. InfoTable
''' stores one row as plain fields.
''' </summary>
Public Class ClsTbXSortData
    Inherits DataTable
    ''' <summary>
    ''' Used as the DataTable name and as the qualifier in select lists, as in "Tb109.Col2100".
    ''' </summary>
    Public Const _TablesName As String = "Tb109"

    ''' <summary>
    ''' Logical names, used both as DataTable columns and as aliases in captioned selects; this
    ''' table has no index column.
    ''' </summary>
    Public Const _ID_TbXSort As String = "ID_TbXSort"
    Public Const _Code_TbXSort As String = "Code_TbXSort"
    Public Const _Text_TbXSort As String = "Text_TbXSort"

    ''' <summary>
    ''' Physical column names for SQL, reached from the logical names only through Get_ColumnName.
    ''' </summary>
    Public Const _Col_ID_TbXSort As String = "Col2100"
    Public Const _Col_Code_TbXSort As String = "Col2101"
    Public Const _Col_Text_TbXSort As String = "Col2102"

    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Only the constructor calls this; a repeated call on one instance throws on the duplicate
    ''' column names.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName
        ' IDs auto-increment 1, 2, 3 and so on. The key is set after the column has been added, as
        ' a primary key column must belong to this table.
        Dim Col As New DataColumn(_ID_TbXSort, GetType(Int64)) : With Col
            .AutoIncrement = True : .AutoIncrementSeed = 1 : .AutoIncrementStep = 1 : End With : Me.Columns.Add(Col) : Me.PrimaryKey = {Me.Columns(_ID_TbXSort)}

        ' Unset values become code 0 and empty text.
        Col = New DataColumn(_Code_TbXSort, GetType(Int64)) : With Col
            .DefaultValue = 0 : End With : Me.Columns.Add(Col)
        Col = New DataColumn(_Text_TbXSort, GetType(String)) : With Col
            .DefaultValue = "" : End With : Me.Columns.Add(Col)
    End Sub
    ''' <summary>
    ''' Returns 18 for ID and code and -1 for text; any other name returns 0, the Integer default.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _ID_TbXSort : Return 18
            Case _Code_TbXSort : Return 18
            Case _Text_TbXSort : Return -1

        End Select
    End Function
    ''' <summary>
    ''' Input is passed through _FixFarsi_Hokm and lowercased first. Example: "Text" becomes "text",
    ''' which equals "Text_TbXSort" with "_TbXSort" removed and lowercased, so "Text_TbXSort" is
    ''' returned. Captions map to logical names and back; "id" and unknown input give an empty
    ''' string.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            '----------------------------------------------------------------------
            Case _ID_TbXSort.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXSort.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXSort.ToLower : Return ClsGlobal._FixFarsi_Hokm("شرح")
            '----------------------------------------------------------------------
            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXSort
            Case ClsGlobal._FixFarsi_Hokm("کد") : Return _Code_TbXSort
            Case ClsGlobal._FixFarsi_Hokm("شرح") : Return _Text_TbXSort
            '----------------------------------------------------------------------
            Case _Code_TbXSort.Replace("_TbXSort", "").ToLower : Return _Code_TbXSort
            Case _Text_TbXSort.Replace("_TbXSort", "").ToLower : Return _Text_TbXSort
            '----------------------------------------------------------------------
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Matching is on the exact logical spelling, with no lowercasing; unknown names return an
    ''' empty string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            '----------------------------------------------------------------------
            Case _ID_TbXSort : Return _Col_ID_TbXSort
            Case _Code_TbXSort : Return _Col_Code_TbXSort
            Case _Text_TbXSort : Return _Col_Text_TbXSort
            '----------------------------------------------------------------------
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds column lists of two or three entries joined by " , "; an unhandled enum value returns
    ''' an empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Str_ As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert kinds give "Col2101 , Col2102", leaving ID out.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _Str_ &= _Col_Code_TbXSort & " , "
                _Str_ &= _Col_Text_TbXSort
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXSort, _Code_TbXSort, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXSort, _Text_TbXSort, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Header
                _Str_ &= _ID_TbXSort & " , "
                _Str_ &= _Code_TbXSort & " , "
                _Str_ &= _Text_TbXSort

            ' Qualifies the logical names with the table name, as in Tb109.Code_TbXSort. Code and
            ' text go through the decrypt helper, and ID is only aliased.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Str_ &= _TablesName & "." & _ID_TbXSort & " as " & _ID_TbXSort & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXSort, _Code_TbXSort, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXSort, _Text_TbXSort, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str_ &= _TablesName & "." & _Col_ID_TbXSort & " , "
                _Str_ &= _TablesName & "." & _Col_Code_TbXSort & " , "
                _Str_ &= _TablesName & "." & _Col_Text_TbXSort
            ' Gives "Tb109.Col2100 as ID_TbXSort , Tb109.Col2101 as Code_TbXSort , Tb109.Col2102
            ' as Text_TbXSort".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str_ &= _TablesName & "." & _Col_ID_TbXSort & " as " & _ID_TbXSort & " , "
                _Str_ &= _TablesName & "." & _Col_Code_TbXSort & " as " & _Code_TbXSort & " , "
                _Str_ &= _TablesName & "." & _Col_Text_TbXSort & " as " & _Text_TbXSort
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Str_ &= _TablesName & "." & _Col_ID_TbXSort & " as " & _ID_TbXSort & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXSort, _Code_TbXSort, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXSort, _Text_TbXSort, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Str_
    End Function

    ''' <summary>
    ''' ذخیره سازی در کلاس
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' An unfilled InfoTable has ID 0 and code -1, while a new DataTable row gets code 0.
        ''' </summary>
        Public _ID_TbXSort As Int64 = 0
        Public _Code_TbXSort As Int64 = -1
        Public _Text_TbXSort As String = String.Empty

        Public Sub New()

        End Sub
    End Class
End Class
