' Defines three DataTable subclasses, one per database table, each pairing a logical column name
' with a physical column name and building the matching in-memory schema. Constructing one runs
' BuildTable, which adds an auto-numbered Int64 key and value columns with defaults. The Shared
' members need no instance: Get_ColumnName turns a logical name into its physical column,
' _GetStringName translates between logical names, display captions and short names, and
' GetSqlCommand assembles comma-separated column lists for inserts and selects in plain, aliased
' or decrypting form. The decrypting forms hand each column to
' ClsGlobal._GetString_DecryptByPassPhrase, and every caption passes through
' ClsGlobal._FixFarsi_Hokm. The only state the members share is the set of name constants, which
' all of them read.
Imports System
Imports System.Data

''' <summary>
''' Schema and SQL helpers for Tb104. Instances hold rows in memory. The Shared members work from
''' the constants alone, so they can be called without constructing a table.
''' </summary>
Public Class ClsTbXProvData
    Inherits DataTable
    ''' <summary>
    ''' Physical table name. It is also the DataTable.TableName and the qualifier in the
    ''' table-prefixed select lists that GetSqlCommand builds.
    ''' </summary>
    Public Const _TablesName As String = "Tb104"
    ''' <summary>
    ''' Logical column names. The DataTable columns, the InfoTable fields and the aliases in the
    ''' captioned select lists all use these exact strings.
    ''' </summary>
    Public Const _ID_TbXProv As String = "ID_TbXProv"
    Public Const _Code_TbXProv As String = "Code_TbXProv"
    Public Const _Text_TbXProv As String = "Text_TbXProv"
    Public Const _Index_TbXProv As String = "Index_TbXProv"
    Public Const _Prov_TbXProv As String = "Prov_TbXProv"

    ''' <summary>
    ''' Physical column names. Get_ColumnName maps each logical name above to the constant here with
    ''' the same suffix, and the Source modes of GetSqlCommand select these names.
    ''' </summary>
    Public Const _Col_ID_TbXProv As String = "Col2079"
    Public Const _Col_Code_TbXProv As String = "Col2080"
    Public Const _Col_Text_TbXProv As String = "Col2081"
    Public Const _Col_Index_TbXProv As String = "Col2082"
    Public Const _Col_Prov_TbXProv As String = "Col2083"

    ''' <summary>
    ''' The schema is built in the constructor, so every instance has its five columns and primary
    ''' key before any row is added.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Adds the columns in a fixed order: ID, Code, Text, Index, Prov. The insert and select lists
    ''' in GetSqlCommand follow the same order. A second call on the same instance would try to add
    ''' column names already in the collection, which DataColumnCollection rejects.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName
        Dim col As DataColumn

        ' The DataTable numbers this key itself. With seed 1 and step 1, the first three rows
        ' added without an ID get 1, 2 and 3.
        col = New DataColumn(_ID_TbXProv, GetType(System.Int64))
        col.AutoIncrement = True
        col.AutoIncrementSeed = 1
        col.AutoIncrementStep = 1
        Columns.Add(col)

        ' The key is set right after the ID column is added, because Columns(_ID_TbXProv) must
        ' already find that column. Once set, the table rejects two rows with the same ID and
        ' Rows.Find can look rows up by ID.
        PrimaryKey = New DataColumn() {Columns(_ID_TbXProv)}

        ' Each non-key column has a default, so a new row starts with 0 for numbers and an empty
        ' string for text rather than DBNull.
        col = New DataColumn(_Code_TbXProv, GetType(System.Int64))
        col.DefaultValue = 0
        Columns.Add(col)

        col = New DataColumn(_Text_TbXProv, GetType(System.String))
        col.DefaultValue = ""
        Columns.Add(col)

        col = New DataColumn(_Index_TbXProv, GetType(System.String))
        col.DefaultValue = ""
        Columns.Add(col)

        ' Prov is the one column this table has beyond the four it shares with the other two
        ' classes here. It appears again in every member below.
        col = New DataColumn(_Prov_TbXProv, GetType(System.Int64))
        col.DefaultValue = 0
        Columns.Add(col)

    End Sub
    ''' <summary>
    ''' Matches the logical name exactly and case-sensitively. It gives 18 for the three Int64
    ''' columns and -1 for the two String columns.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXProv
                Return 18
            Case _Code_TbXProv
                Return 18
            Case _Text_TbXProv
                Return -1
            Case _Index_TbXProv
                Return -1
            Case _Prov_TbXProv
                Return 18

        End Select

    End Function
    ''' <summary>
    ''' Two-way lookup between logical names and display captions, plus short names. "CODE_TBXPROV"
    ''' and "code_tbxprov" both give Code's caption, and passing that caption back gives
    ''' "Code_TbXProv". An unmatched string gives String.Empty.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        ' The input goes through the same ClsGlobal._FixFarsi_Hokm helper that is applied to the
        ' caption literals in the Case clauses. Input and captions are therefore compared in the
        ' same normalised form before the lowercasing.
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName
            Case _ID_TbXProv.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXProv.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXProv.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXProv.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case _Prov_TbXProv.ToLower
                Return ClsGlobal._FixFarsi_Hokm("استان قبل")
            ' Reverse direction: a caption returns its logical name. Only the input is lowercased,
            ' so these clauses match only while the caption literals contain no uppercase letters.
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXProv
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXProv
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXProv
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXProv
            Case ClsGlobal._FixFarsi_Hokm("استان قبل")
                Return _Prov_TbXProv
            ' Short form: the logical name with its suffix removed and lowercased. For example,
            ' "Code" becomes "code" and returns "Code_TbXProv". ID has no short-form clause, so
            ' "id" falls through to String.Empty.
            Case _Code_TbXProv.Replace("_TbXProv", "").ToLower
                Return _Code_TbXProv
            Case _Text_TbXProv.Replace("_TbXProv", "").ToLower
                Return _Text_TbXProv
            Case _Index_TbXProv.Replace("_TbXProv", "").ToLower
                Return _Index_TbXProv
            Case _Prov_TbXProv.Replace("_TbXProv", "").ToLower
                Return _Prov_TbXProv
        End Select

        ' Reached when no clause matched. Callers get String.Empty instead of an exception and
        ' must check for it.
        Return String.Empty
    End Function
    ''' <summary>
    ''' Maps a logical name to its physical column name by exact, case-sensitive match, unlike
    ''' _GetStringName, which lowercases its input. So "Code_TbXProv" gives "Col2080", while
    ''' "code_tbxprov" gives String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _ID_TbXProv
                Return _Col_ID_TbXProv
            Case _Code_TbXProv
                Return _Col_Code_TbXProv
            Case _Text_TbXProv
                Return _Col_Text_TbXProv
            Case _Index_TbXProv
                Return _Col_Index_TbXProv
            Case _Prov_TbXProv
                Return _Col_Prov_TbXProv
        End Select

        Return String.Empty
    End Function
    ''' <summary>
    ''' Plain holder for one row's values: one public field per logical column, named like the
    ''' constants.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXProv As Int64 = 0
        ''' <summary>
        ''' Code and Prov start at -1, while BuildTable gives the matching DataTable columns a
        ''' default of 0. A fresh InfoTable and a fresh DataRow therefore do not hold the same
        ''' values.
        ''' </summary>
        Public _Code_TbXProv As Int64 = -1
        Public _Text_TbXProv As String = String.Empty
        Public _Index_TbXProv As String = String.Empty
        Public _Prov_TbXProv As Int64 = -1

    End Class
    ''' <summary>
    ''' Returns only a comma-separated column list for the requested mode. The caller splices it
    ''' into a full statement.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        ' The function name serves as the result variable. Starting from String.Empty means any
        ' mode without a Case below returns an empty list.
        GetSqlCommand = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Both insert modes give the same list. It leaves out the ID column and keeps
            ' BuildTable's order: "Col2080 , Col2081 , Col2082 , Col2083".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

                GetSqlCommand &= _Col_Code_TbXProv & " , " & _
                                _Col_Text_TbXProv & " , " & _
                                _Col_Index_TbXProv & " , " & _
                                _Col_Prov_TbXProv

            ' Same four columns in the same order, each wrapped by the decrypt helper. The bare
            ' physical name is the source and the logical name is the second argument.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXProv, _Code_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXProv, _Text_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXProv, _Index_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(_Col_Prov_TbXProv, _Prov_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Unqualified logical names with ID included, giving five entries against four in the
            ' insert lists.
            Case ClsGlobal._Type_Value_Return._Select_Header

                GetSqlCommand &= _ID_TbXProv & " , " & _
                                _Code_TbXProv & " , " & _
                                _Text_TbXProv & " , " & _
                                _Index_TbXProv & " , " & _
                                _Prov_TbXProv

            ' ID is emitted as "Tb104.ID_TbXProv as ID_TbXProv". The other four go through the
            ' decrypt helper, with the table-qualified logical name as source and the bare logical
            ' name as second argument.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                GetSqlCommand &= String.Format("{0}.{1} as {1} , ", _TablesName, _ID_TbXProv) & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Code_TbXProv), _Code_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Text_TbXProv), _Text_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Index_TbXProv), _Index_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Prov_TbXProv), _Prov_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Table-qualified physical columns with no aliases, e.g. "Tb104.Col2079 ,
            ' Tb104.Col2080 , ...". Result columns come back under the physical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                GetSqlCommand &= String.Format("{0}.{1} , ", _TablesName, _Col_ID_TbXProv) & _
                                    String.Format("{0}.{1} , ", _TablesName, _Col_Code_TbXProv) & _
                                    String.Format("{0}.{1} , ", _TablesName, _Col_Text_TbXProv) & _
                                    String.Format("{0}.{1} , ", _TablesName, _Col_Index_TbXProv) & _
                                    String.Format("{0}.{1}", _TablesName, _Col_Prov_TbXProv)

            ' Same columns aliased to the logical names, e.g. "Tb104.Col2079 as ID_TbXProv ,
            ' Tb104.Col2080 as Code_TbXProv , ...". The result columns then carry the names
            ' BuildTable gives the DataTable columns.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                GetSqlCommand &= String.Format("{0}.{1} as {2} , ", _TablesName, _Col_ID_TbXProv, _ID_TbXProv) & _
                                    String.Format("{0}.{1} as {2} , ", _TablesName, _Col_Code_TbXProv, _Code_TbXProv) & _
                                    String.Format("{0}.{1} as {2} , ", _TablesName, _Col_Text_TbXProv, _Text_TbXProv) & _
                                    String.Format("{0}.{1} as {2} , ", _TablesName, _Col_Index_TbXProv, _Index_TbXProv) & _
                                    String.Format("{0}.{1} as {2}", _TablesName, _Col_Prov_TbXProv, _Prov_TbXProv)

            ' Like the captioned list, but only ID is aliased directly. The other four are passed
            ' to the decrypt helper as qualified physical names, with the logical name as second
            ' argument.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                GetSqlCommand &= String.Format("{0}.{1} as {2} , ", _TablesName, _Col_ID_TbXProv, _ID_TbXProv) & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Code_TbXProv), _Code_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Text_TbXProv), _Text_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Index_TbXProv), _Index_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Prov_TbXProv), _Prov_TbXProv, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


        End Select

    End Function

End Class
''' <summary>
''' Same pattern as ClsTbXProvData, for Tb105, with four columns and no Prov. Each member below
''' differs from its counterpart only in names and in that missing column.
''' </summary>
Public Class ClsTbXRastehData
    Inherits DataTable
    ''' <summary>
    ''' Physical name of this table. It is used for TableName and as the qualifier in
    ''' GetSqlCommand's prefixed lists.
    ''' </summary>
    Public Const _TablesName As String = "Tb105"
    Public Const _ID_TbXRasteh As String = "ID_TbXRasteh"
    Public Const _Code_TbXRasteh As String = "Code_TbXRasteh"
    Public Const _Text_TbXRasteh As String = "Text_TbXRasteh"
    Public Const _Index_TbXRasteh As String = "Index_TbXRasteh"

    ''' <summary>
    ''' Physical names for Tb105. Only Get_ColumnName pairs them with the logical names, so a new
    ''' column needs a constant in both groups and a Case there.
    ''' </summary>
    Public Const _Col_ID_TbXRasteh As String = "Col2084"
    Public Const _Col_Code_TbXRasteh As String = "Col2085"
    Public Const _Col_Text_TbXRasteh As String = "Col2086"
    Public Const _Col_Index_TbXRasteh As String = "Col2087"

    ''' <summary>
    ''' Building the schema here means every instance starts with four columns and a key.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub
    Public Sub BuildTable()
        Me.TableName = _TablesName
        Dim col As DataColumn

        ' Auto-numbered key: seed 1 and step 1 give new rows 1, 2, 3 and so on unless a value is
        ' supplied.
        col = New DataColumn(_ID_TbXRasteh, GetType(System.Int64))
        col.AutoIncrement = True
        col.AutoIncrementSeed = 1
        col.AutoIncrementStep = 1
        Columns.Add(col)

        ' Must come after the ID column's Add, since looking the column up by name finds nothing
        ' before that.
        PrimaryKey = New DataColumn() {Columns(_ID_TbXRasteh)}

        ' Defaults of 0 and empty string keep new rows free of DBNull in the value columns.
        col = New DataColumn(_Code_TbXRasteh, GetType(System.Int64))
        col.DefaultValue = 0
        Columns.Add(col)

        col = New DataColumn(_Text_TbXRasteh, GetType(System.String))
        col.DefaultValue = ""
        Columns.Add(col)

        col = New DataColumn(_Index_TbXRasteh, GetType(System.String))
        col.DefaultValue = ""
        Columns.Add(col)

    End Sub
    ''' <summary>
    ''' Exact, case-sensitive match: 18 for the two Int64 columns, -1 for the two String columns.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXRasteh
                Return 18
            Case _Code_TbXRasteh
                Return 18
            Case _Text_TbXRasteh
                Return -1
            Case _Index_TbXRasteh
                Return -1

        End Select

    End Function
    ''' <summary>
    ''' Uses the same captions as the other classes in this file. A caption therefore resolves to
    ''' this class's logical name only when this class's method is the one called.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        ' Normalised and lowercased first, so logical names match in any letter case.
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName
            Case _ID_TbXRasteh.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXRasteh.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXRasteh.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXRasteh.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")
            ' Reverse lookup from caption to logical name. As before, these clauses rely on the
            ' caption literals having no uppercase letters.
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXRasteh
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXRasteh
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXRasteh
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXRasteh
            ' Short forms "code", "text" and "index" return the full logical names. ID has no
            ' short form.
            Case _Code_TbXRasteh.Replace("_TbXRasteh", "").ToLower
                Return _Code_TbXRasteh
            Case _Text_TbXRasteh.Replace("_TbXRasteh", "").ToLower
                Return _Text_TbXRasteh
            Case _Index_TbXRasteh.Replace("_TbXRasteh", "").ToLower
                Return _Index_TbXRasteh
        End Select

        ' No match gives String.Empty.
        Return String.Empty
    End Function
    ''' <summary>
    ''' Case-sensitive, unlike _GetStringName. "Text_TbXRasteh" gives "Col2086", but
    ''' "text_tbxrasteh" gives String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _ID_TbXRasteh
                Return _Col_ID_TbXRasteh
            Case _Code_TbXRasteh
                Return _Col_Code_TbXRasteh
            Case _Text_TbXRasteh
                Return _Col_Text_TbXRasteh
            Case _Index_TbXRasteh
                Return _Col_Index_TbXRasteh
        End Select

        Return String.Empty
    End Function
    ''' <summary>
    ''' Row value holder. Code starts at -1, while the DataTable column defaults to 0.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXRasteh As Int64 = 0
        Public _Code_TbXRasteh As Int64 = -1
        Public _Text_TbXRasteh As String = String.Empty
        Public _Index_TbXRasteh As String = String.Empty

    End Class
    ''' <summary>
    ''' Column lists for the same modes as the other classes. Any unlisted mode returns
    ''' String.Empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        GetSqlCommand = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Three columns with ID left out: "Col2085 , Col2086 , Col2087".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

                GetSqlCommand &= _Col_Code_TbXRasteh & " , " & _
                                _Col_Text_TbXRasteh & " , " & _
                                _Col_Index_TbXRasteh

            ' The same three columns, each wrapped by the decrypt helper with the logical name as
            ' second argument.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXRasteh, _Code_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXRasteh, _Text_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXRasteh, _Index_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Four unqualified logical names, including ID.
            Case ClsGlobal._Type_Value_Return._Select_Header

                GetSqlCommand &= _ID_TbXRasteh & " , " & _
                                _Code_TbXRasteh & " , " & _
                                _Text_TbXRasteh & " , " & _
                                _Index_TbXRasteh

            ' ID is aliased to itself under the table qualifier. The other three go through the
            ' decrypt helper with table-qualified logical names.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                GetSqlCommand &= String.Format("{0}.{1} as {1} , ", _TablesName, _ID_TbXRasteh) & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Code_TbXRasteh), _Code_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Text_TbXRasteh), _Text_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Index_TbXRasteh), _Index_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Qualified physical names with no aliases, e.g. "Tb105.Col2084 , Tb105.Col2085 ,
            ' ...".
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                GetSqlCommand &= String.Format("{0}.{1} , ", _TablesName, _Col_ID_TbXRasteh) & _
                                    String.Format("{0}.{1} , ", _TablesName, _Col_Code_TbXRasteh) & _
                                    String.Format("{0}.{1} , ", _TablesName, _Col_Text_TbXRasteh) & _
                                    String.Format("{0}.{1}", _TablesName, _Col_Index_TbXRasteh)

            ' Aliased to logical names, e.g. "Tb105.Col2084 as ID_TbXRasteh , ...", so the result
            ' columns match this DataTable's names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                GetSqlCommand &= String.Format("{0}.{1} as {2} , ", _TablesName, _Col_ID_TbXRasteh, _ID_TbXRasteh) & _
                                    String.Format("{0}.{1} as {2} , ", _TablesName, _Col_Code_TbXRasteh, _Code_TbXRasteh) & _
                                    String.Format("{0}.{1} as {2} , ", _TablesName, _Col_Text_TbXRasteh, _Text_TbXRasteh) & _
                                    String.Format("{0}.{1} as {2}", _TablesName, _Col_Index_TbXRasteh, _Index_TbXRasteh)

            ' Only ID is aliased directly. The other three are decrypt-wrapped qualified physical
            ' names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                GetSqlCommand &= String.Format("{0}.{1} as {2} , ", _TablesName, _Col_ID_TbXRasteh, _ID_TbXRasteh) & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Code_TbXRasteh), _Code_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Text_TbXRasteh), _Text_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Index_TbXRasteh), _Index_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


        End Select

    End Function

