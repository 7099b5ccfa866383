' Two DataTable subclasses each describe one database table. Each holds the table name, the
' logical column names used as DataTable columns and SQL aliases, and the physical ColNNN names
' stored in the database. Shared functions translate between these naming schemes and build
' comma-separated column lists that callers drop into SQL text, so a logical constant, its
' physical constant and the literal strings in those lists must be changed together. A nested
' InfoTable carries one record's values, plus ClsGlobal._Updated flags that mark which values
' count as changed.
#Region "Class"
#Region "ClsTbIfReportData"
Public Class ClsTbIfReportData
    Inherits DataTable

    ''' <summary>
    ''' The same name is written literally as the "Tb68." prefix in _GetSqlCommand, so a rename has
    ''' to touch both places.
    ''' </summary>
    Public Const _TablesName As String = "Tb68"

    ''' <summary>
    ''' Logical names serve as the DataTable column names in _BuildTable, as the match keys in
    ''' _AddColumns, and as the aliases in _GetSqlCommand.
    ''' </summary>
    Public Const _CodeColumns As String = "CodeColumns"
    Public Const _CodeIF As String = "CodeIF"

    Public Const _Id_TbTablesReport As String = "Id_TbTablesReport"
    Public Const _Id_TbIfReport As String = "Id_TbIfReport"
    Public Const _Values_TbIfReport As String = "Values_TbIfReport"
    Public Const _TypeConnection_TbIfReport As String = "TypeConnection_TbIfReport"
    Public Const _BeforeParantez_TbIfReport As String = "BeforeParantez_TbIfReport"
    Public Const _AfterParantez_TbIfReport As String = "AfterParantez_TbIfReport"

    ''' <summary>
    ''' Physical names pair with the logical constant that has the same suffix; _AddColumns and the
    ''' literals in _GetSqlCommand both rely on these pairings.
    ''' </summary>
    Public Const _Col_CodeColumns As String = "Col736"
    Public Const _Col_Id_TbIfReport As String = "Col737"

    Public Const _Col_Id_TbTablesReport As String = "Col738"
    Public Const _Col_CodeIF As String = "Col739"

    Public Const _Col_Values_TbIfReport As String = "Col740"
    Public Const _Col_TypeConnection_TbIfReport As String = "Col741"
    Public Const _Col_BeforeParantez_TbIfReport As String = "Col742"
    Public Const _Col_AfterParantez_TbIfReport As String = "Col743"

    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' No type is given, so every column takes DataColumn's default String type. The add order
    ''' fixes the column ordinals, and AfterParantez comes before BeforeParantez here.
    ''' </summary>
    Sub _BuildTable()
        Columns.Add(_CodeColumns)
        Columns.Add(_CodeIF)

        Columns.Add(_Id_TbTablesReport)
        Columns.Add(_Id_TbIfReport)
        Columns.Add(_Values_TbIfReport)
        Columns.Add(_TypeConnection_TbIfReport)
        Columns.Add(_AfterParantez_TbIfReport)
        Columns.Add(_BeforeParantez_TbIfReport)
    End Sub

