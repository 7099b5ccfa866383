''' <summary>
''' Defines an in-memory DataTable named Tb95 with an auto-numbered Int64 key, an Int64 code column
''' and two string columns for text and index. Shared helpers translate logical column names to
''' stored names (Col2039 to Col2042) and to localized captions and back. GetSqlCommand builds the
''' column lists for insert and select statements in several naming and decryption modes. InfoTable
''' carries one row's values as fields with their own defaults.
''' </summary>
Public Class ClsTbXIsarData
    Inherits DataTable

    ''' <summary>
    ''' BuildTable uses this as the DataTable name, but the SQL fragments spell "Tb95." as a
    ''' literal, so renaming the table also means editing those strings.
    ''' </summary>
    Public Const _TablesName As String = "Tb95"
    Public Const _ID_TbXIsar As String = "ID_TbXIsar"
    Public Const _Code_TbXIsar As String = "Code_TbXIsar"
    Public Const _Text_TbXIsar As String = "Text_TbXIsar"
    Public Const _Index_TbXIsar As String = "Index_TbXIsar"


    'Col0=ID_TbXIsar
    Public Const _Col_ID_TbXIsar As String = "Col2039"
    Public Const _Col_Code_TbXIsar As String = "Col2040"
    Public Const _Col_Text_TbXIsar As String = "Col2041"
    Public Const _Col_Index_TbXIsar As String = "Col2042"

    Public Sub New()
        BuildTable()
    End Sub
    Public Sub BuildTable()

        Me.TableName = _TablesName

        Dim MyCol As DataColumn

        ' Seed and step are both 1, so IDs run 1, 2, 3 as rows are added.
        MyCol = New DataColumn(_ID_TbXIsar, GetType(Int64))
        MyCol.AutoIncrement = True
        MyCol.AutoIncrementSeed = 1
        MyCol.AutoIncrementStep = 1
        Me.Columns.Add(MyCol)

        ' The key is set once the ID column exists, so Columns(_ID_TbXIsar) can resolve; a row
        ' that repeats an ID is then rejected.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXIsar)}

        MyCol = New DataColumn(_Code_TbXIsar, GetType(Int64))
        MyCol.DefaultValue = 0
        Me.Columns.Add(MyCol)

        MyCol = New DataColumn(_Text_TbXIsar, GetType(String))
        MyCol.DefaultValue = ""
        Me.Columns.Add(MyCol)

        MyCol = New DataColumn(_Index_TbXIsar, GetType(String))
        MyCol.DefaultValue = ""
        Me.Columns.Add(MyCol)


    End Sub
    ''' <summary>
    ''' Returns 18 for the two Int64 columns and -1 for both string columns. Any other name leaves
    ''' the Select without a Return, so the result is 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXIsar : Return 18
            Case _Code_TbXIsar : Return 18
            Case _Text_TbXIsar : Return -1
            Case _Index_TbXIsar : Return -1
        End Select
    End Function

    ''' <summary>
    ''' The input is normalized and lowered before matching against lowered logical names, captions,
    ''' or short names. The first matching Case wins.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXIsar.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXIsar.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXIsar.ToLower : Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXIsar.ToLower : Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXIsar
            Case ClsGlobal._FixFarsi_Hokm("کد") : Return _Code_TbXIsar
            Case ClsGlobal._FixFarsi_Hokm("شرح") : Return _Text_TbXIsar
            Case ClsGlobal._FixFarsi_Hokm("جستجو") : Return _Index_TbXIsar
            ' Short forms drop the "_TbXIsar" suffix, so "Index" is lowered to "index" and returns
            ' "Index_TbXIsar". ID has no short form.
            Case _Code_TbXIsar.Replace("_TbXIsar", "").ToLower : Return _Code_TbXIsar
            Case _Text_TbXIsar.Replace("_TbXIsar", "").ToLower : Return _Text_TbXIsar
            Case _Index_TbXIsar.Replace("_TbXIsar", "").ToLower : Return _Index_TbXIsar
        End Select
        ' No exception is raised for unknown input; the empty string is the only sign of a miss.
        Return String.Empty
    End Function
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXIsar : Return _Col_ID_TbXIsar
            Case _Code_TbXIsar : Return _Col_Code_TbXIsar
            Case _Text_TbXIsar : Return _Col_Text_TbXIsar
            Case _Index_TbXIsar : Return _Col_Index_TbXIsar
        End Select
        Return String.Empty
    End Function
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Sql_Command As String = String.Empty

        Select Case _Var_Type_Value_Return_Select
            ' Both insert modes omit the ID column and list code, text and index in that order:
            ' "Col2040 , Col2041 , Col2042".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                'Col2040
                _Sql_Command &= "Col2040 , " 'Code_TbXIsar
                'Col2041
                _Sql_Command &= "Col2041 , " 'Text_TbXIsar
                'Col2042
                _Sql_Command &= _Col_Index_TbXIsar 'Index_TbXIsar

            ' Each stored column is wrapped by ClsGlobal._GetString_DecryptByPassPhrase together
            ' with its logical name. The other four arguments are the same in every call in this
            ' class.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                'Col2040
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXIsar, _Code_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2041
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXIsar, _Text_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2042
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXIsar, _Index_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Header
                _Sql_Command &= "ID_TbXIsar , "
                _Sql_Command &= "Code_TbXIsar , "
                _Sql_Command &= "Text_TbXIsar , "
                _Sql_Command &= _Index_TbXIsar

            ' The ID is selected plainly. Code, text and index pass table-qualified logical names,
            ' not stored names, to the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Sql_Command &= "Tb95.ID_TbXIsar as ID_TbXIsar , "
                'Col2040
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb95.Code_TbXIsar", _Code_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2041
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb95.Text_TbXIsar", _Text_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2042
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb95.Index_TbXIsar", _Index_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Only stored names are returned, so result columns are named Col2039 to Col2042 and
            ' do not match this DataTable's columns.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                'Col2039
                _Sql_Command &= "Tb95.Col2039 , "
                'Col2040
                _Sql_Command &= "Tb95.Col2040 , "
                'Col2041
                _Sql_Command &= "Tb95.Col2041 , "
                'Col2042
                _Sql_Command &= "Tb95.Col2042"

            ' Produces "Tb95.Col2039 as ID_TbXIsar , Tb95.Col2040 as Code_TbXIsar , ...", so a
            ' filled result lines up with BuildTable's column names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Sql_Command &= "Tb95.Col2039 as ID_TbXIsar , "
                _Sql_Command &= "Tb95.Col2040 as Code_TbXIsar , "
                _Sql_Command &= "Tb95.Col2041 as Text_TbXIsar , "
                _Sql_Command &= "Tb95.Col2042 as Index_TbXIsar"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                'Col2039
                _Sql_Command &= "Tb95.Col2039 as ID_TbXIsar , "
                'Col2040
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb95.Col2040", _Code_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2041
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb95.Col2041", _Text_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2042
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb95.Col2042", _Index_TbXIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        ' An enum value that is not handled above returns an empty string.
        Return _Sql_Command
    End Function
    ''' <summary>
    ''' ID starts at 0, below the table's seed of 1, and code starts at -1, unlike the column
    ''' default of 0.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXIsar As Int64 = 0
        Public _Code_TbXIsar As Int64 = -1
        Public _Text_TbXIsar As String = String.Empty
        Public _Index_TbXIsar As String = String.Empty
    End Class


End Class