End Class
''' <summary>
''' Same pattern again, for Tb106, with the same four-column layout as ClsTbXRastehData and physical
''' names Col2088 to Col2091.
''' </summary>
Public Class ClsTbXRESHJOBData
    Inherits DataTable
    ''' <summary>
    ''' Physical table name. It is used for TableName and as the qualifier in GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb106"
    Public Const _ID_TbXRESHJOB As String = "ID_TbXRESHJOB"
    Public Const _Code_TbXRESHJOB As String = "Code_TbXRESHJOB"
    Public Const _Text_TbXRESHJOB As String = "Text_TbXRESHJOB"
    Public Const _Index_TbXRESHJOB As String = "Index_TbXRESHJOB"

    ''' <summary>
    ''' Physical column names. Get_ColumnName is the only place that pairs them with the logical
    ''' names above.
    ''' </summary>
    Public Const _Col_ID_TbXRESHJOB As String = "Col2088"
    Public Const _Col_Code_TbXRESHJOB As String = "Col2089"
    Public Const _Col_Text_TbXRESHJOB As String = "Col2090"
    Public Const _Col_Index_TbXRESHJOB As String = "Col2091"

    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Adds ID, Code, Text and Index in that order, matching the order of GetSqlCommand's lists.
    ''' Calling it twice on one instance would repeat column names.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName
        Dim col As DataColumn

        ' Auto-numbered key starting at 1 and stepping by 1.
        col = New DataColumn(_ID_TbXRESHJOB, GetType(System.Int64))
        col.AutoIncrement = True
        col.AutoIncrementSeed = 1
        col.AutoIncrementStep = 1
        Columns.Add(col)

        ' Set only after the ID column exists, so the lookup by name succeeds. Duplicate IDs are
        ' then rejected.
        PrimaryKey = New DataColumn() {Columns(_ID_TbXRESHJOB)}

        col = New DataColumn(_Code_TbXRESHJOB, GetType(System.Int64))
        col.DefaultValue = 0
        Columns.Add(col)

        col = New DataColumn(_Text_TbXRESHJOB, GetType(System.String))
        col.DefaultValue = ""
        Columns.Add(col)

        col = New DataColumn(_Index_TbXRESHJOB, GetType(System.String))
        col.DefaultValue = ""
        Columns.Add(col)

    End Sub
    ''' <summary>
    ''' Exact match on logical names: 18 for the Int64 columns, -1 for the String ones.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXRESHJOB
                Return 18
            Case _Code_TbXRESHJOB
                Return 18
            Case _Text_TbXRESHJOB
                Return -1
            Case _Index_TbXRESHJOB
                Return -1

        End Select

    End Function
    ''' <summary>
    ''' Caption and short-name lookup with the same rules as the other two classes. Input in any
    ''' letter case matches a logical name, and a miss returns String.Empty.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName
            Case _ID_TbXRESHJOB.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXRESHJOB.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXRESHJOB.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXRESHJOB.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXRESHJOB
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXRESHJOB
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXRESHJOB
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbXRESHJOB
            ' Short forms "code", "text" and "index" map to the full logical names. "id" has no
            ' clause.
            Case _Code_TbXRESHJOB.Replace("_TbXRESHJOB", "").ToLower
                Return _Code_TbXRESHJOB
            Case _Text_TbXRESHJOB.Replace("_TbXRESHJOB", "").ToLower
                Return _Text_TbXRESHJOB
            Case _Index_TbXRESHJOB.Replace("_TbXRESHJOB", "").ToLower
                Return _Index_TbXRESHJOB
        End Select

        Return String.Empty
    End Function
    ''' <summary>
    ''' Exact, case-sensitive mapping from logical to physical name. For example, "Index_TbXRESHJOB"
    ''' gives "Col2091".
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _ID_TbXRESHJOB
                Return _Col_ID_TbXRESHJOB
            Case _Code_TbXRESHJOB
                Return _Col_Code_TbXRESHJOB
            Case _Text_TbXRESHJOB
                Return _Col_Text_TbXRESHJOB
            Case _Index_TbXRESHJOB
                Return _Col_Index_TbXRESHJOB
        End Select

        Return String.Empty
    End Function
    ''' <summary>
    ''' Row value holder. Code starts at -1 against the DataTable default of 0.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXRESHJOB As Int64 = 0
        Public _Code_TbXRESHJOB As Int64 = -1
        Public _Text_TbXRESHJOB As String = String.Empty
        Public _Index_TbXRESHJOB As String = String.Empty

    End Class
    ''' <summary>
    ''' Column-list builder for this table. An unlisted mode returns String.Empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        GetSqlCommand = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Insert list without ID: "Col2089 , Col2090 , Col2091".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

                GetSqlCommand &= _Col_Code_TbXRESHJOB & " , " & _
                                _Col_Text_TbXRESHJOB & " , " & _
                                _Col_Index_TbXRESHJOB

            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXRESHJOB, _Code_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXRESHJOB, _Text_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXRESHJOB, _Index_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Header

                GetSqlCommand &= _ID_TbXRESHJOB & " , " & _
                                _Code_TbXRESHJOB & " , " & _
                                _Text_TbXRESHJOB & " , " & _
                                _Index_TbXRESHJOB

            ' ID is aliased to itself under the table qualifier. The rest go through the decrypt
            ' helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                GetSqlCommand &= String.Format("{0}.{1} as {1} , ", _TablesName, _ID_TbXRESHJOB) & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Code_TbXRESHJOB), _Code_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Text_TbXRESHJOB), _Text_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Index_TbXRESHJOB), _Index_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                GetSqlCommand &= String.Format("{0}.{1} , ", _TablesName, _Col_ID_TbXRESHJOB) & _
                                    String.Format("{0}.{1} , ", _TablesName, _Col_Code_TbXRESHJOB) & _
                                    String.Format("{0}.{1} , ", _TablesName, _Col_Text_TbXRESHJOB) & _
                                    String.Format("{0}.{1}", _TablesName, _Col_Index_TbXRESHJOB)

            ' Aliased list, e.g. "Tb106.Col2088 as ID_TbXRESHJOB , ...", which lines up with
            ' BuildTable's column names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                GetSqlCommand &= String.Format("{0}.{1} as {2} , ", _TablesName, _Col_ID_TbXRESHJOB, _ID_TbXRESHJOB) & _
                                    String.Format("{0}.{1} as {2} , ", _TablesName, _Col_Code_TbXRESHJOB, _Code_TbXRESHJOB) & _
                                    String.Format("{0}.{1} as {2} , ", _TablesName, _Col_Text_TbXRESHJOB, _Text_TbXRESHJOB) & _
                                    String.Format("{0}.{1} as {2}", _TablesName, _Col_Index_TbXRESHJOB, _Index_TbXRESHJOB)

            ' ID is aliased directly, and the other three columns are decrypt-wrapped with
            ' qualified physical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                GetSqlCommand &= String.Format("{0}.{1} as {2} , ", _TablesName, _Col_ID_TbXRESHJOB, _ID_TbXRESHJOB) & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Code_TbXRESHJOB), _Code_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Text_TbXRESHJOB), _Text_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , " & _
                                    ClsGlobal._GetString_DecryptByPassPhrase(String.Format("{0}.{1}", _TablesName, _Col_Index_TbXRESHJOB), _Index_TbXRESHJOB, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


        End Select

    End Function

End Class