#Region "_AddColumns"
    ''' <summary>
    ''' Maps a logical name to its physical column, one way only. The input is trimmed and
    ''' lowercased, and each case is lowercased too, so the match ignores case: " Values_TbIfReport
    ''' " becomes "values_tbifreport" and returns "Col740". An unknown name returns Nothing, and a
    ''' Nothing argument throws at Trim.
    ''' </summary>
    Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim
        Select Case _Var_Str.ToLower
            Case _CodeColumns.ToLower
                Return _Col_CodeColumns
            Case _CodeIF.ToLower
                Return _Col_CodeIF
            Case _Id_TbIfReport.ToLower
                Return _Col_Id_TbIfReport
            Case _Id_TbTablesReport.ToLower
                Return _Col_Id_TbTablesReport
            Case _Values_TbIfReport.ToLower
                Return _Col_Values_TbIfReport
            Case _TypeConnection_TbIfReport.ToLower
                Return _Col_TypeConnection_TbIfReport
            Case _AfterParantez_TbIfReport.ToLower
                Return _Col_AfterParantez_TbIfReport
            Case _BeforeParantez_TbIfReport.ToLower
                Return _Col_BeforeParantez_TbIfReport
        End Select
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Returns only the column list, with no SELECT or FROM, and no trailing comma after the last
    ''' item. Each physical column is aliased back to the name _BuildTable used for that column.
    ''' </summary>
    Shared Function _GetSqlCommand() As String
        _GetSqlCommand = String.Empty
        Dim var_Str As String = String.Empty
        var_Str += "Tb68.Col736 as CodeColumns,"
        var_Str += "Tb68.Col739 as CodeIF,"
        var_Str += "Tb68.Col741 as TypeConnection_TbIfReport,"
        var_Str += "Tb68.Col740 as Values_TbIfReport,"
        var_Str += "Tb68.Col738 as Id_TbTablesReport,"
        var_Str += "Tb68.Col737 as Id_TbIfReport,"
        var_Str += "Tb68.Col743 as AfterParantez_TbIfReport,"
        var_Str += "Tb68.Col742 as BeforeParantez_TbIfReport"
        _GetSqlCommand = var_Str
    End Function

    ''' <summary>
    ''' Holds one record in typed fields, apart from the DataTable rows.
    ''' </summary>
    Class InfoTable
        Public _CodeColumns As Long = 0
        Public _CodeIF As Long = 0

        Public _Id_TbTablesReport As Long = 0
        Public _Id_TbIfReport As Long = 0
        Public _Values_TbIfReport As String = String.Empty
        ''' <summary>
        ''' The integer 0 is converted implicitly, so this field starts as the string "0" rather
        ''' than empty.
        ''' </summary>
        Public _TypeConnection_TbIfReport As String = 0
        Public _BeforeParantez_TbIfReport As String = String.Empty
        Public _AfterParantez_TbIfReport As String = String.Empty

        ''' <summary>
        ''' The change flags all default to _No. The two Id fields have no flag.
        ''' </summary>
        Public _Update_CodeColumns As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodeIF As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Values_TbIfReport As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeConnection_TbIfReport As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BeforeParantez_TbIfReport As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_AfterParantez_TbIfReport As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
End Class
#End Region

