''' <summary>
''' Describes one stored table, named by _TablesName, under two sets of column names: logical names
''' used for the in-memory DataTable and as result aliases, and physical Col-numbered names used in
''' the stored table. The constructor builds the DataTable's columns from the logical names,
''' _ColumnName turns a logical name into its physical one, and _GetSqlCommand returns
''' comma-separated column lists for insert, copy and several select forms. Some of those select
''' forms alias physical columns back to logical names, and others route each column through
''' ClsGlobal._GetString_DecryptByPassPhrase. The nested InfoTable carries one row's values with
''' per-field update flags, and _Selection lists the selection kinds. When a column is added or
''' renamed, both name sets, every case of _GetSqlCommand and the hard-coded "Tb118." prefixes must
''' change together.
''' </summary>
Public Class ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData
    Inherits DataTable
    '----------------------------------------------------------
    ' Create table
    '----------------------------------------------------------

    Public Const _TablesName As String = "Tb118"
    '---------------------------------------------------
    Public Const _CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' Together with the constant above, these logical names become the DataTable's column names in
    ''' _BuildTable and the aliases in the captioned select lists. Each one pairs with a _Col_
    ''' constant below through _ColumnName.
    ''' </summary>
    Public Const _SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The logical names include this ID and the header ID below it, but the insert and copy lists
    ''' of _GetSqlCommand write neither column; only the select forms read them.
    ''' </summary>
    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer As String = "ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
    Public Const _Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The value starts with "Id_" while the constant's name starts with "ID_". Callers matching on
    ''' the value in _ColumnName, and the "Tb118.Id_..." text in the select lists, use the "Id_"
    ''' spelling.
    ''' </summary>
    Public Const _ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
    '---------------------------------------------------
    Public Const _Col_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2356"
    ''' <summary>
    ''' Physical column names as stored, following the one above. _ColumnName and the insert and
    ''' copy lists in _GetSqlCommand use these constants, but the select lists repeat the same Col
    ''' strings as literals, so a change here must be copied there by hand.
    ''' </summary>
    Public Const _Col_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2357"
    Public Const _Col_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2358"
    Public Const _Col_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2359"
    Public Const _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2360"
    Public Const _Col_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2361"
    Public Const _Col_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer As String = "Col2362"
    Public Const _Col_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2363"
    Public Const _Col_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2364"
    Public Const _Col_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2365"
    Public Const _Col_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2366"
    Public Const _Col_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2367"
    Public Const _Col_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2368"
    Public Const _Col_ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2422"

    ''' <summary>
    ''' Builds the columns as soon as the table is created, so an instance is ready for rows without
    ''' a further call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' _BuildTable must run only once per instance: a second call would try to add columns
        ' whose names already exist, which DataColumnCollection rejects with a
        ' DuplicateNameException.
        _BuildTable()
    End Sub

    '---------------------------------------------------------
    ' Build column table
    '---------------------------------------------------------
    Public Sub _BuildTable()
        ' The same "Tb118" text is hard-coded as the column prefix in the select lists of
        ' _GetSqlCommand, so renaming the table means editing both places.
        TableName = _TablesName

        ' The column is typed Int32, while InfoTable holds this value as a Long, so any value
        ' copied into a row must stay within the Int32 range.
        Columns.Add(_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(System.Int32))
        Columns.Add(_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(System.String))
        ' With an empty-string default, a new row holds "" instead of DBNull in this column until
        ' a value is set. Only this column and the Sharh column below get a default.
        Columns(_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).DefaultValue = ""
        ' The DataTable lists FiOld before FiNew and ScoreOld before ScoreNew, which is the
        ' reverse of the insert and copy lists. Code that reads columns by position cannot assume
        ' the two orders agree.
        Columns.Add(_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(System.Int64))
        Columns.Add(_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(System.Int64))
        Columns.Add(_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(System.Double))
        Columns.Add(_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(System.Double))
        ' Columns added without a type use the DataColumn default type, String. The three ID
        ' columns, the three Is flags and the user ID are therefore stored as text in this
        ' DataTable, while InfoTable types them as Long or Boolean.
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer)
        Columns.Add(_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, GetType(System.String))
        Columns(_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi).DefaultValue = ""
        Columns.Add(_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi)
    End Sub
    ''' <summary>
    ''' Translates a logical column name into its physical Col name, for example passing _FiNew_...
    ''' returns "Col2358". The match is on the exact string of each constant's value, so a name
    ''' spelled any other way falls through.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer : Return _Col_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer
            Case _Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
            Case _ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi : Return _Col_ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi

        End Select
        ' A name that matches none of the fourteen cases returns Nothing rather than an empty
        ' string, so callers must check for Nothing before building SQL from the result.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns a comma-separated column list for the requested statement kind, with no comma after
    ''' the last item, so a caller can wrap it in parentheses or place it after SELECT as it stands.
    ''' Any kind not listed below returns String.Empty.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _s As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' The header and value kinds return the same twelve physical names. The list leaves
            ' out the row ID (Col2361) and the header ID (Col2360), so whatever values the caller
            ' supplies must come in this exact order: FiNew before FiOld and ScoreNew before
            ' ScoreOld.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _s &= _Col_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                        '2356
                _s &= _Col_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                            '2357
                _s &= _Col_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                   '2358
                _s &= _Col_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                     '2359
                _s &= _Col_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                           '2364
                _s &= _Col_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                           '2365
                _s &= _Col_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer & ","          '2362
                _s &= _Col_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                '2363
                _s &= _Col_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                    '2366
                _s &= _Col_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                    '2367
                _s &= _Col_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                        '2368
                ' The user ID column closes the list without a trailing comma. Adding a column
                ' after it means adding a comma to this line as well.
                _s &= _Col_ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi       '2422

            ' The copy list matches the insert list minus the transfer ID (Col2362), giving eleven
            ' columns. As a result, a copied row leaves that column, the row ID and the header ID
            ' to whatever the surrounding statement supplies.
            Case ClsGlobal._Type_Value_Return._Copy
                _s &= _Col_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                       '2356
                _s &= _Col_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                            '2357
                _s &= _Col_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                    '2358
                _s &= _Col_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                   '2359
                _s &= _Col_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                           '2364
                _s &= _Col_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                          '2365
                _s &= _Col_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                             '2363
                _s &= _Col_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                    '2366
                _s &= _Col_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                                    '2367
                _s &= _Col_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi & ","                         '2368
                _s &= _Col_ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi       '2422

            ' Lists all fourteen columns by their logical names under the "Tb118." prefix,
            ' starting with the row ID, with no aliases. This form therefore reads a source whose
            ' columns carry the logical names, not the Col names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _s &= "Tb118.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"
                _s &= "Tb118.Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= "Tb118.Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"
            ' The row ID is passed through unchanged with an alias, and every other column goes
            ' through ClsGlobal._GetString_DecryptByPassPhrase with its logical name. The three Is
            ' flags and the user ID pass True and "Long" as the fourth and fifth arguments, while
            ' the rest pass False and "".
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _s &= "Tb118.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer", _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False) & ","
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi", _ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, True, "Long", False)

            ' Physical names without aliases, so result columns come back named Col2361, Col2356
            ' and so on. A caller that needs logical names must map them itself, for which
            ' _ColumnName gives the forward direction.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _s &= "Tb118.Col2361," '_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2356," '_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2357," '_SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2358," '_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2359," '_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2364," '_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2365," '_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2360," '_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2362," '_ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer
                _s &= "Tb118.Col2363," '_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2366," '_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2367," '_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2368," '_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi
                _s &= "Tb118.Col2422" '_ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi

            ' Each physical column is aliased to its logical name, so results line up with the
            ' DataTable built by _BuildTable. The row ID comes first here, whereas in the
            ' DataTable it comes after the header ID.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _s &= "Tb118.Col2361 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2361
                _s &= "Tb118.Col2356 as CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2356
                _s &= "Tb118.Col2357 as SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2357
                _s &= "Tb118.Col2358 as FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2358
                _s &= "Tb118.Col2359 as FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2359
                _s &= "Tb118.Col2364 as ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2364
                _s &= "Tb118.Col2365 as ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2365
                _s &= "Tb118.Col2360 as ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"			 '2360
                _s &= "Tb118.Col2362 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"			 '2362
                _s &= "Tb118.Col2363 as Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2363
                ' Coalesce makes a NULL flag read as the text 'False'. For example, a row whose
                ' Col2366 is NULL yields IsGhanon = 'False' rather than DBNull, and the same holds
                ' for the next two flags.
                _s &= "Coalesce(Tb118.Col2366,'False') as IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2366
                _s &= "Coalesce(Tb118.Col2367,'False') as IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2367
                _s &= "Coalesce(Tb118.Col2368,'False') as IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"   '2368
                _s &= "Tb118.Col2422 as Id_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi"   '2422

            ' This is the physical-name counterpart of the decrypt header form, and only the row
            ' ID is left unwrapped. Here the three Is flags pass True and "Boolean", and the user
            ' ID passes False and "", which differs from the arguments used in the header form
            ' above.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _s &= "Tb118.Col2361 as ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi,"			 '2361
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2356", _CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","                       '2356
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2357", _SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","                       '2357
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2358", _FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","               '2358
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2359", _FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","                  '2359
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2364", _ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","        '2364
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2365", _ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","        '2365
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2360", _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","                      '2360
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2362", _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," '2362
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2363", _Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","            '2363
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2366", _IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","   '2366
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2367", _IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","   '2367
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2368", _IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","   '2368
                _s &= ClsGlobal._GetString_DecryptByPassPhrase("Tb118.Col2422", _ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) '2422

        End Select
        ' When the selector matches no case, _s is still String.Empty, so the caller receives an
        ' empty list rather than Nothing.
        Return _s
    End Function
    ''' <summary>
    ''' Holds one row's values as typed fields with fixed defaults: zero for numbers, empty string
    ''' for Sharh and False for the flags. It has no field for SharhePardakht.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Typed Long here, while the DataTable column is Int32.
        ''' </summary>
        Public _CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Double = 0
        Public _ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Double = 0
        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _ID_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_Transfer As Long = 0
        Public _Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Boolean = False
        Public _IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Boolean = False
        Public _IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Boolean = False
        Public _ID_TbUser_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        ''' <summary>
        ''' Update flags exist only for Sharh, the two Score fields, the two Fi fields and the three
        ''' Is flags, and all of them start at _No. The code, IDs and user ID have no flag in this
        ''' class.
        ''' </summary>
        Public _Update_Sharh_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiOld_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsGhanon_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsOptions_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
    ''' <summary>
    ''' Selection kinds for this table. _None takes the underlying value 0 by default, so an
    ''' uninitialised variable of this type reads as _None.
    ''' </summary>
    Public Enum _Selection
        _None
        _Item_CodePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi_MashmolKosor
    End Enum
End Class
