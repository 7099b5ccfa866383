''' <summary>
''' Defines a DataTable for the Tb91 records, each holding an auto-numbered ID, an Int64 code and
''' two strings, plus shared lookups over those columns. Every column has a logical name, used as
''' the DataColumn name and as SQL alias, and a physical Col name used on the stored table;
''' Get_ColumnName maps the first to the second. _GetStringName translates logical names to Persian
''' captions and back, and GetSqlCommand joins the names into column lists for insert and select
''' text. The constructor builds the schema, so a new instance is ready to take rows.
''' </summary>
Public Class ClsTbXHokmData
    Inherits DataTable
    ''' <summary>
    ''' Holds one record's values outside the table. Inside this nested class the four names mean
    ''' its own fields, which hide the outer string constants, so the column names must be reached
    ''' as ClsTbXHokmData._ID_TbXHokm and so on.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXHokm As Int64
        Public _Code_TbXHokm As Int64
        Public _Text_TbXHokm As String
        Public _Index_TbXHokm As String
        Sub New()
            _ID_TbXHokm = 0
            ' Code starts at -1 here, while a new DataRow of the table gets 0 from the default set
            ' in BuildTable.
            _Code_TbXHokm = -1
            _Text_TbXHokm = String.Empty
            _Index_TbXHokm = String.Empty
        End Sub
    End Class
    '=================================================================================================
    '=================================================================================================
    Sub New()
        ' Runs once per instance; calling BuildTable again would add columns whose names already
        ' exist, which DataColumnCollection rejects with an exception.
        BuildTable()
    End Sub
    ''' <summary> عمل کردن عناوین ستونی و سطری در زمان انتخاب اطلاعات از جدول </summary>
    Public Const _TablesName As String = "Tb91"
    '==================================================================================================
    Public Const _ID_TbXHokm As String = "ID_TbXHokm"
    Public Const _Code_TbXHokm As String = "Code_TbXHokm"
    ''' <summary>
    ''' The text and index names carry a capital X; _GetStringName lowercases both sides before its
    ''' Latin comparisons, so their short forms still match as 'text' and 'index'.
    ''' </summary>
    Public Const _Text_TbXHokm As String = "TeXt_TbXHokm"
    Public Const _Index_TbXHokm As String = "IndeX_TbXHokm"
    '==================================================================================================
    '==================================================================================================
    Public Const _Col_ID_TbXHokm As String = "Col2025"
    ''' <summary>
    ''' Physical names, in the same order as the logical ones; Get_ColumnName pairs them by
    ''' position, and the insert and source lists in GetSqlCommand use them.
    ''' </summary>
    Public Const _Col_Code_TbXHokm As String = "Col2026"
    Public Const _Col_Text_TbXHokm As String = "Col2027"
    Public Const _Col_Index_TbXHokm As String = "Col2028"
    '==================================================================================================
    Public Sub BuildTable()
        '==============================================================================================
        With Me
            .TableName = ClsTbXHokmData._TablesName
            '==========================================================================================
            Dim mCol As DataColumn
            mCol = New DataColumn(ClsTbXHokmData._ID_TbXHokm, GetType(Int64))
            ' With seed 1 and step 1 the table numbers rows itself: the first row added gets ID 1,
            ' the next 2.
            mCol.AutoIncrement = True
            mCol.AutoIncrementSeed = 1
            ' The column is added before being made the primary key, because the key array fetches
            ' it from Columns by name; the key then refuses a second row with an existing ID.
            mCol.AutoIncrementStep = 1
            '------------------------------------------------------------------------------------------
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            .PrimaryKey = New DataColumn() {.Columns(ClsTbXHokmData._ID_TbXHokm)}
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXHokmData._Code_TbXHokm, GetType(Int64))
            mCol.DefaultValue = 0
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXHokmData._Text_TbXHokm, GetType(String))
            ' String columns default to an empty string and the code to 0, so a new row holds no
            ' DBNull unless one is set.
            mCol.DefaultValue = ""
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXHokmData._Index_TbXHokm, GetType(String))
            mCol.DefaultValue = ""
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
        End With
    End Sub
    '==================================================================================================
    Public Shared Function GetMaxLength(_ColumnName As String) As Integer
        ' Int64 columns give 18 and string columns -1, matched on the exact logical name. With no
        ' Case Else and no Return after End Select, any other name, such as a Col name or caption,
        ' yields 0, the Integer default.
        Select Case _ColumnName
            Case ClsTbXHokmData._ID_TbXHokm
                Return 18
            Case ClsTbXHokmData._Code_TbXHokm
                Return 18
            Case ClsTbXHokmData._Text_TbXHokm
                Return -1
            Case ClsTbXHokmData._Index_TbXHokm
                Return -1
        End Select
    End Function
    '==================================================================================================
    Public Shared Function _GetStringName(_ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        ' The first matching case wins, across three groups: a logical name returns its Persian
        ' caption, a caption returns the logical name, and a short name returns the logical name.
        ' So 'Code_TbXHokm' gives the code caption, while that caption or an input that ends up as
        ' 'code' gives 'Code_TbXHokm'.
        Select Case _ColumnName
            Case ClsTbXHokmData._ID_TbXHokm.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case ClsTbXHokmData._Code_TbXHokm.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case ClsTbXHokmData._Text_TbXHokm.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case ClsTbXHokmData._Index_TbXHokm.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return ClsTbXHokmData._ID_TbXHokm
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return ClsTbXHokmData._Code_TbXHokm
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return ClsTbXHokmData._Text_TbXHokm
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return ClsTbXHokmData._Index_TbXHokm
            ' Short forms strip '_TbXHokm' and lowercase, giving 'code', 'text' and 'index'; the
            ' ID has none, so it is found only by full name or caption.
            Case ClsTbXHokmData._Code_TbXHokm.Replace("_TbXHokm", "").ToLower
                Return ClsTbXHokmData._Code_TbXHokm
            Case ClsTbXHokmData._Text_TbXHokm.Replace("_TbXHokm", "").ToLower
                Return ClsTbXHokmData._Text_TbXHokm
            Case ClsTbXHokmData._Index_TbXHokm.Replace("_TbXHokm", "").ToLower
                Return ClsTbXHokmData._Index_TbXHokm
        End Select
        ' An empty string means nothing matched.
        Return String.Empty
    End Function
    '==================================================================================================
    Public Shared Function Get_ColumnName(_ColumnName As String) As String
        ' Accepts only the logical names themselves, with no normalizing, so captions and short
        ' forms fall through to the empty string below.
        Select Case _ColumnName
            Case ClsTbXHokmData._ID_TbXHokm
                Return ClsTbXHokmData._Col_ID_TbXHokm
            Case ClsTbXHokmData._Code_TbXHokm
                Return ClsTbXHokmData._Col_Code_TbXHokm
            Case ClsTbXHokmData._Text_TbXHokm
                Return ClsTbXHokmData._Col_Text_TbXHokm
            Case ClsTbXHokmData._Index_TbXHokm
                Return ClsTbXHokmData._Col_Index_TbXHokm
        End Select
        Return String.Empty
    End Function
    '==================================================================================================
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' The function name acts as accumulator: it starts empty and a branch appends names, so a
        ' mode not listed returns an empty string. Every item but the last is followed by ' , ',
        ' so adding a column means moving that separator.
        GetSqlCommand = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert modes share one list of the three physical value columns without the ID:
            ' 'Col2026 , Col2027 , Col2028'.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                GetSqlCommand &= ClsTbXHokmData._Col_Code_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._Col_Text_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._Col_Index_TbXHokm
            ' Same three columns, each wrapped by ClsGlobal._GetString_DecryptByPassPhrase with
            ' its logical name and the same fixed options.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._Col_Code_TbXHokm,
                                                                          ClsTbXHokmData._Code_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._Col_Text_TbXHokm,
                                                                          ClsTbXHokmData._Text_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._Col_Index_TbXHokm,
                                                                          ClsTbXHokmData._Index_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            Case ClsGlobal._Type_Value_Return._Select_Header
                GetSqlCommand &= ClsTbXHokmData._ID_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._Code_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._Text_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._Index_TbXHokm

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' These expressions qualify the logical names, not the Col names, with the table
                ' name; the ID is aliased to itself and only the other three pass through the
                ' decrypt helper.
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._ID_TbXHokm & " as " & ClsTbXHokmData._ID_TbXHokm & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Code_TbXHokm,
                                                                          ClsTbXHokmData._Code_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Text_TbXHokm,
                                                                          ClsTbXHokmData._Text_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Index_TbXHokm,
                                                                          ClsTbXHokmData._Index_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_ID_TbXHokm & " , "

                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Code_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Text_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Index_TbXHokm
            ' Aliases each physical column back to its logical name, e.g. 'Tb91.Col2025 as
            ' ID_TbXHokm , Tb91.Col2026 as Code_TbXHokm', so the result columns carry the same
            ' names as the DataColumns from BuildTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_ID_TbXHokm & " as " & ClsTbXHokmData._ID_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Code_TbXHokm & " as " & ClsTbXHokmData._Code_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Text_TbXHokm & " as " & ClsTbXHokmData._Text_TbXHokm & " , "
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Index_TbXHokm & " as " & ClsTbXHokmData._Index_TbXHokm

            ' Like the caption mode for the ID; code, text and index go through the decrypt helper
            ' on their qualified physical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                GetSqlCommand &= ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_ID_TbXHokm & " as " & ClsTbXHokmData._ID_TbXHokm & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Code_TbXHokm,
                                                                          ClsTbXHokmData._Code_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Text_TbXHokm,
                                                                          ClsTbXHokmData._Text_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmData._TablesName & "." & ClsTbXHokmData._Col_Index_TbXHokm,
                                                                          ClsTbXHokmData._Index_TbXHokm,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
    End Function
    '==================================================================================================
End Class