#Region "ClsTbInputDetailAllHokmData"
''' <summary>
''' Same pattern as ClsTbIfReportData, with two additions: display captions for some fields, and a
''' column-list builder that can emit several kinds of SQL fragment.
''' </summary>
Public Class ClsTbInputDetailAllHokmData
    Inherits DataTable

    Public Const _TablesName As String = "Tb77"

    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _Code As String = "Code"

    Public Const _Fi As String = "Fi"
    Public Const _Score As String = "Score"

    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbInputDetailAllHokm As String = "ID_TbInputDetailAllHokm"
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' The value "DtTimeModified" is shorter than the constant's name, and that shorter text is
    ''' what appears in the DataTable and in every SQL alias.
    ''' </summary>
    Public Const _DtTimeModified_TbInputDetailAllHokm As String = "DtTimeModified"
    Public Const _Sal_TbInputDetailAllHokm As String = "Sal_TbInputDetailAllHokm"
    Public Const _Type_TbInputDetailAllHokm As String = "Type_TbInputDetailAllHokm"

    ''' <summary>
    ''' Physical counterparts of the logical constants above. _AddColumns maps in both directions
    ''' through these pairs.
    ''' </summary>
    Public Const _Col_Code As String = "Col383"
    Public Const _Col_CodePardakht As String = "Col377"
    Public Const _Col_Fi As String = "Col379"
    Public Const _Col_Score As String = "Col380"

    Public Const _Col_ID_TbPrs As String = "Col1059"
    Public Const _Col_ID_TbInputDetailAllHokm As String = "Col1060"
    Public Const _Col_Serial As String = "Col1061"
    Public Const _Col_DtTimeModified_TbInputDetailAllHokm As String = "Col1192"
    Public Const _Col_Sal_TbInputDetailAllHokm As String = "Col1193"
    Public Const _Col_Type_TbInputDetailAllHokm As String = "Col2129"

    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Only Score gets an explicit type (Double). Every other column defaults to String.
    ''' </summary>
    Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_CodePardakht)
        Columns.Add(_Code)
        Columns.Add(_Fi)
        Columns.Add(_Score, GetType(Double))
        Columns.Add(_ID_TbPrs)
        Columns.Add(_ID_TbInputDetailAllHokm)
        Columns.Add(_Serial)
        Columns.Add(_DtTimeModified_TbInputDetailAllHokm)
        Columns.Add(_Sal_TbInputDetailAllHokm)
        Columns.Add(_Type_TbInputDetailAllHokm)
    End Sub

#Region "_GetStringName"
    ''' <summary>
    ''' Translates both ways between a logical name and its display caption, for five fields only.
    ''' The input is trimmed, lowercased and then normalized by ClsGlobal._FixFarsi_Hokm, and each
    ''' caption case goes through the same helper, so both sides are compared in the same form. Any
    ''' other name returns Nothing.
    ''' </summary>
    Shared Function _GetStringName(ByVal _Var_Str As String) As String
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim.ToLower)
        Select Case _Var_Str.ToLower

            Case _CodePardakht.ToLower
                Return ClsGlobal._FixFarsi_Hokm("كد پرداخت")
            Case _Fi.ToLower
                Return ClsGlobal._FixFarsi_Hokm("مبلغ")
            Case _Score.ToLower
                Return ClsGlobal._FixFarsi_Hokm("امتیاز")

            Case _Code.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case _Serial.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")


            ' Reverse direction: a caption passed in returns the logical constant, in its original
            ' casing.
            Case ClsGlobal._FixFarsi_Hokm("كد پرداخت")
                Return _CodePardakht
            Case ClsGlobal._FixFarsi_Hokm("مبلغ")
                Return _Fi
            Case ClsGlobal._FixFarsi_Hokm("امتیاز")
                Return _Score

            Case ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
                Return _Code
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _Serial
        End Select
        Return Nothing
    End Function
#End Region
#Region "_AddColumns"
    ''' <summary>
    ''' Translates both ways. A logical name returns its physical column, and a physical column
    ''' returns its logical name, because both sets of cases are lowercased. For example, "score"
    ''' gives "Col380", and "COL383" becomes "col383", matches _Col_Code and returns "Code".
    ''' Unmatched input gives Nothing.
    ''' </summary>
    Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodePardakht.ToLower
                Return _Col_CodePardakht
            Case _Fi.ToLower
                Return _Col_Fi
            Case _Score.ToLower
                Return _Col_Score

            Case _Code.ToLower
                Return _Col_Code
            Case _Serial.ToLower
                Return _Col_Serial

            Case _ID_TbPrs.ToLower
                Return _Col_ID_TbPrs
            Case _ID_TbInputDetailAllHokm.ToLower
                Return _Col_ID_TbInputDetailAllHokm
            Case _DtTimeModified_TbInputDetailAllHokm.ToLower
                Return _Col_DtTimeModified_TbInputDetailAllHokm
            Case _Sal_TbInputDetailAllHokm.ToLower
                Return _Col_Sal_TbInputDetailAllHokm
            Case _Type_TbInputDetailAllHokm.ToLower
                Return _Col_Type_TbInputDetailAllHokm

            ' These reverse cases cannot collide with the ones above, because no logical name
            ' looks like a ColNNN string.
            Case _Col_CodePardakht.ToLower
                Return _CodePardakht
            Case _Col_Fi.ToLower
                Return _Fi
            Case _Col_Score.ToLower
                Return _Score
            Case _Col_Code.ToLower
                Return _Code
            Case _Col_Serial.ToLower
                Return _Serial

            Case _Col_ID_TbPrs.ToLower
                Return _ID_TbPrs
            Case _Col_ID_TbInputDetailAllHokm.ToLower
                Return _ID_TbInputDetailAllHokm
            Case _Col_DtTimeModified_TbInputDetailAllHokm.ToLower
                Return _DtTimeModified_TbInputDetailAllHokm
            Case _Col_Sal_TbInputDetailAllHokm.ToLower
                Return _Sal_TbInputDetailAllHokm
            Case _Col_Type_TbInputDetailAllHokm.ToLower
                Return _Type_TbInputDetailAllHokm
        End Select
        Return Nothing
    End Function
#End Region
#Region "Export"
    ''' <summary>
    ''' Builds one comma-separated column fragment for the requested mode, with no trailing comma.
    ''' An enum value not handled here returns an empty string.
    ''' </summary>
    Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        _GetSqlCommand = String.Empty
        Dim var_Str As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' The header list and the value list have the same length and order, so item i of one
            ' pairs with item i of the other: CodePardakht with Col377, and so on down to Type
            ' with Col2129. ID_TbInputDetailAllHokm and DtTimeModified are left out of both, so an
            ' insert never supplies those two columns.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                var_Str += "CodePardakht,"
                var_Str += "Code,"
                var_Str += "Fi,"
                var_Str += "Score,"
                var_Str += "Serial,"
                var_Str += "ID_TbPrs,"
                var_Str += "Sal_TbInputDetailAllHokm,"
                var_Str += _Type_TbInputDetailAllHokm
            Case ClsGlobal._Type_Value_Return._insert_Value
                var_Str += "Col377,"
                var_Str += "Col383,"
                var_Str += "Col379,"
                var_Str += "Col380,"
                var_Str += "Col1061,"
                var_Str += "Col1059,"
                var_Str += "Col1193,"
                var_Str += _Col_Type_TbInputDetailAllHokm
            ' Selects by logical column names under the Tb77 prefix, with no aliasing. The ID
            ' comes first, so the order differs from _BuildTable.
            Case ClsGlobal._Type_Value_Return._Select_Header
                var_Str += "Tb77.ID_TbInputDetailAllHokm,"
                var_Str += "Tb77.CodePardakht,"
                var_Str += "Tb77.Code,"
                var_Str += "Tb77.Fi,"
                var_Str += "Tb77.Score,"
                var_Str += "Tb77.Serial,"
                var_Str += "Tb77.ID_TbPrs,"
                var_Str += "Tb77.DtTimeModified,"
                var_Str += "Tb77.Sal_TbInputDetailAllHokm,"
                var_Str += "Tb77.Type_TbInputDetailAllHokm"
            ' Each column except the ID is wrapped by ClsGlobal._GetString_DecryptByPassPhrase,
            ' with the logical name as the alias. The commas are appended here, so the helper's
            ' output must not add its own.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                var_Str += "Tb77.ID_TbInputDetailAllHokm as ID_TbInputDetailAllHokm,"
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.CodePardakht", _CodePardakht, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Code", _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Fi", _Fi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Score", _Score, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Serial", _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.ID_TbPrs", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.DtTimeModified", _DtTimeModified_TbInputDetailAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Sal_TbInputDetailAllHokm", _Sal_TbInputDetailAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Type_TbInputDetailAllHokm", _Type_TbInputDetailAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Same ten physical columns in the same order as the aliased variant below, but
            ' without aliases, so result columns keep their physical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                var_Str += "Tb77.Col1060,"
                var_Str += "Tb77.Col377,"
                var_Str += "Tb77.Col383,"
                var_Str += "Tb77.Col379,"
                var_Str += "Tb77.Col380,"
                var_Str += "Tb77.Col1061,"
                var_Str += "Tb77.Col1059,"
                var_Str += "Tb77.Col1192,"
                var_Str += "Tb77.Col1193,"
                var_Str += "Tb77.Col2129"
            ' Physical columns aliased to logical names, so the result can be read by the names
            ' _BuildTable defines.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                var_Str += "Tb77.Col1060 as ID_TbInputDetailAllHokm,"
                var_Str += "Tb77.Col377 as CodePardakht,"
                var_Str += "Tb77.Col383 as Code,"
                var_Str += "Tb77.Col379 as Fi,"
                var_Str += "Tb77.Col380 as Score,"
                var_Str += "Tb77.Col1061 as Serial,"
                var_Str += "Tb77.Col1059 as ID_TbPrs,"
                var_Str += "Tb77.Col1192 as DtTimeModified,"
                var_Str += "Tb77.Col1193 as Sal_TbInputDetailAllHokm,"
                var_Str += "Tb77.Col2129 as Type_TbInputDetailAllHokm"
            ' Decrypting form of the physical-column select. The ID is again left unwrapped and
            ' aliased directly.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                var_Str += "Tb77.Col1060 as ID_TbInputDetailAllHokm,"
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col377", _CodePardakht, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col383", _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col379", _Fi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col380", _Score, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col1061", _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col1059", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col1192", _DtTimeModified_TbInputDetailAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col1193", _Sal_TbInputDetailAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                var_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb77.Col2129", _Type_TbInputDetailAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        _GetSqlCommand = var_Str
    End Function
#End Region

#Region "Class"
    ''' <summary>
    ''' One record in typed fields. Note that _CodePardakht is Integer while the other integer-like
    ''' fields are Long, so larger values need the field type changed.
    ''' </summary>
    Class InfoTable
        Public _Code As Long = 0
        Public _CodePardakht As Integer = 0
        Public _Fi As Long = 0
        Public _Score As Double = 0

        Public _ID_TbPrs As Long = 0
        Public _ID_TbInputDetailAllHokm As Long = 0
        Public _Serial As Long = 0
        Public _DtTimeModified_TbInputDetailAllHokm As Long = 0
        Public _Sal_TbInputDetailAllHokm As Long = 0
        Public _Type_TbInputDetailAllHokm As Long = 0

        ''' <summary>
        ''' Carries a Selection mode with the record, defaulting to _None.
        ''' </summary>
        Public _selection As Selection = Selection._None


        Public _Update_Score As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Unlike every other flag in this file, _Update_Fi starts as _Yes, so Fi counts as changed
        ''' unless a caller resets it.
        ''' </summary>
        Public _Update_Fi As ClsGlobal._Updated = ClsGlobal._Updated._Yes
    End Class

    ''' <summary>
    ''' Values are numbered explicitly, so they stay stable if they are stored or compared as
    ''' integers.
    ''' </summary>
    Enum Selection
        _None = 0
        _All = 1
        _NotExistCodePardakht = 2
        _NumPrs = 3
        _NumHokm = 4
    End Enum
#End Region
End Class
#End Region

#End Region
