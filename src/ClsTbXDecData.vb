' Describes three in-memory tables, Tb88, Tb89 and Tb90, that follow one pattern. Each class is a
' DataTable whose constructor builds an ID/Code/Text schema, with an extra Index column in Tb89
' and Tb90. Shared functions translate between three names for every column: the logical name used
' inside the DataTable, a physical ColNNNN name used in SQL against the stored table, and a
' Persian caption. GetSqlCommand joins these names into comma-separated column lists for insert
' and select statements, either aliasing physical names back to logical ones or routing values
' through ClsGlobal._GetString_DecryptByPassPhrase. Each nested InfoTable holds one row's values,
' and the classes keep no state beyond their constants and the schema built at construction.
#Region "Tb88_TbXDec_"


''' <summary>
''' Tb88 with three columns. Rows are addressed by the logical names in the _ID/_Code/_Text
''' constants, while the _Col_ constants hold the physical names that Get_ColumnName and the source
''' select lists use.
''' </summary>
Public Class ClsTbXDecData
    Inherits DataTable

    ''' <summary>
    ''' Serves both as the DataTable's TableName and as the prefix that GetSqlCommand puts on
    ''' columns in the qualified select lists, as in "Tb88.Col2015".
    ''' </summary>
    Public Const _TablesName As String = "Tb88"

    Public Const _ID_TbXDec As String = "ID_TbXDec"
    Public Const _Code_TbXDec As String = "Code_TbXDec"
    Public Const _Text_TbXDec As String = "Text_TbXDec"

    ''' <summary>
    ''' Physical column names paired one-to-one with the logical names above; renaming either side
    ''' means updating Get_ColumnName and every GetSqlCommand branch that uses it.
    ''' </summary>
    Public Const _Col_ID_TbXDec As String = "Col2015"
    Public Const _Col_Code_TbXDec As String = "Col2016"
    Public Const _Col_Text_TbXDec As String = "Col2017"

    '---------------------------- New() -----------------------------------------------
    Public Sub New()
        ' BuildTable runs once per instance here; calling it again on the same table would fail,
        ' because Columns.Add throws DuplicateNameException for a name already present.
        MyBase.New()
        BuildTable()
    End Sub
    '---------------------------- BuildTable() ----------------------------------------
    Public Sub BuildTable()
        TableName = _TablesName

        '----------------------- Tb88
        Dim col_ID_TbXDec As New DataColumn(_ID_TbXDec, GetType(Int64))
        ' With seed 1 and step 1, the first row added without an explicit ID gets 1, the next gets
        ' 2, and so on.
        col_ID_TbXDec.AutoIncrement = True
        col_ID_TbXDec.AutoIncrementSeed = 1
        col_ID_TbXDec.AutoIncrementStep = 1
        Columns.Add(col_ID_TbXDec)

        ' Set only after the ID column is added, since Columns(_ID_TbXDec) looks it up by name.
        ' The key lets Rows.Find locate a row by ID and rejects two rows with the same ID.
        PrimaryKey = New DataColumn() {Columns(_ID_TbXDec)}

        Dim col_Code_TbXDec As New DataColumn(_Code_TbXDec, GetType(Int64))
        ' Rows created through NewRow start with Code 0 and Text "" rather than DBNull when these
        ' fields are not assigned.
        col_Code_TbXDec.DefaultValue = 0
        Columns.Add(col_Code_TbXDec)
        Dim col_Text_TbXDec As New DataColumn(_Text_TbXDec, GetType(String))
        col_Text_TbXDec.DefaultValue = ""
        Columns.Add(col_Text_TbXDec)
    End Sub
    '------------------------------------ GetMaxLength ---------------------------------
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        ' Compares the logical name exactly as passed, without lowercasing: the two Int64 columns
        ' report 18 and the text column reports -1. Any other name, including a physical ColNNNN
        ' name or a caption, reaches End Function with no Return, so VB gives back the Integer
        ' default 0.
        Select Case _ColumnName
            Case _ID_TbXDec
                Return 18
            Case _Code_TbXDec
                Return 18
            Case _Text_TbXDec
                Return -1
        End Select


    End Function
    '------------------------------------ GetStringName --------------------------------
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        ' The input and the Persian captions in the case labels both pass through
        ' ClsGlobal._FixFarsi_Hokm, so a caption matches its label whenever the two normalise to
        ' the same text. The input is also lowercased, which is why the logical-name labels are
        ' lowercased too.
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower()

        ' Works in both directions, and the first matching case wins. A logical name returns its
        ' caption, a caption returns its logical name, and a short name returns the logical name.
        Select Case _ColumnName
            Case _ID_TbXDec.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXDec.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXDec.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("شرح")

                '------------------------------------------
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXDec
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXDec
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXDec


            ' Short names are the logical names with the table suffix removed: "Code_TbXDec"
            ' becomes "Code" and then "code", so input that normalises to "code" returns
            ' "Code_TbXDec". ID has no short form, and unmatched input returns String.Empty.
            Case _Code_TbXDec.Replace("_TbXDec", "").ToLower()
                Return _Code_TbXDec
            Case _Text_TbXDec.Replace("_TbXDec", "").ToLower()
                Return _Text_TbXDec

            Case Else
                Return String.Empty
        End Select
    End Function
    '------------------------------------ Get_ColumnName ------------------------------
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        ' Maps a logical name to its physical name, so "Code_TbXDec" gives "Col2016". The name is
        ' compared as passed, and anything else, such as a physical name or a caption, returns
        ' String.Empty.
        Select Case _ColumnName
            Case _ID_TbXDec
                Return _Col_ID_TbXDec
            Case _Code_TbXDec
                Return _Col_Code_TbXDec
            Case _Text_TbXDec
                Return _Col_Text_TbXDec

            Case Else
                Return String.Empty
        End Select
    End Function
    '---------------------------- GetSqlCommand() -----------------------------------------------
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As misarel.ClsGlobal._Type_Value_Return) As String


        ' Builds a single comma-separated column list in the requested shape. Enum values without
        ' a case below leave _Str untouched, so the caller receives String.Empty.
        Dim _Str As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Header and value lists are identical here and hold only Code and Text by physical
            ' name, "Col2016 , Col2017"; the ID column is not part of either insert list.
            Case ClsGlobal._Type_Value_Return._Insert_Header,
                 ClsGlobal._Type_Value_Return._insert_Value

                _Str += _Col_Code_TbXDec & " , "
                _Str += _Col_Text_TbXDec
            ' Each physical column is passed with its logical name and the same fixed flag
            ' arguments to ClsGlobal._GetString_DecryptByPassPhrase, and the returned fragments
            ' are joined with " , ".
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXDec, _Code_TbXDec, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXDec, _Text_TbXDec, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Unqualified logical names only: "ID_TbXDec , Code_TbXDec , Text_TbXDec".
            Case ClsGlobal._Type_Value_Return._Select_Header

                _Str += ClsTbXDecData._ID_TbXDec & " , "
                _Str += ClsTbXDecData._Code_TbXDec & " , "
                _Str += ClsTbXDecData._Text_TbXDec

            ' Qualifies the logical names with the table name, as in "Tb88.ID_TbXDec as
            ' ID_TbXDec". ID is a plain self-alias that never goes through the helper, while Code
            ' and Text do.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _Str += _TablesName & "." & ClsTbXDecData._ID_TbXDec & " as " & ClsTbXDecData._ID_TbXDec & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDecData._Code_TbXDec, ClsTbXDecData._Code_TbXDec, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDecData._Text_TbXDec, ClsTbXDecData._Text_TbXDec, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Table-qualified physical names with no aliases, "Tb88.Col2015 , Tb88.Col2016 ,
            ' Tb88.Col2017", so result columns keep their physical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Str += _TablesName & "." & ClsTbXDecData._Col_ID_TbXDec & " , "
                _Str += _TablesName & "." & ClsTbXDecData._Col_Code_TbXDec & " , "
                _Str += _TablesName & "." & ClsTbXDecData._Col_Text_TbXDec

            ' Aliases the same physical columns back to logical names, as in "Tb88.Col2016 as
            ' Code_TbXDec", so the result columns carry the same names BuildTable gave this
            ' DataTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                _Str += _TablesName & "." & ClsTbXDecData._Col_ID_TbXDec & " as " & ClsTbXDecData._ID_TbXDec & " , "
                _Str += _TablesName & "." & ClsTbXDecData._Col_Code_TbXDec & " as " & ClsTbXDecData._Code_TbXDec & " , "
                _Str += _TablesName & "." & ClsTbXDecData._Col_Text_TbXDec & " as " & ClsTbXDecData._Text_TbXDec

            ' Same shape as the caption branch, but Code and Text pass through the helper with the
            ' qualified physical column and the logical alias; ID stays a plain alias.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                _Str += _TablesName & "." & ClsTbXDecData._Col_ID_TbXDec & " as " & ClsTbXDecData._ID_TbXDec & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDecData._Col_Code_TbXDec, ClsTbXDecData._Code_TbXDec, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDecData._Col_Text_TbXDec, ClsTbXDecData._Text_TbXDec, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select

        Return _Str
    End Function
    '===================================== InfoTable =============================================
    Public Class InfoTable
        ''' <summary>
        ''' Plain holder for one row, with one field per logical column.
        ''' </summary>
        Public _ID_TbXDec As Int64
        Public _Code_TbXDec As Int64
        Public _Text_TbXDec As String

        Public Sub New()
            ' These defaults differ from a new DataRow's: Code starts at -1 here but 0 in the
            ' table. ID starts at 0, a value the table's auto-increment, starting at 1, does not
            ' generate.
            _ID_TbXDec = 0
            _Code_TbXDec = -1
            _Text_TbXDec = String.Empty
        End Sub
    End Class

