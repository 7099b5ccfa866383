''' <summary>
''' Defines an in-memory DataTable named Tb76 and links each of its readable field names to a
''' physical database column named Col1030 to Col1042. BuildTable creates the schema when the table
''' is constructed. The shared helpers work without an instance: they look up per-field length
''' limits, translate a field name into its database column, and assemble comma-separated column
''' lists for inserts and selects. The select lists come in plain, aliased and decrypting forms, and
''' most of them add a SumCurrentRow total of the three Fi amounts. The nested InfoTable holds one
''' row's values together with per-field update flags.
''' </summary>
Public Class ClsTbDetailFormFiveOneData
    Inherits DataTable
    '******************** Table Name ***************************
    Public Const _TablesName As String = "Tb76"
    '***********************************************************
    '******************** Filed Name In Table ******************
    Public Const _ID_TbDetailFormFiveOne As String = "ID_TbDetailFormFiveOne"
    ''' <summary>
    ''' Each field name serves both as a DataTable column name and as the alias in the captioned
    ''' select lists. Every field except Name and SumCurrentRow has a matching Col constant below.
    ''' </summary>
    Public Const _ID_TbHeaderFormFiveOne As String = "ID_TbHeaderFormFiveOne"
    Public Const _DtRegister_TbDetailFormFiveOne As String = "DtRegister_TbDetailFormFiveOne"
    Public Const _ID_TbUser_TbDetailFormFiveOne As String = "ID_TbUser_TbDetailFormFiveOne"
    Public Const _TimeRegister_TbDetailFormFiveOne As String = "TimeRegister_TbDetailFormFiveOne"
    Public Const _Code_TbDetailFormFiveOne As String = "Code_TbDetailFormFiveOne"
    Public Const _FiCurrentMonth_TbDetailFormFiveOne As String = "FiCurrentMonth_TbDetailFormFiveOne"
    Public Const _FiLastMonth_TbDetailFormFiveOne As String = "FiLastMonth_TbDetailFormFiveOne"
    Public Const _FiLastYear_TbDetailFormFiveOne As String = "FiLastYear_TbDetailFormFiveOne"
    ''' <summary>
    ''' ID_TbPrs and its Col constant have no _TbDetailFormFiveOne suffix, but the lists below
    ''' handle it like every other stored Int64 field.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbDetailFormFiveOne_Transfer As String = "ID_TbDetailFormFiveOne_Transfer"
    Public Const _Month_TbDetailFormFiveOne As String = "Month_TbDetailFormFiveOne"
    Public Const _Year_TbDetailFormFiveOne As String = "Year_TbDetailFormFiveOne"
    ''' <summary>
    ''' Name and SumCurrentRow exist only in the DataTable and as select aliases and have no Col
    ''' column. For these two names, Get_ColumnName returns an empty string and GetMaxLength returns
    ''' 0.
    ''' </summary>
    Public Const _Name_TbDetailFormFiveOne As String = "Name_TbDetailFormFiveOne"
    Public Const _SumCurrentRow_TbDetailFormFiveOne As String = "SumCurrentRow_TbDetailFormFiveOne"
    '**************************Name Col IN DataBase *************
    Public Const _Col_ID_TbDetailFormFiveOne As String = "Col1030"
    ''' <summary>
    ''' The Col names run from Col1030 to Col1042 in the same order as the field constants above.
    ''' The insert and Source select lists are built from these names, not from the field names.
    ''' </summary>
    Public Const _Col_ID_TbHeaderFormFiveOne As String = "Col1031"
    Public Const _Col_DtRegister_TbDetailFormFiveOne As String = "Col1032"
    Public Const _Col_ID_TbUser_TbDetailFormFiveOne As String = "Col1033"
    Public Const _Col_TimeRegister_TbDetailFormFiveOne As String = "Col1034"
    Public Const _Col_Code_TbDetailFormFiveOne As String = "Col1035"
    Public Const _Col_FiCurrentMonth_TbDetailFormFiveOne As String = "Col1036"
    Public Const _Col_FiLastMonth_TbDetailFormFiveOne As String = "Col1037"
    Public Const _Col_FiLastYear_TbDetailFormFiveOne As String = "Col1038"
    Public Const _Col_ID_TbPrs As String = "Col1039"
    Public Const _Col_ID_TbDetailFormFiveOne_Transfer As String = "Col1040"
    Public Const _Col_Month_TbDetailFormFiveOne As String = "Col1041"
    Public Const _Col_Year_TbDetailFormFiveOne As String = "Col1042"
    '***********************************************************
    Sub New(Optional ByVal _Is_Update As Boolean = False)
        ' Passing True builds only the 13 stored columns. The default False also adds the Name and
        ' SumCurrentRow columns, for 15 in total.
        BuildTable(_Is_Update)
    End Sub

#Region "Defind Table"
    ''' <summary>
    ''' Sets the table name, then adds each column in field order while reusing one DataColumn
    ''' variable. DefaultValue is set after Add, which works because it changes the column object
    ''' that is already in the collection. The constructor already calls this method, so a second
    ''' call on the same instance throws, because DataColumnCollection.Add rejects a duplicate
    ''' column name.
    ''' </summary>
    Public Sub BuildTable(Optional ByVal _Is_Update As Boolean = False)
        Dim _DataColumn As DataColumn
        ' TableName is set from the same Tb76 constant that the select lists use as their column
        ' qualifier.
        TableName = _TablesName
        '// Storage ID_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_ID_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        '// Storage ID_TbHeaderFormFiveOne
        _DataColumn = New DataColumn(_ID_TbHeaderFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        ' The first column, ID_TbDetailFormFiveOne, gets no default, so a new row holds DBNull
        ' there until a value is assigned. This header ID and the later numeric columns default to
        ' 0 instead.
        _DataColumn.DefaultValue = 0
        '// Storage DtRegister_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_DtRegister_TbDetailFormFiveOne, GetType(String)) : Columns.Add(_DataColumn)
        '// Storage ID_TbUser_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_ID_TbUser_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        ' DtRegister and TimeRegister are String columns without a default, so new rows hold
        ' DBNull in them. Numeric columns such as this user ID start at 0.
        _DataColumn.DefaultValue = 0
        '// Storage TimeRegister_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_TimeRegister_TbDetailFormFiveOne, GetType(String)) : Columns.Add(_DataColumn)
        '// Storage Code_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_Code_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '// Storage FiCurrentMonth_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_FiCurrentMonth_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '// Storage FiLastMonth_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_FiLastMonth_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '// Storage FiLastYear_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_FiLastYear_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '// Storage ID_TbPrs
        _DataColumn = New DataColumn(_ID_TbPrs, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '// Storage ID_TbDetailFormFiveOne_Transfer
        _DataColumn = New DataColumn(_ID_TbDetailFormFiveOne_Transfer, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '// Storage Month_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_Month_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '// Storage Year_TbDetailFormFiveOne
        _DataColumn = New DataColumn(_Year_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
        _DataColumn.DefaultValue = 0
        '****************************************************************************
        If _Is_Update = False Then
            '// Storage Name_TbDetailFormFiveOne
            _DataColumn = New DataColumn(_Name_TbDetailFormFiveOne, GetType(String)) : Columns.Add(_DataColumn)
            ' A new row reads as an empty string here rather than DBNull.
            _DataColumn.DefaultValue = ""
            '// Storage SumCurrentRow_TbDetailFormFiveOne
            _DataColumn = New DataColumn(_SumCurrentRow_TbDetailFormFiveOne, GetType(Int64)) : Columns.Add(_DataColumn)
            ' SumCurrentRow is a plain Int64 column that starts at 0. The DataTable never computes
            ' it from the three Fi columns; that total comes only from the SQL select lists built
            ' below.
            _DataColumn.DefaultValue = 0
        End If
    End Sub
    ''' <summary>
    ''' Returns the maximum text length for a field, looked up by field name rather than Col name.
    ''' Every Int64 field maps to 18, DtRegister maps to 10 and TimeRegister maps to 8. A name with
    ''' no Case, such as Name, SumCurrentRow or any Col name, reaches End Function without a Return
    ''' and so yields the Integer default of 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _ID_TbDetailFormFiveOne : Return 18
            Case _ID_TbHeaderFormFiveOne : Return 18
            Case _DtRegister_TbDetailFormFiveOne : Return 10
            Case _ID_TbUser_TbDetailFormFiveOne : Return 18
            Case _TimeRegister_TbDetailFormFiveOne : Return 8
            Case _Code_TbDetailFormFiveOne : Return 18
            Case _FiCurrentMonth_TbDetailFormFiveOne : Return 18
            Case _FiLastMonth_TbDetailFormFiveOne : Return 18
            Case _FiLastYear_TbDetailFormFiveOne : Return 18
            Case _ID_TbPrs : Return 18
            Case _ID_TbDetailFormFiveOne_Transfer : Return 18
            Case _Month_TbDetailFormFiveOne : Return 18
            Case _Year_TbDetailFormFiveOne : Return 18
        End Select
    End Function
    ''' <summary>
    ''' Maps a field name to its physical Col name by exact string match, and the match is
    ''' case-sensitive under the default binary Option Compare. For example,
    ''' Month_TbDetailFormFiveOne returns Col1041.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbDetailFormFiveOne : Return _Col_ID_TbDetailFormFiveOne
            Case _ID_TbHeaderFormFiveOne : Return _Col_ID_TbHeaderFormFiveOne
            Case _DtRegister_TbDetailFormFiveOne : Return _Col_DtRegister_TbDetailFormFiveOne
            Case _ID_TbUser_TbDetailFormFiveOne : Return _Col_ID_TbUser_TbDetailFormFiveOne
            Case _TimeRegister_TbDetailFormFiveOne : Return _Col_TimeRegister_TbDetailFormFiveOne
            Case _Code_TbDetailFormFiveOne : Return _Col_Code_TbDetailFormFiveOne
            Case _FiCurrentMonth_TbDetailFormFiveOne : Return _Col_FiCurrentMonth_TbDetailFormFiveOne
            Case _FiLastMonth_TbDetailFormFiveOne : Return _Col_FiLastMonth_TbDetailFormFiveOne
            Case _FiLastYear_TbDetailFormFiveOne : Return _Col_FiLastYear_TbDetailFormFiveOne
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            Case _ID_TbDetailFormFiveOne_Transfer : Return _Col_ID_TbDetailFormFiveOne_Transfer
            Case _Month_TbDetailFormFiveOne : Return _Col_Month_TbDetailFormFiveOne
            Case _Year_TbDetailFormFiveOne : Return _Col_Year_TbDetailFormFiveOne
        End Select
        ' Any unmatched name returns String.Empty, including Name, SumCurrentRow and a Col name
        ' that has already been translated. Callers that build SQL from the result need to check
        ' for an empty value first.
        Return String.Empty
    End Function
#End Region
    ''' <summary>
    ''' Builds only a comma-separated column list for the requested mode, with no SELECT, INSERT or
    ''' FROM keyword, by appending one column per line. A mode with no Case returns an empty string.
    ''' Every list ends on the Year column without a trailing comma, so a new column added to a list
    ''' needs a comma placed before it.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim sSQL As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Produces an insert list of 11 Col names that leaves out both ID_TbDetailFormFiveOne
            ' and ID_TbHeaderFormFiveOne. Any values paired with this list must follow the same
            ' 11-column order, from DtRegister through Year.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                sSQL = sSQL & _Col_DtRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_ID_TbUser_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_TimeRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_Code_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_FiCurrentMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_FiLastMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_FiLastYear_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_ID_TbPrs & ","
                sSQL = sSQL & _Col_ID_TbDetailFormFiveOne_Transfer & ","
                sSQL = sSQL & _Col_Month_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_Year_TbDetailFormFiveOne
            ' Produces text identical to the _Insert_Header list, so an edit to either list must
            ' be repeated in the other to keep column order and values aligned.
            Case ClsGlobal._Type_Value_Return._insert_Value
                sSQL = sSQL & _Col_DtRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_ID_TbUser_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_TimeRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_Code_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_FiCurrentMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_FiLastMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_FiLastYear_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_ID_TbPrs & ","
                sSQL = sSQL & _Col_ID_TbDetailFormFiveOne_Transfer & ","
                sSQL = sSQL & _Col_Month_TbDetailFormFiveOne & ","
                sSQL = sSQL & _Col_Year_TbDetailFormFiveOne
            ' Qualifies the readable field names, not the Col names, with Tb76. This list
            ' therefore resolves only where Tb76 exposes columns under those field names. It lists
            ' 13 columns and has no SumCurrentRow.
            Case ClsGlobal._Type_Value_Return._Select_Header
                sSQL = sSQL & _TablesName & "." & _ID_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _ID_TbHeaderFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _DtRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _ID_TbUser_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _TimeRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Code_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _FiCurrentMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _FiLastMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _FiLastYear_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _ID_TbPrs & ","
                sSQL = sSQL & _TablesName & "." & _ID_TbDetailFormFiveOne_Transfer & ","
                sSQL = sSQL & _TablesName & "." & _Month_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Year_TbDetailFormFiveOne
            ' Uses the same field-name form as _Select_Header. The key column gets a plain alias,
            ' and each of the other twelve stored fields goes through
            ' ClsGlobal._GetString_DecryptByPassPhrase, with its field name passed as the alias
            ' argument.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                sSQL = sSQL & _TablesName & "." & _ID_TbDetailFormFiveOne & " as " & _ID_TbDetailFormFiveOne & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHeaderFormFiveOne, _ID_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtRegister_TbDetailFormFiveOne, _DtRegister_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser_TbDetailFormFiveOne, _ID_TbUser_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TimeRegister_TbDetailFormFiveOne, _TimeRegister_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbDetailFormFiveOne, _Code_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiCurrentMonth_TbDetailFormFiveOne, _FiCurrentMonth_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiLastMonth_TbDetailFormFiveOne, _FiLastMonth_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiLastYear_TbDetailFormFiveOne, _FiLastYear_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Builds SumCurrentRow inline by decrypting each Fi column with SQL Server
                ' DecryptByPassPhrase, converting it to nvarchar(MAX) and COALESCEing a NULL to 0,
                ' then adding the three results. No numeric(18,0) conversion is applied here,
                ' unlike the Source decrypting list below.
                sSQL = sSQL & "COALESCE(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _FiCurrentMonth_TbDetailFormFiveOne & ")) , 0 ) + "
                sSQL = sSQL & "COALESCE(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _FiLastMonth_TbDetailFormFiveOne & ")) , 0 ) + "
                sSQL = sSQL & "COALESCE(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _FiLastYear_TbDetailFormFiveOne & ")) , 0 ) as " & _SumCurrentRow_TbDetailFormFiveOne & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbDetailFormFiveOne_Transfer, _ID_TbDetailFormFiveOne_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Month_TbDetailFormFiveOne, _Month_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Year_TbDetailFormFiveOne, _Year_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Lists the raw Col names qualified by Tb76, with no aliases and no SumCurrentRow. The
            ' result's 13 columns therefore keep their physical names, in field order.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbHeaderFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_DtRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbUser_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_TimeRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_Code_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_FiCurrentMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_FiLastMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_FiLastYear_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbPrs & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbDetailFormFiveOne_Transfer & ","
                sSQL = sSQL & _TablesName & "." & _Col_Month_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_Year_TbDetailFormFiveOne
            ' Reads the physical Col columns and aliases each one back to its field name, so the
            ' result's column names match this DataTable's column names. The list also adds
            ' SumCurrentRow, giving 14 columns with no Name.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbDetailFormFiveOne & " as " & _ID_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbHeaderFormFiveOne & " as " & _ID_TbHeaderFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_DtRegister_TbDetailFormFiveOne & " as " & _DtRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbUser_TbDetailFormFiveOne & " as " & _ID_TbUser_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_TimeRegister_TbDetailFormFiveOne & " as " & _TimeRegister_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_Code_TbDetailFormFiveOne & " as " & _Code_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_FiCurrentMonth_TbDetailFormFiveOne & " as " & _FiCurrentMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_FiLastMonth_TbDetailFormFiveOne & " as " & _FiLastMonth_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_FiLastYear_TbDetailFormFiveOne & " as " & _FiLastYear_TbDetailFormFiveOne & ","
                ' COALESCE turns a NULL Fi amount into 0 before the addition, so one missing
                ' amount does not make the whole sum NULL. For example, current month 5, last
                ' month NULL and last year 7 give 5 + 0 + 7 = 12.
                sSQL = sSQL & "COALESCE(" & _TablesName & "." & _Col_FiCurrentMonth_TbDetailFormFiveOne & " , 0 ) + "
                sSQL = sSQL & "COALESCE(" & _TablesName & "." & _Col_FiLastMonth_TbDetailFormFiveOne & " , 0 ) + "
                sSQL = sSQL & "COALESCE(" & _TablesName & "." & _Col_FiLastYear_TbDetailFormFiveOne & " , 0 ) as " & _SumCurrentRow_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbPrs & " as " & _ID_TbPrs & ","
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbDetailFormFiveOne_Transfer & " as " & _ID_TbDetailFormFiveOne_Transfer & ","
                sSQL = sSQL & _TablesName & "." & _Col_Month_TbDetailFormFiveOne & " as " & _Month_TbDetailFormFiveOne & ","
                sSQL = sSQL & _TablesName & "." & _Col_Year_TbDetailFormFiveOne & " as " & _Year_TbDetailFormFiveOne
            ' Works as the decrypting counterpart of the captioned list. It reads Col names, gives
            ' the key column a plain alias, and sends the other twelve stored columns through
            ' ClsGlobal._GetString_DecryptByPassPhrase with their field names as aliases.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                sSQL = sSQL & _TablesName & "." & _Col_ID_TbDetailFormFiveOne & " as " & _ID_TbDetailFormFiveOne & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHeaderFormFiveOne, _ID_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtRegister_TbDetailFormFiveOne, _DtRegister_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser_TbDetailFormFiveOne, _ID_TbUser_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_TimeRegister_TbDetailFormFiveOne, _TimeRegister_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbDetailFormFiveOne, _Code_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_FiCurrentMonth_TbDetailFormFiveOne, _FiCurrentMonth_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_FiLastMonth_TbDetailFormFiveOne, _FiLastMonth_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_FiLastYear_TbDetailFormFiveOne, _FiLastYear_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Decrypts each Fi value, turns it into nvarchar(MAX), then converts it to
                ' numeric(18,0) so that + adds numbers, with a NULL becoming 0. For example,
                ' decrypted texts 120, 80 and NULL give 120 + 80 + 0 = 200. Decrypted text that
                ' does not parse as numeric(18,0) makes SQL Server raise a conversion error for
                ' the whole query. The precision 18 matches the length GetMaxLength returns for
                ' these fields.
                sSQL = sSQL & "COALESCE(convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _Col_FiCurrentMonth_TbDetailFormFiveOne & "))) , 0 ) + "
                sSQL = sSQL & "COALESCE(convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _Col_FiLastMonth_TbDetailFormFiveOne & "))) , 0 ) + "
                sSQL = sSQL & "COALESCE(convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & _TablesName & "." & _Col_FiLastYear_TbDetailFormFiveOne & "))) , 0 ) as " & _SumCurrentRow_TbDetailFormFiveOne & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbDetailFormFiveOne_Transfer, _ID_TbDetailFormFiveOne_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Month_TbDetailFormFiveOne, _Month_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                sSQL = sSQL & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Year_TbDetailFormFiveOne, _Year_TbDetailFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        Return sSQL
    End Function
    ''' <summary>
    ''' Holds one row's values under the same field names as the constants, with numbers defaulting
    ''' to 0 and strings to String.Empty rather than DBNull. The class has no link to the DataTable,
    ''' so the caller moves values between a DataRow and an instance.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbDetailFormFiveOne As Int64 = 0
        Public _ID_TbHeaderFormFiveOne As Int64 = 0
        Public _DtRegister_TbDetailFormFiveOne As String = String.Empty
        Public _ID_TbUser_TbDetailFormFiveOne As Int64 = 0
        Public _TimeRegister_TbDetailFormFiveOne As String = String.Empty
        Public _Code_TbDetailFormFiveOne As Int64 = 0
        Public _FiCurrentMonth_TbDetailFormFiveOne As Int64 = 0
        Public _FiLastMonth_TbDetailFormFiveOne As Int64 = 0
        Public _FiLastYear_TbDetailFormFiveOne As Int64 = 0
        Public _ID_TbPrs As Int64 = 0
        Public _ID_TbDetailFormFiveOne_Transfer As Int64 = 0
        Public _Month_TbDetailFormFiveOne As Int64 = 0
        Public _Year_TbDetailFormFiveOne As Int64 = 0
        ''' <summary>
        ''' Update flags start at _No and exist for nine fields only. The detail key, header ID,
        ''' Code and ID_TbPrs have no flag, so none of those four can be marked as updated through
        ''' this class.
        ''' </summary>
        Public _Update_DtRegister_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbUser_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TimeRegister_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiCurrentMonth_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiLastMonth_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiLastYear_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbDetailFormFiveOne_Transfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Month_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Year_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
End Class
