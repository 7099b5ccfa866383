''' <summary>
''' Describes one in-memory table of item rows and supplies the SQL column lists used to read and
''' write that table's database rows. Each field has two names: a logical name, used for the
''' DataTable columns and as SQL aliases, and a physical "ColNNNN" name used in the database. The
''' constructor runs _BuildTable, which shapes the DataTable from the logical names. The shared
''' _ColumnName maps a logical name to its physical one, and the shared _GetSqlCommand returns a
''' comma-separated column list chosen by a ClsGlobal._Type_Value_Return mode. The nested InfoTable
''' carries one row's values plus per-field change markers, and _Selection lists the selection
''' modes.
''' </summary>
Public Class ClsTbItemHokmFormAzKarOftadegiData
    Inherits Data.DataTable

#Region "string Table"
    ''' <summary>
    ''' The table name qualifies every column in the select lists built by _GetSqlCommand, for
    ''' example "Tb123.Col2478", so a query must expose the source under this exact name or alias.
    ''' </summary>
    Public Const _TablesName As String = "Tb123"
    ''' <summary>
    ''' The logical names run from here through the Id_TbUser constant. They name the DataTable
    ''' columns created in _BuildTable and are the aliases that the caption and decrypt select lists
    ''' give to the physical columns, so a filled DataTable can bind to query results by name.
    ''' </summary>
    Public Const _CodePardakht_TbItemHokmFormAzKarOftadegi As String = "CodePardakht_TbItemHokmFormAzKarOftadegi"
    Public Const _SharhePardakht_TbItemHokmFormAzKarOftadegi As String = "SharhePardakht_TbItemHokmFormAzKarOftadegi"
    Public Const _FiNew_TbItemHokmFormAzKarOftadegi As String = "FiNew_TbItemHokmFormAzKarOftadegi"
    Public Const _FiOld_TbItemHokmFormAzKarOftadegi As String = "FiOld_TbItemHokmFormAzKarOftadegi"
    Public Const _ScoreNew_TbItemHokmFormAzKarOftadegi As String = "ScoreNew_TbItemHokmFormAzKarOftadegi"
    Public Const _ScoreOld_TbItemHokmFormAzKarOftadegi As String = "ScoreOld_TbItemHokmFormAzKarOftadegi"
    Public Const _ID_TbHFormAzKarOftadegi As String = "ID_TbHFormAzKarOftadegi"
    Public Const _ID_TbItemHokmFormAzKarOftadegi As String = "ID_TbItemHokmFormAzKarOftadegi"
    Public Const _ID_TbItemHokmFormAzKarOftadegi_Transfer As String = "ID_TbItemHokmFormAzKarOftadegi_Transfer"
    Public Const _Sharh_TbItemHokmFormAzKarOftadegi As String = "Sharh_TbItemHokmFormAzKarOftadegi"
    Public Const _IsGhanon_TbItemHokmFormAzKarOftadegi As String = "IsGhanon_TbItemHokmFormAzKarOftadegi"
    Public Const _IsOptions_TbItemHokmFormAzKarOftadegi As String = "IsOptions_TbItemHokmFormAzKarOftadegi"
    Public Const _IsMisarel_TbItemHokmFormAzKarOftadegi As String = "IsMisarel_TbItemHokmFormAzKarOftadegi"
    ''' <summary>
    ''' The constant's name starts with "ID_" but its text starts with "Id_". That text becomes both
    ''' the DataTable column name and the SQL alias. _ColumnName compares exact text under the
    ''' default binary Option Compare, so callers should pass this constant and not a retyped name.
    ''' </summary>
    Public Const _ID_TbUser_TbItemHokmFormAzKarOftadegi As String = "Id_TbUser_TbItemHokmFormAzKarOftadegi"
    ''' <summary>
    ''' The physical database column names run from here to the end of the region, one per logical
    ''' name. _ColumnName pairs them with their logical names, and the insert, copy and
    ''' source-select lists in _GetSqlCommand use them directly.
    ''' </summary>
    Public Const _Col_CodePardakht_TbItemHokmFormAzKarOftadegi As String = "Col2473"
    Public Const _Col_SharhePardakht_TbItemHokmFormAzKarOftadegi As String = "Col2474"
    Public Const _Col_FiNew_TbItemHokmFormAzKarOftadegi As String = "Col2475"
    Public Const _Col_FiOld_TbItemHokmFormAzKarOftadegi As String = "Col2476"
    Public Const _Col_ID_TbHFormAzKarOftadegi As String = "Col2477"
    Public Const _Col_ID_TbItemHokmFormAzKarOftadegi As String = "Col2478"
    Public Const _Col_ID_TbItemHokmFormAzKarOftadegi_Transfer As String = "Col2479"
    Public Const _Col_Sharh_TbItemHokmFormAzKarOftadegi As String = "Col2480"
    Public Const _Col_ScoreNew_TbItemHokmFormAzKarOftadegi As String = "Col2481"
    Public Const _Col_ScoreOld_TbItemHokmFormAzKarOftadegi As String = "Col2482"
    Public Const _Col_IsGhanon_TbItemHokmFormAzKarOftadegi As String = "Col2483"
    Public Const _Col_IsOptions_TbItemHokmFormAzKarOftadegi As String = "Col2484"
    Public Const _Col_IsMisarel_TbItemHokmFormAzKarOftadegi As String = "Col2485"
    Public Const _Col_ID_TbUser_TbItemHokmFormAzKarOftadegi As String = "Col2486"


#End Region
   
    ''' <summary>
    ''' Building the columns in the constructor means every instance has its schema before any rows
    ''' are added or filled.
    ''' </summary>
    Public Sub New()
        Call _BuildTable()
    End Sub

#Region "Build String Table"
    ''' <summary>
    ''' Sets the table name and adds the 14 logical columns. A column added by name alone gets the
    ''' DataTable default type, String, so the three ID columns, the three Is flags and the user ID
    ''' all hold strings here, while the amount and score columns are typed. Column order here is
    ''' FiOld before FiNew and ScoreOld before ScoreNew, which is the reverse of the SQL lists, so
    ''' code that copies values by position rather than by name would swap them.
    ''' </summary>
    Sub _BuildTable()
        Me.TableName = _TablesName

        ' The column is Integer here, but InfoTable holds the same value as Long, so values taken
        ' from InfoTable must fit in Integer when placed in this column.
        Me.Columns.Add(_CodePardakht_TbItemHokmFormAzKarOftadegi, GetType(Integer))
        Me.Columns.Add(_SharhePardakht_TbItemHokmFormAzKarOftadegi, GetType(String))
        ' With an empty-string default, a new row that never sets this description reads as ""
        ' instead of DBNull. The same holds for Sharh below.
        Me.Columns.Item(_SharhePardakht_TbItemHokmFormAzKarOftadegi).DefaultValue = ""
        ' Old and new amounts are Long, which lets them hold values beyond the Integer range used
        ' for CodePardakht.
        Me.Columns.Add(_FiOld_TbItemHokmFormAzKarOftadegi, GetType(Long))
        Me.Columns.Add(_FiNew_TbItemHokmFormAzKarOftadegi, GetType(Long))
        Me.Columns.Add(_ScoreOld_TbItemHokmFormAzKarOftadegi, GetType(Double))
        Me.Columns.Add(_ScoreNew_TbItemHokmFormAzKarOftadegi, GetType(Double))
        ' With no type given, these ID columns are String, so numeric IDs are stored as text and
        ' must be converted when read into the Long fields of InfoTable.
        Me.Columns.Add(_ID_TbHFormAzKarOftadegi)
        Me.Columns.Add(_ID_TbItemHokmFormAzKarOftadegi)
        Me.Columns.Add(_ID_TbItemHokmFormAzKarOftadegi_Transfer)
        Me.Columns.Add(_Sharh_TbItemHokmFormAzKarOftadegi, GetType(String))
        Me.Columns.Item(_Sharh_TbItemHokmFormAzKarOftadegi).DefaultValue = ""
        ' The three flag columns are also String. The caption select list coalesces them to 0, so
        ' a filled row holds "0" instead of DBNull when the database value is null.
        Me.Columns.Add(_IsGhanon_TbItemHokmFormAzKarOftadegi)
        Me.Columns.Add(_IsOptions_TbItemHokmFormAzKarOftadegi)
        Me.Columns.Add(_IsMisarel_TbItemHokmFormAzKarOftadegi)
        Me.Columns.Add(_ID_TbUser_TbItemHokmFormAzKarOftadegi)
    End Sub
    ''' <summary>
    ''' Translates a logical column name into its physical database name by exact match on the
    ''' constants above. For example, "FiNew_TbItemHokmFormAzKarOftadegi" returns "Col2475". The
    ''' table name constant is not among the cases.
    ''' </summary>
    Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _CodePardakht_TbItemHokmFormAzKarOftadegi : Return _Col_CodePardakht_TbItemHokmFormAzKarOftadegi
            Case _SharhePardakht_TbItemHokmFormAzKarOftadegi : Return _Col_SharhePardakht_TbItemHokmFormAzKarOftadegi
            Case _FiOld_TbItemHokmFormAzKarOftadegi : Return _Col_FiOld_TbItemHokmFormAzKarOftadegi
            Case _FiNew_TbItemHokmFormAzKarOftadegi : Return _Col_FiNew_TbItemHokmFormAzKarOftadegi
            Case _ScoreOld_TbItemHokmFormAzKarOftadegi : Return _Col_ScoreOld_TbItemHokmFormAzKarOftadegi
            Case _ScoreNew_TbItemHokmFormAzKarOftadegi : Return _Col_ScoreNew_TbItemHokmFormAzKarOftadegi
            Case _ID_TbHFormAzKarOftadegi : Return _Col_ID_TbHFormAzKarOftadegi
            Case _ID_TbItemHokmFormAzKarOftadegi : Return _Col_ID_TbItemHokmFormAzKarOftadegi
            Case _ID_TbItemHokmFormAzKarOftadegi_Transfer : Return _Col_ID_TbItemHokmFormAzKarOftadegi_Transfer
            Case _Sharh_TbItemHokmFormAzKarOftadegi : Return _Col_Sharh_TbItemHokmFormAzKarOftadegi
            Case _IsGhanon_TbItemHokmFormAzKarOftadegi : Return _Col_IsGhanon_TbItemHokmFormAzKarOftadegi
            Case _IsOptions_TbItemHokmFormAzKarOftadegi : Return _Col_IsOptions_TbItemHokmFormAzKarOftadegi
            Case _IsMisarel_TbItemHokmFormAzKarOftadegi : Return _Col_IsMisarel_TbItemHokmFormAzKarOftadegi
            Case _ID_TbUser_TbItemHokmFormAzKarOftadegi : Return _Col_ID_TbUser_TbItemHokmFormAzKarOftadegi
            ' An unknown name yields Nothing rather than raising, so callers that build SQL from
            ' the result must check for Nothing or they will add an empty column name.
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Builds a comma-separated column list for the requested mode without a trailing comma, ready
    ''' to drop into an INSERT column list or a SELECT clause. Insert and copy modes use bare
    ''' physical names. Select modes qualify each name with the table name, and some add "as"
    ''' aliases or run the column through ClsGlobal._GetString_DecryptByPassPhrase. For example,
    ''' _Select_Source_By_Caption begins with "Tb123.Col2478 as ID_TbItemHokmFormAzKarOftadegi,".
    ''' </summary>
    Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' Starting from an empty string means a mode matched by no Case returns "" instead of
        ' Nothing.
        Dim _sqlcmd As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert modes produce the same 12 physical names in the same order, so a header
            ' list and a value list built from them line up one to one. The result is
            ' "Col2473,Col2474,Col2475,Col2476,Col2481,Col2482,Col2479,Col2480,Col2483,Col2484,Col2485,Col2486".
            ' The list leaves out the item's own ID and ID_TbHFormAzKarOftadegi, so neither is
            ' written by an insert built from it.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _sqlcmd &= _Col_CodePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_SharhePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_FiNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_FiOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_ScoreNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_ScoreOld_TbItemHokmFormAzKarOftadegi & ","
                ' The Transfer ID is part of the insert list but is dropped from the copy list
                ' below. This is the only difference between the two lists.
                _sqlcmd &= _Col_ID_TbItemHokmFormAzKarOftadegi_Transfer & ","
                _sqlcmd &= _Col_Sharh_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_IsGhanon_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_IsOptions_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_IsMisarel_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_ID_TbUser_TbItemHokmFormAzKarOftadegi
            ' Gives 11 physical names, the insert list without the Transfer column. It also omits
            ' both the item ID and the parent form ID, so the statement that uses it must supply
            ' or choose those values itself.
            Case ClsGlobal._Type_Value_Return._Copy
                _sqlcmd &= _Col_CodePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_SharhePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_FiNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_FiOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_ScoreNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_ScoreOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_Sharh_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_IsGhanon_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_IsOptions_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_IsMisarel_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _Col_ID_TbUser_TbItemHokmFormAzKarOftadegi

            ' Lists all 14 fields qualified by the table name, using logical names rather than
            ' physical ones, with the item ID first. It therefore only resolves against a source
            ' whose columns already carry the logical names, such as the output of
            ' _Select_Source_By_Caption exposed as Tb123.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _sqlcmd &= _TablesName & "." & _ID_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _CodePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _SharhePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _FiNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _FiOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _ScoreNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _ScoreOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _ID_TbHFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _ID_TbItemHokmFormAzKarOftadegi_Transfer & ","
                _sqlcmd &= _TablesName & "." & _Sharh_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _IsGhanon_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _IsOptions_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _IsMisarel_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _ID_TbUser_TbItemHokmFormAzKarOftadegi
            ' The ID goes out plain but aliased. Every other field goes through
            ' ClsGlobal._GetString_DecryptByPassPhrase with the qualified logical name, its alias
            ' and _Select_Hedear. The last three arguments are False, "" and False for most
            ' fields, and True, "Long" and False for the three flags and the user ID.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The ID is the one column in this list not passed through the decrypt helper. The
                ' alias repeats the logical name so the result column keeps the same name as in
                ' the other select modes.
                _sqlcmd &= _TablesName & "." & _ID_TbItemHokmFormAzKarOftadegi & " as " & _ID_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodePardakht_TbItemHokmFormAzKarOftadegi _
                                                          , _CodePardakht_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SharhePardakht_TbItemHokmFormAzKarOftadegi _
                                                         , _SharhePardakht_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiNew_TbItemHokmFormAzKarOftadegi _
                                                         , _FiNew_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FiOld_TbItemHokmFormAzKarOftadegi _
                                                         , _FiOld_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ScoreNew_TbItemHokmFormAzKarOftadegi _
                                                         , _ScoreNew_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ScoreOld_TbItemHokmFormAzKarOftadegi _
                                                         , _ScoreOld_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHFormAzKarOftadegi _
                                                         , _ID_TbHFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbItemHokmFormAzKarOftadegi_Transfer _
                                                         , _ID_TbItemHokmFormAzKarOftadegi_Transfer _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sharh_TbItemHokmFormAzKarOftadegi _
                                                         , _Sharh_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                ' The three flags and the user ID are the only fields here called with True and
                ' "Long". The other fields in this list use False and "".
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _IsGhanon_TbItemHokmFormAzKarOftadegi _
                                                        , _IsGhanon_TbItemHokmFormAzKarOftadegi _
                                                        , ClsGlobal._TypeItem._Select_Hedear _
                                                        , True _
                                                        , "Long" _
                                                        , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _IsOptions_TbItemHokmFormAzKarOftadegi _
                                                        , _IsOptions_TbItemHokmFormAzKarOftadegi _
                                                        , ClsGlobal._TypeItem._Select_Hedear _
                                                        , True _
                                                        , "Long" _
                                                        , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _IsMisarel_TbItemHokmFormAzKarOftadegi _
                                                        , _IsMisarel_TbItemHokmFormAzKarOftadegi _
                                                        , ClsGlobal._TypeItem._Select_Hedear _
                                                        , True _
                                                        , "Long" _
                                                        , False) & ","
                ' The last entry has no trailing comma, so the list can be followed directly by
                ' FROM or another clause.
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser_TbItemHokmFormAzKarOftadegi _
                                                         , _ID_TbUser_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , True _
                                                         , "Long" _
                                                         , False)


            ' Gives the 14 qualified physical names with no aliases. Result columns come back
            ' under their ColNNNN names and so do not match the logical DataTable columns by name.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _sqlcmd &= _TablesName & "." & _Col_ID_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_CodePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_SharhePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_FiNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_FiOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ScoreNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ScoreOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ID_TbHFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ID_TbItemHokmFormAzKarOftadegi_Transfer & ","
                _sqlcmd &= _TablesName & "." & _Col_Sharh_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_IsGhanon_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_IsOptions_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_IsMisarel_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ID_TbUser_TbItemHokmFormAzKarOftadegi
            ' Reads the physical columns and aliases each back to its logical name, so the result
            ' fills this DataTable by column name. For example, "Tb123.Col2475 as
            ' FiNew_TbItemHokmFormAzKarOftadegi". It is the only list that coalesces the flags.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _sqlcmd &= _TablesName & "." & _Col_ID_TbItemHokmFormAzKarOftadegi & " as " & _ID_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_CodePardakht_TbItemHokmFormAzKarOftadegi & " as " & _CodePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_SharhePardakht_TbItemHokmFormAzKarOftadegi & " as " & _SharhePardakht_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_FiNew_TbItemHokmFormAzKarOftadegi & " as " & _FiNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_FiOld_TbItemHokmFormAzKarOftadegi & " as " & _FiOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ScoreNew_TbItemHokmFormAzKarOftadegi & " as " & _ScoreNew_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ScoreOld_TbItemHokmFormAzKarOftadegi & " as " & _ScoreOld_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ID_TbHFormAzKarOftadegi & " as " & _ID_TbHFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ID_TbItemHokmFormAzKarOftadegi_Transfer & " as " & _ID_TbItemHokmFormAzKarOftadegi_Transfer & ","
                _sqlcmd &= _TablesName & "." & _Col_Sharh_TbItemHokmFormAzKarOftadegi & " as " & _Sharh_TbItemHokmFormAzKarOftadegi & ","
                ' Coalesce turns a NULL flag into 0, so each of the three flags always comes back
                ' with a value. The other columns in this list can still come back NULL.
                _sqlcmd &= "Coalesce(" & _TablesName & "." & _Col_IsGhanon_TbItemHokmFormAzKarOftadegi & ",0) as " & _IsGhanon_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= "Coalesce(" & _TablesName & "." & _Col_IsOptions_TbItemHokmFormAzKarOftadegi & ",0) as " & _IsOptions_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= "Coalesce(" & _TablesName & "." & _Col_IsMisarel_TbItemHokmFormAzKarOftadegi & ",0) as " & _IsMisarel_TbItemHokmFormAzKarOftadegi & ","
                _sqlcmd &= _TablesName & "." & _Col_ID_TbUser_TbItemHokmFormAzKarOftadegi & " as " & _ID_TbUser_TbItemHokmFormAzKarOftadegi
            ' Works like the header decrypt list but starts from the qualified physical names,
            ' aliasing each to its logical name. One difference is the user ID: here it is passed
            ' with False and "", whereas the header variant passes True and "Long".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _sqlcmd &= _TablesName & "." & _Col_ID_TbItemHokmFormAzKarOftadegi & " as " & _ID_TbItemHokmFormAzKarOftadegi & ","
                ' Each call receives the physical column as its source expression and the logical
                ' name as its alias. Swapping the two would break name-based binding to the
                ' DataTable.
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_CodePardakht_TbItemHokmFormAzKarOftadegi _
                                                          , _CodePardakht_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_SharhePardakht_TbItemHokmFormAzKarOftadegi _
                                                          , _SharhePardakht_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_FiNew_TbItemHokmFormAzKarOftadegi _
                                                          , _FiNew_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_FiOld_TbItemHokmFormAzKarOftadegi _
                                                          , _FiOld_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ScoreNew_TbItemHokmFormAzKarOftadegi _
                                                          , _ScoreNew_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ScoreOld_TbItemHokmFormAzKarOftadegi _
                                                         , _ScoreOld_TbItemHokmFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHFormAzKarOftadegi _
                                                         , _ID_TbHFormAzKarOftadegi _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbItemHokmFormAzKarOftadegi_Transfer _
                                                         , _ID_TbItemHokmFormAzKarOftadegi_Transfer _
                                                         , ClsGlobal._TypeItem._Select_Hedear _
                                                         , False _
                                                         , "" _
                                                         , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sharh_TbItemHokmFormAzKarOftadegi _
                                                          , _Sharh_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_IsGhanon_TbItemHokmFormAzKarOftadegi _
                                                        , _IsGhanon_TbItemHokmFormAzKarOftadegi _
                                                        , ClsGlobal._TypeItem._Select_Hedear _
                                                        , True _
                                                        , "Long" _
                                                        , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_IsOptions_TbItemHokmFormAzKarOftadegi _
                                                        , _IsOptions_TbItemHokmFormAzKarOftadegi _
                                                        , ClsGlobal._TypeItem._Select_Hedear _
                                                        , True _
                                                        , "Long" _
                                                        , False) & ","
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_IsMisarel_TbItemHokmFormAzKarOftadegi _
                                                        , _IsMisarel_TbItemHokmFormAzKarOftadegi _
                                                        , ClsGlobal._TypeItem._Select_Hedear _
                                                        , True _
                                                        , "Long" _
                                                        , False) & ","
                ' The user ID entry closes the list without a comma and, unlike the three flags
                ' above it, is called with False and "".
                _sqlcmd &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser_TbItemHokmFormAzKarOftadegi _
                                                          , _ID_TbUser_TbItemHokmFormAzKarOftadegi _
                                                          , ClsGlobal._TypeItem._Select_Hedear _
                                                          , False _
                                                          , "" _
                                                          , False)
        End Select

        ' When no Case matches, including modes this table does not handle, the result is the
        ' empty string set at the start.
        Return _sqlcmd
    End Function