End Class

#End Region


#Region "Tb89_TbXDEGREE_"


''' <summary>
''' Tb89, the same pattern as Tb88 plus a fourth string column, Index, which appears in the schema,
''' every lookup and every column list.
''' </summary>
Public Class ClsTbXDEGREEData
    Inherits DataTable

    Public Const _TablesName As String = "Tb89"

    Public Const _ID_TbXDEGREE As String = "ID_TbXDEGREE"
    Public Const _Code_TbXDEGREE As String = "Code_TbXDEGREE"
    ''' <summary>
    ''' The logical names are spelled with an upper-case X ("TeXt", "IndeX"). _GetStringName
    ''' lowercases before matching, so "text_tbxdegree" and the short "text" both resolve to this
    ''' constant, but GetMaxLength and Get_ColumnName compare against it unchanged.
    ''' </summary>
    Public Const _Text_TbXDEGREE As String = "TeXt_TbXDEGREE"
    Public Const _Index_TbXDEGREE As String = "IndeX_TbXDEGREE"

    ''' <summary>
    ''' Physical names run from Col2017 to Col2020. "Col2017" is also the physical name used for
    ''' Tb88's text column, and the qualified select lists tell the two apart through the table-name
    ''' prefix.
    ''' </summary>
    Public Const _Col_ID_TbXDEGREE As String = "Col2017"
    Public Const _Col_Code_TbXDEGREE As String = "Col2018"
    Public Const _Col_Text_TbXDEGREE As String = "Col2019"
    Public Const _Col_Index_TbXDEGREE As String = "Col2020"

    '---------------------------- New() -----------------------------------------------
    Public Sub New()
        MyBase.New()
        BuildTable()
    End Sub
    '---------------------------- BuildTable() ----------------------------------------
    Public Sub BuildTable()
        TableName = _TablesName

        '----------------------- Tb89
        Dim col_ID_TbXDEGREE As New DataColumn(_ID_TbXDEGREE, GetType(Int64))
        col_ID_TbXDEGREE.AutoIncrement = True
        col_ID_TbXDEGREE.AutoIncrementSeed = 1
        col_ID_TbXDEGREE.AutoIncrementStep = 1
        Columns.Add(col_ID_TbXDEGREE)

        PrimaryKey = New DataColumn() {Columns(_ID_TbXDEGREE)}

        Dim col_Code_TbXDEGREE As New DataColumn(_Code_TbXDEGREE, GetType(Int64))
        col_Code_TbXDEGREE.DefaultValue = 0
        Columns.Add(col_Code_TbXDEGREE)
        Dim col_Text_TbXDEGREE As New DataColumn(_Text_TbXDEGREE, GetType(String))
        col_Text_TbXDEGREE.DefaultValue = ""
        Columns.Add(col_Text_TbXDEGREE)
        ' Added last, so Index is the fourth column after ID, Code and Text; like Text, it
        ' defaults to "".
        Dim col_Index_TbXDEGREE As New DataColumn(_Index_TbXDEGREE, GetType(String))
        col_Index_TbXDEGREE.DefaultValue = ""
        Columns.Add(col_Index_TbXDEGREE)
    End Sub
    '------------------------------------ GetMaxLength ---------------------------------
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        ' Same rule as Tb88, with Index also reporting -1; any unlisted name falls through to 0.
        Select Case _ColumnName
            Case _ID_TbXDEGREE
                Return 18
            Case _Code_TbXDEGREE
                Return 18
            Case _Text_TbXDEGREE
                Return -1
            Case _Index_TbXDEGREE
                Return -1
        End Select


    End Function
    '------------------------------------ GetStringName --------------------------------
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower()

        Select Case _ColumnName
            Case _ID_TbXDEGREE.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXDEGREE.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXDEGREE.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            ' Index has its own caption, and the second block maps that caption back to the
            ' logical name.
            Case _Index_TbXDEGREE.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("جستجو")

                '------------------------------------------
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXDEGREE
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXDEGREE
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXDEGREE
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXDEGREE


            ' Only the exact suffix "_TbXDEGREE" is removed, so "TeXt_TbXDEGREE" becomes "TeXt"
            ' and then "text", and "IndeX_TbXDEGREE" becomes "index".
            Case _Code_TbXDEGREE.Replace("_TbXDEGREE", "").ToLower()
                Return _Code_TbXDEGREE
            Case _Text_TbXDEGREE.Replace("_TbXDEGREE", "").ToLower()
                Return _Text_TbXDEGREE
            Case _Index_TbXDEGREE.Replace("_TbXDEGREE", "").ToLower()
                Return _Index_TbXDEGREE

            Case Else
                Return String.Empty
        End Select
    End Function
    '------------------------------------ Get_ColumnName ------------------------------
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        ' Index maps to "Col2020"; unknown names return String.Empty.
        Select Case _ColumnName
            Case _ID_TbXDEGREE
                Return _Col_ID_TbXDEGREE
            Case _Code_TbXDEGREE
                Return _Col_Code_TbXDEGREE
            Case _Text_TbXDEGREE
                Return _Col_Text_TbXDEGREE
            Case _Index_TbXDEGREE
                Return _Col_Index_TbXDEGREE

            Case Else
                Return String.Empty
        End Select
    End Function
    '---------------------------- GetSqlCommand() -----------------------------------------------
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As misarel.ClsGlobal._Type_Value_Return) As String


        Dim _Str As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Three physical columns, "Col2018 , Col2019 , Col2020"; ID (Col2017) is left out, as
            ' it is in Tb88.
            Case ClsGlobal._Type_Value_Return._Insert_Header,
                 ClsGlobal._Type_Value_Return._insert_Value

                _Str += _Col_Code_TbXDEGREE & " , "
                _Str += _Col_Text_TbXDEGREE & " , "
                _Str += _Col_Index_TbXDEGREE
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXDEGREE, _Code_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXDEGREE, _Text_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXDEGREE, _Index_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Header

                _Str += ClsTbXDEGREEData._ID_TbXDEGREE & " , "
                _Str += ClsTbXDEGREEData._Code_TbXDEGREE & " , "
                _Str += ClsTbXDEGREEData._Text_TbXDEGREE & " , "
                _Str += ClsTbXDEGREEData._Index_TbXDEGREE

            ' ID is qualified and self-aliased, while Code, Text and Index go through the helper
            ' using the table-qualified logical names.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _Str += _TablesName & "." & ClsTbXDEGREEData._ID_TbXDEGREE & " as " & ClsTbXDEGREEData._ID_TbXDEGREE & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDEGREEData._Code_TbXDEGREE, ClsTbXDEGREEData._Code_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDEGREEData._Text_TbXDEGREE, ClsTbXDEGREEData._Text_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDEGREEData._Index_TbXDEGREE, ClsTbXDEGREEData._Index_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Gives "Tb89.Col2017 , Tb89.Col2018 , Tb89.Col2019 , Tb89.Col2020".
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_ID_TbXDEGREE & " , "
                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_Code_TbXDEGREE & " , "
                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_Text_TbXDEGREE & " , "
                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_Index_TbXDEGREE

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_ID_TbXDEGREE & " as " & ClsTbXDEGREEData._ID_TbXDEGREE & " , "
                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_Code_TbXDEGREE & " as " & ClsTbXDEGREEData._Code_TbXDEGREE & " , "
                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_Text_TbXDEGREE & " as " & ClsTbXDEGREEData._Text_TbXDEGREE & " , "
                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_Index_TbXDEGREE & " as " & ClsTbXDEGREEData._Index_TbXDEGREE

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' Every fragment except the last ends with " , ". A new column must be added with
                ' its separator moved, or the list ends with a dangling comma or runs two columns
                ' together.
                _Str += _TablesName & "." & ClsTbXDEGREEData._Col_ID_TbXDEGREE & " as " & ClsTbXDEGREEData._ID_TbXDEGREE & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDEGREEData._Col_Code_TbXDEGREE, ClsTbXDEGREEData._Code_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDEGREEData._Col_Text_TbXDEGREE, ClsTbXDEGREEData._Text_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXDEGREEData._Col_Index_TbXDEGREE, ClsTbXDEGREEData._Index_TbXDEGREE, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select

        Return _Str
    End Function
    '===================================== InfoTable =============================================
    Public Class InfoTable
        ''' <summary>
        ''' One row of Tb89, with one field per logical column, including Index.
        ''' </summary>
        Public _ID_TbXDEGREE As Int64
        Public _Code_TbXDEGREE As Int64
        Public _Text_TbXDEGREE As String
        Public _Index_TbXDEGREE As String

        Public Sub New()
            ' Code starts at -1 and both string fields start empty, matching the Tb88 holder's
            ' conventions.
            _ID_TbXDEGREE = 0
            _Code_TbXDEGREE = -1
            _Text_TbXDEGREE = String.Empty
            _Index_TbXDEGREE = String.Empty
        End Sub
    End Class

End Class

#End Region


#Region "Tb90_TbXEduField_"


''' <summary>
''' Tb90, with the same four-column shape as Tb89; its logical names use ordinary casing, and its
''' physical names run from Col2021 to Col2024.
''' </summary>
Public Class ClsTbXEduFieldData
    Inherits DataTable

    Public Const _TablesName As String = "Tb90"

    Public Const _ID_TbXEduField As String = "ID_TbXEduField"
    Public Const _Code_TbXEduField As String = "Code_TbXEduField"
    Public Const _Text_TbXEduField As String = "Text_TbXEduField"
    Public Const _Index_TbXEduField As String = "Index_TbXEduField"

    ''' <summary>
    ''' Col2021 is the ID's physical name and, as in the other tables, appears only in the select
    ''' lists, never in the insert lists.
    ''' </summary>
    Public Const _Col_ID_TbXEduField As String = "Col2021"
    Public Const _Col_Code_TbXEduField As String = "Col2022"
    Public Const _Col_Text_TbXEduField As String = "Col2023"
    Public Const _Col_Index_TbXEduField As String = "Col2024"

    '---------------------------- New() -----------------------------------------------
    Public Sub New()
        MyBase.New()
        BuildTable()
    End Sub
    '---------------------------- BuildTable() ----------------------------------------
    Public Sub BuildTable()
        TableName = _TablesName

        '----------------------- Tb90
        Dim col_ID_TbXEduField As New DataColumn(_ID_TbXEduField, GetType(Int64))
        col_ID_TbXEduField.AutoIncrement = True
        col_ID_TbXEduField.AutoIncrementSeed = 1
        col_ID_TbXEduField.AutoIncrementStep = 1
        Columns.Add(col_ID_TbXEduField)

        ' As in the other tables, the key can only be set once the ID column exists in Columns.
        PrimaryKey = New DataColumn() {Columns(_ID_TbXEduField)}

        Dim col_Code_TbXEduField As New DataColumn(_Code_TbXEduField, GetType(Int64))
        col_Code_TbXEduField.DefaultValue = 0
        Columns.Add(col_Code_TbXEduField)
        Dim col_Text_TbXEduField As New DataColumn(_Text_TbXEduField, GetType(String))
        col_Text_TbXEduField.DefaultValue = ""
        Columns.Add(col_Text_TbXEduField)
        ' Index is the fourth column and defaults to "" for rows created through NewRow.
        Dim col_Index_TbXEduField As New DataColumn(_Index_TbXEduField, GetType(String))
        col_Index_TbXEduField.DefaultValue = ""
        Columns.Add(col_Index_TbXEduField)
    End Sub
    '------------------------------------ GetMaxLength ---------------------------------
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        ' Int64 columns report 18 and string columns -1; any other name returns 0 by falling off
        ' the end.
        Select Case _ColumnName
            Case _ID_TbXEduField
                Return 18
            Case _Code_TbXEduField
                Return 18
            Case _Text_TbXEduField
                Return -1
            Case _Index_TbXEduField
                Return -1
        End Select


    End Function
    '------------------------------------ GetStringName --------------------------------
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        ' Normalises and lowercases the input before matching, so the logical-name labels must
        ' stay lowercased to match.
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower()

        Select Case _ColumnName
            Case _ID_TbXEduField.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXEduField.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXEduField.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXEduField.ToLower()
                Return ClsGlobal._FixFarsi_Hokm("جستجو")

                '------------------------------------------
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXEduField
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXEduField
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXEduField
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXEduField


            ' Short forms are "code", "text" and "index", each returning the full logical name; ID
            ' has none.
            Case _Code_TbXEduField.Replace("_TbXEduField", "").ToLower()
                Return _Code_TbXEduField
            Case _Text_TbXEduField.Replace("_TbXEduField", "").ToLower()
                Return _Text_TbXEduField
            Case _Index_TbXEduField.Replace("_TbXEduField", "").ToLower()
                Return _Index_TbXEduField

            Case Else
                Return String.Empty
        End Select
    End Function
    '------------------------------------ Get_ColumnName ------------------------------
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        ' For example, "Index_TbXEduField" gives "Col2024"; a caption or short name returns
        ' String.Empty.
        Select Case _ColumnName
            Case _ID_TbXEduField
                Return _Col_ID_TbXEduField
            Case _Code_TbXEduField
                Return _Col_Code_TbXEduField
            Case _Text_TbXEduField
                Return _Col_Text_TbXEduField
            Case _Index_TbXEduField
                Return _Col_Index_TbXEduField

            Case Else
                Return String.Empty
        End Select
    End Function
    '---------------------------- GetSqlCommand() -----------------------------------------------
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As misarel.ClsGlobal._Type_Value_Return) As String


        Dim _Str As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Gives "Col2022 , Col2023 , Col2024".
            Case ClsGlobal._Type_Value_Return._Insert_Header,
                 ClsGlobal._Type_Value_Return._insert_Value

                _Str += _Col_Code_TbXEduField & " , "
                _Str += _Col_Text_TbXEduField & " , "
                _Str += _Col_Index_TbXEduField
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXEduField, _Code_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXEduField, _Text_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXEduField, _Index_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Header

                _Str += ClsTbXEduFieldData._ID_TbXEduField & " , "
                _Str += ClsTbXEduFieldData._Code_TbXEduField & " , "
                _Str += ClsTbXEduFieldData._Text_TbXEduField & " , "
                _Str += ClsTbXEduFieldData._Index_TbXEduField

            ' The ID passes through unchanged, as "Tb90.ID_TbXEduField as ID_TbXEduField".
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _Str += _TablesName & "." & ClsTbXEduFieldData._ID_TbXEduField & " as " & ClsTbXEduFieldData._ID_TbXEduField & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXEduFieldData._Code_TbXEduField, ClsTbXEduFieldData._Code_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXEduFieldData._Text_TbXEduField, ClsTbXEduFieldData._Text_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXEduFieldData._Index_TbXEduField, ClsTbXEduFieldData._Index_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_ID_TbXEduField & " , "
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_Code_TbXEduField & " , "
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_Text_TbXEduField & " , "
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_Index_TbXEduField

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                ' Produces "Tb90.Col2021 as ID_TbXEduField , Tb90.Col2022 as Code_TbXEduField ,
                ' Tb90.Col2023 as Text_TbXEduField , Tb90.Col2024 as Index_TbXEduField".
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_ID_TbXEduField & " as " & ClsTbXEduFieldData._ID_TbXEduField & " , "
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_Code_TbXEduField & " as " & ClsTbXEduFieldData._Code_TbXEduField & " , "
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_Text_TbXEduField & " as " & ClsTbXEduFieldData._Text_TbXEduField & " , "
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_Index_TbXEduField & " as " & ClsTbXEduFieldData._Index_TbXEduField

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' Only the ID avoids ClsGlobal._GetString_DecryptByPassPhrase; the other three
                ' columns go through it, each with its logical alias.
                _Str += _TablesName & "." & ClsTbXEduFieldData._Col_ID_TbXEduField & " as " & ClsTbXEduFieldData._ID_TbXEduField & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXEduFieldData._Col_Code_TbXEduField, ClsTbXEduFieldData._Code_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXEduFieldData._Col_Text_TbXEduField, ClsTbXEduFieldData._Text_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str += misarel.ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & ClsTbXEduFieldData._Col_Index_TbXEduField, ClsTbXEduFieldData._Index_TbXEduField, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select

        Return _Str
    End Function
    '===================================== InfoTable =============================================
    Public Class InfoTable
        ''' <summary>
        ''' One row of Tb90, with one field per logical column.
        ''' </summary>
        Public _ID_TbXEduField As Int64
        Public _Code_TbXEduField As Int64
        Public _Text_TbXEduField As String
        Public _Index_TbXEduField As String

        Public Sub New()
            ' Defaults are ID 0, Code -1 and empty strings, the same as the other two holders.
            _ID_TbXEduField = 0
            _Code_TbXEduField = -1
            _Text_TbXEduField = String.Empty
            _Index_TbXEduField = String.Empty
        End Sub
    End Class

End Class

#End Region
