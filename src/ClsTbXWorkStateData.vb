''' <summary>
''' Defines table Tb112 as a DataTable with an auto-numbered key and code, text and index columns,
''' plus shared lookups from the logical column names to physical Col names, captions and length
''' limits. Two logical names are spelled TeXt_TbXWorkState and IndeX_TbXWorkState, and every helper
''' derives its matches from these constants, so callers should pass the constants rather than
''' retyped names. GetSqlCommand turns the names into comma-separated column lists for inserts and
''' selects according to ClsGlobal._Type_Value_Return.
''' </summary>
Public Class ClsTbXWorkStateData
    Inherits DataTable

    Public Sub New()
        ' BuildTable runs once here; because it adds columns by fixed names, calling it again on
        ' the same instance raises a duplicate-name exception.
        BuildTable()
    End Sub

#Region "Tb112 : Tb_XWorkState"

    Public Const _TablesName As String = "Tb112"

    Public Const _ID_TbXWorkState As String = "ID_TbXWorkState"
    Public Const _Code_TbXWorkState As String = "Code_TbXWorkState"
    Public Const _Text_TbXWorkState As String = "TeXt_TbXWorkState"
    ''' <summary>
    ''' These values fix the DataTable column names and the select aliases, mixed case included.
    ''' </summary>
    Public Const _Index_TbXWorkState As String = "IndeX_TbXWorkState"


    ''' <summary>
    ''' Physical names for SQL, linked one-to-one to the logical names through Get_ColumnName.
    ''' </summary>
    Public Const _Col_ID_TbXWorkState As String = "Col2111"
    Public Const _Col_Code_TbXWorkState As String = "Col2112"
    Public Const _Col_Text_TbXWorkState As String = "Col2113"
    Public Const _Col_Index_TbXWorkState As String = "Col2114"


    ''' <summary>
    ''' Holds row values outside a DataRow; Code starts at -1 here, though the table column defaults
    ''' to 0.
    ''' </summary>
    Public Class InfoTable

        Public _ID_TbXWorkState As Long = 0
        Public _Code_TbXWorkState As Long = -1
        Public _Text_TbXWorkState As String = String.Empty
        Public _Index_TbXWorkState As String = String.Empty


    End Class

    Public Sub BuildTable()

        Me.TableName = _TablesName

        '#####################################
        Dim Column As New DataColumn(_ID_TbXWorkState, GetType(Long))
        ' IDs start at 1 and rise by 1 per added row, keeping the primary key set below unique.
        Column.AutoIncrement = True
        Column.AutoIncrementSeed = 1
        Column.AutoIncrementStep = 1
        Columns.Add(Column)
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXWorkState)}
        '#############################################

        Column = New DataColumn(_Code_TbXWorkState, GetType(System.Int64))
        ' Defaults keep unassigned cells at 0 or an empty string instead of DBNull.
        Column.DefaultValue = 0
        Me.Columns.Add(Column)

        '#############################################
        Column = New DataColumn(_Text_TbXWorkState, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)
        '#############################################
        Column = New DataColumn(_Index_TbXWorkState, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)

    End Sub

    ''' <summary>
    ''' Matches logical names and returns 18 for the Long columns and -1 for the strings; unmatched
    ''' input falls out of the Select and returns 0, Integer's default.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXWorkState
                Return 18
            Case _Code_TbXWorkState
                Return 18
            Case _Text_TbXWorkState
                Return -1
            Case _Index_TbXWorkState
                Return -1
        End Select
    End Function

    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        ' The case labels are lowercased too, so the mixed-case constants are compared in
        ' lowercase; the caption labels also pass through ClsGlobal._FixFarsi_Hokm, like the
        ' input.
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName
            Case _ID_TbXWorkState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXWorkState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXWorkState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXWorkState.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")

            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXWorkState
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXWorkState
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXWorkState
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXWorkState

            ' Replace removes _TbXWorkState and ToLower follows, so TeXt_TbXWorkState becomes text
            ' and IndeX_TbXWorkState becomes index; these short forms map back to the full
            ' constants, and unmatched input returns String.Empty.
            Case _Code_TbXWorkState.Replace("_TbXWorkState", "").ToLower
                Return _Code_TbXWorkState
            Case _Text_TbXWorkState.Replace("_TbXWorkState", "").ToLower
                Return _Text_TbXWorkState
            Case _Index_TbXWorkState.Replace("_TbXWorkState", "").ToLower
                Return _Index_TbXWorkState

        End Select

        Return String.Empty

    End Function

    ''' <summary>
    ''' Gives the physical name for a logical one, e.g. _Text_TbXWorkState gives Col2113; anything
    ''' not among the four constants gives String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXWorkState
                Return _Col_ID_TbXWorkState
            Case _Code_TbXWorkState
                Return _Col_Code_TbXWorkState
            Case _Text_TbXWorkState
                Return _Col_Text_TbXWorkState
            Case _Index_TbXWorkState
                Return _Col_Index_TbXWorkState

        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Produces only the column portion, joined by " , "; an enum value without a case returns
    ''' String.Empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        Dim _Sql As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' The ID is not listed, so both insert forms give Col2112 , Col2113 , Col2114.
            Case ClsGlobal._Type_Value_Return._Insert_Header, _
                    ClsGlobal._Type_Value_Return._insert_Value


                _Sql &= _Col_Code_TbXWorkState & " , "
                _Sql &= _Col_Text_TbXWorkState & " , "
                _Sql &= _Col_Index_TbXWorkState

            ' Uses the same three columns and order as the plain insert list, each wrapped by
            ' ClsGlobal._GetString_DecryptByPassPhrase with its logical name.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXWorkState, _Code_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXWorkState, _Text_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXWorkState, _Index_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            Case ClsGlobal._Type_Value_Return._Select_Header

                ' Lists unqualified logical names for all four columns, in the order BuildTable
                ' added them.
                _Sql &= _ID_TbXWorkState & " , "
                _Sql &= _Code_TbXWorkState & " , "
                _Sql &= _Text_TbXWorkState & " , "
                _Sql &= _Index_TbXWorkState

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                ' Prefixes Tb112 to the logical names rather than to the Col names used by the
                ' Select_Source cases.
                _Sql &= _TablesName & "." & _ID_TbXWorkState & " as " & _ID_TbXWorkState & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXWorkState, _Code_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXWorkState, _Text_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXWorkState, _Index_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Sql &= _TablesName & "." & _Col_ID_TbXWorkState & " , "
                _Sql &= _TablesName & "." & _Col_Code_TbXWorkState & " , "
                _Sql &= _TablesName & "." & _Col_Text_TbXWorkState & " , "
                _Sql &= _TablesName & "." & _Col_Index_TbXWorkState


            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                ' Aliases restore the table's own column names, e.g. Tb112.Col2113 as
                ' TeXt_TbXWorkState, so result columns match this DataTable's.
                _Sql &= _TablesName & "." & _Col_ID_TbXWorkState & " as " & _ID_TbXWorkState & " , "
                _Sql &= _TablesName & "." & _Col_Code_TbXWorkState & " as " & _Code_TbXWorkState & " , "
                _Sql &= _TablesName & "." & _Col_Text_TbXWorkState & " as " & _Text_TbXWorkState & " , "
                _Sql &= _TablesName & "." & _Col_Index_TbXWorkState & " as " & _Index_TbXWorkState


            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' The ID is aliased as in the caption list; the data columns pass qualified Col
                ' names and logical names to ClsGlobal._GetString_DecryptByPassPhrase.
                _Sql &= _TablesName & "." & _Col_ID_TbXWorkState & " as " & _ID_TbXWorkState & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXWorkState, _Code_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXWorkState, _Text_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbXWorkState, _Index_TbXWorkState, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select

        Return _Sql

    End Function

#End Region


End Class
