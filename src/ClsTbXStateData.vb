''' <summary>
''' Describes table Tb110 in two ways: as a DataTable whose constructor builds an auto-numbered key
''' column plus code, text and index columns, and as shared lookups between those logical names, the
''' physical Col names used in SQL, display captions and length limits. GetSqlCommand joins these
''' names into comma-separated column lists for inserts and selects. It picks prefixes, aliases and
''' ClsGlobal._GetString_DecryptByPassPhrase wrapping from the requested
''' ClsGlobal._Type_Value_Return. The shared members take the logical-name constants as their input.
''' </summary>
Public Class ClsTbXStateData
    Inherits DataTable

    Public Sub New()
        ' BuildTable is public but already runs here; a second call on the same instance would add
        ' columns whose names already exist, which DataColumnCollection rejects with an exception.
        BuildTable()
    End Sub

#Region "Tb110 : Tb_XState"

    Public Const _TablesName As String = "Tb110"

    Public Const _ID_TbXState As String = "ID_TbXState"
    Public Const _Code_TbXState As String = "Code_TbXState"
    Public Const _Text_TbXState As String = "Text_TbXState"
    Public Const _Index_TbXState As String = "Index_TbXState"

    ''' <summary>
    ''' Physical names used in SQL; Get_ColumnName pairs each one with the logical name above, and
    ''' the Select_Source lists alias them back to it.
    ''' </summary>
    Public Const _Col_ID_TbXState As String = "Col2103"
    Public Const _Col_Code_TbXState As String = "Col2104"
    Public Const _Col_Text_TbXState As String = "Col2105"
    Public Const _Col_Index_TbXState As String = "Col2106"

    ''' <summary>
    ''' Holds one row's values; its Code starts at -1, whereas the DataTable column defaults to 0.
    ''' </summary>
    Public Class InfoTable

        Public _ID_TbXState As Long = 0
        Public _Code_TbXState As Long = -1
        Public _Text_TbXState As String = String.Empty
        Public _Index_TbXState As String = String.Empty

    End Class

    Public Sub BuildTable()

        Me.TableName = _TablesName

        '#####################################
        Dim Column As New DataColumn(_ID_TbXState, GetType(Long))
        ' Rows added without an ID get 1, 2, 3 and so on, giving unique values for the primary key
        ' set below.
        Column.AutoIncrement = True
        Column.AutoIncrementSeed = 1
        Column.AutoIncrementStep = 1
        Columns.Add(Column)
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXState)}
        '#############################################

        Column = New DataColumn(_Code_TbXState, GetType(System.Int64))
        Column.DefaultValue = 0
        Me.Columns.Add(Column)
        '#############################################
        Column = New DataColumn(_Text_TbXState, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)
        '#############################################
        Column = New DataColumn(_Index_TbXState, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)
        '#############################################

    End Sub

    ''' <summary>
    ''' Matches logical names only: 18 for the two Long columns, -1 for the two String ones; an
    ''' unmatched name leaves the Select and the function returns Integer's default, 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXState
                Return 18
            Case _Code_TbXState
                Return 18
            Case _Text_TbXState
                Return -1
            Case _Index_TbXState
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' Works both ways: a logical name yields its caption, a caption or suffix-free short name
    ''' yields the logical name, and anything else yields String.Empty.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName
            Case _ID_TbXState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")

            ' Input and literal both pass through ClsGlobal._FixFarsi_Hokm, so a caption matches
            ' only when the normalised, lowercased input equals the normalised literal.
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXState
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXState
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXState
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXState

            ' Replace then ToLower turns Code_TbXState into code, so the short forms are code,
            ' text and index; the ID has none.
            Case _Code_TbXState.Replace("_TbXState", "").ToLower
                Return _Code_TbXState
            Case _Text_TbXState.Replace("_TbXState", "").ToLower
                Return _Text_TbXState
            Case _Index_TbXState.Replace("_TbXState", "").ToLower
                Return _Index_TbXState
        End Select

        Return String.Empty

    End Function

    ''' <summary>
    ''' Maps logical to physical only, e.g. Text_TbXState gives Col2105; Col names, captions and
    ''' unknown input give String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXState
                Return _Col_ID_TbXState
            Case _Code_TbXState
                Return _Col_Code_TbXState
            Case _Text_TbXState
                Return _Col_Text_TbXState
            Case _Index_TbXState
                Return _Col_Index_TbXState
        End Select
        Return String.Empty
    End Function


    ''' <summary>
    ''' Returns just the column part of a statement, with items joined by " , "; an enum value with
    ''' no case here returns String.Empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        Dim _Sql As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Both requests give Col2104 , Col2105 , Col2106: the ID is left out, so inserted rows
            ' get no ID from this list.
            Case ClsGlobal._Type_Value_Return._Insert_Header, _
                    ClsGlobal._Type_Value_Return._insert_Value


                _Sql &= _Col_Code_TbXState & " , "
                _Sql &= _Col_Text_TbXState & " , "
                _Sql &= _Col_Index_TbXState

            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXState, _Code_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXState, _Text_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXState, _Index_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            Case ClsGlobal._Type_Value_Return._Select_Header

                _Sql &= _ID_TbXState & " , "
                _Sql &= _Code_TbXState & " , "
                _Sql &= _Text_TbXState & " , "
                _Sql &= _Index_TbXState

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                ' Here the logical names, not the Col names, are prefixed with Tb110; only the ID
                ' is aliased directly.
                _Sql &= _TablesName & "." & _ID_TbXState & " as " & _ID_TbXState & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXState, _Code_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXState, _Text_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXState, _Index_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Sql &= _TablesName & "." & _Col_ID_TbXState & " , "
                _Sql &= _TablesName & "." & _Col_Code_TbXState & " , "
                _Sql &= _TablesName & "." & _Col_Text_TbXState & " , "
                _Sql &= _TablesName & "." & _Col_Index_TbXState


            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                ' Each physical column is renamed to its logical name, e.g. Tb110.Col2103 as
                ' ID_TbXState, so result columns carry the names BuildTable gave this table.
                _Sql &= _TablesName & "." & _Col_ID_TbXState & " as " & _ID_TbXState & " , "
                _Sql &= _TablesName & "." & _Col_Code_TbXState & " as " & _Code_TbXState & " , "
                _Sql &= _TablesName & "." & _Col_Text_TbXState & " as " & _Text_TbXState & " , "
                _Sql &= _TablesName & "." & _Col_Index_TbXState & " as " & _Index_TbXState


            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' Uses the same ID alias as above, while the data columns are handed qualified Col
                ' names plus their logical names as the second argument.
                _Sql &= _TablesName & "." & _Col_ID_TbXState & " as " & _ID_TbXState & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXState, _Code_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXState, _Text_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbXState, _Index_TbXState, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select

        Return _Sql

    End Function

#End Region


End Class