#End Region
#Region "Public Class Info Table"
    ''' <summary>
    ''' Holds one row's values as typed fields, starting from 0, empty string or False. The _Update_
    ''' markers travel alongside the values and start at _No. There is no field for SharhePardakht.
    ''' </summary>
    Public Class InfoTable

        ''' <summary>
        ''' This field is Long, but the matching DataTable column is Integer, so values above the
        ''' Integer range cannot be stored in that column.
        ''' </summary>
        Public _CodePardakht_TbItemHokmFormAzKarOftadegi As Long = 0
        Public _FiNew_TbItemHokmFormAzKarOftadegi As Long = 0
        Public _FiOld_TbItemHokmFormAzKarOftadegi As Long = 0
        Public _ScoreNew_TbItemHokmFormAzKarOftadegi As Double = 0
        Public _ScoreOld_TbItemHokmFormAzKarOftadegi As Double = 0
        ''' <summary>
        ''' The ID fields are Long here, while the matching DataTable columns are String, so moving
        ''' values between the two needs a conversion.
        ''' </summary>
        Public _ID_TbHFormAzKarOftadegi As Long = 0
        Public _ID_TbItemHokmFormAzKarOftadegi As Long = 0
        Public _ID_TbItemHokmFormAzKarOftadegi_Transfer As Long = 0
        ''' <summary>
        ''' Starts as String.Empty, which matches the "" default of the Sharh column in _BuildTable.
        ''' </summary>
        Public _Sharh_TbItemHokmFormAzKarOftadegi As String = String.Empty
        Public _IsGhanon_TbItemHokmFormAzKarOftadegi As Boolean = False
        Public _IsOptions_TbItemHokmFormAzKarOftadegi As Boolean = False
        Public _IsMisarel_TbItemHokmFormAzKarOftadegi As Boolean = False
        Public _ID_TbUser_TbItemHokmFormAzKarOftadegi As Long = 0

        ''' <summary>
        ''' Only eight fields have change markers: Sharh, the two scores, the two amounts and the
        ''' three flags. CodePardakht, the IDs and the user ID have none, so any per-field update
        ''' driven by these markers cannot cover those fields.
        ''' </summary>
        Public _Update_Sharh_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreNew_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreOld_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiNew_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiOld_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsGhanon_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsOptions_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsMisarel_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
#End Region

    ''' <summary>
    ''' Has two members with implicit values: _None is 0 and the CodePardakht item is 1. A
    ''' default-initialized variable of this type is therefore _None.
    ''' </summary>
    Public Enum _Selection
        _None
        _Item_CodePardakht_TbItemHokmFormAzKarOftadegi_MashmolKosor
    End Enum

End Class
