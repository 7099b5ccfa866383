''' <summary>
''' Defines a DataTable for Tb92 rows, which pair an auto-numbered ID with a Hokm code, a Hokm
''' description and an indexed name, and supplies the static name lookups used around it. Each
''' column is known by a logical name, which BuildTable uses for its DataColumns and GetSqlCommand
''' uses as alias, and by a Col-prefixed physical name that Get_ColumnName returns. _GetStringName
''' converts between logical names, Persian captions and suffix-free short names, and GetMaxLength
''' gives a size per logical name. Column order is the same everywhere: ID, code, description,
''' indexed name.
''' </summary>
Public Class ClsTbXHokmTypeData
    Inherits DataTable
    ''' <summary>
    ''' Carries one record's values as plain fields. Its field names equal the outer constants, and
    ''' inside this class they refer to the fields, so the string constants need the
    ''' ClsTbXHokmTypeData prefix there.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXHokmType As Int64
        Public _Hokm_Code_TbXHokmType As Int64
        Public _Hokm_Desc_TbXHokmType As String
        Public _indexed_name_TbXHokmType As String
        Sub New()
            _ID_TbXHokmType = 0
            ' The code field starts at -1 and the strings empty; a DataRow built by this table
            ' instead gets 0 for the code.
            _Hokm_Code_TbXHokmType = -1
            _Hokm_Desc_TbXHokmType = String.Empty
            _indexed_name_TbXHokmType = String.Empty
        End Sub
    End Class
    '=================================================================================================
    '=================================================================================================
    Sub New()
        ' BuildTable is public but should not run again on the same instance: the column names
        ' would already exist and adding them would throw.
        BuildTable()
    End Sub
    ''' <summary> عمل کردن عناوین ستونی و سطری در زمان انتخاب اطلاعات از جدول </summary>
    Public Const _TablesName As String = "Tb92"
    '==================================================================================================
    Public Const _ID_TbXHokmType As String = "ID_TbXHokmType"
    ''' <summary>
    ''' Logical names double as DataColumn names and as the keys of every Select Case below;
    ''' renaming one changes the alias produced in the select lists too.
    ''' </summary>
    Public Const _Hokm_Code_TbXHokmType As String = "Hokm_Code_TbXHokmType"
    Public Const _Hokm_Desc_TbXHokmType As String = "Hokm_Desc_TbXHokmType"
    Public Const _indexed_name_TbXHokmType As String = "indexed_name_TbXHokmType"
    '==================================================================================================
    '==================================================================================================
    Public Const _Col_ID_TbXHokmType As String = "Col2029"
    ''' <summary>
    ''' Physical names matching the logical names one to one in order; these are what the insert
    ''' lists and the source-mode selects put into the SQL text.
    ''' </summary>
    Public Const _Col_Hokm_Code_TbXHokmType As String = "Col2030"
    Public Const _Col_Hokm_Desc_TbXHokmType As String = "Col2031"
    Public Const _Col_indexed_name_TbXHokmType As String = "Col2032"
    '==================================================================================================
    Public Sub BuildTable()
        '==============================================================================================
        With Me
            ' TableName comes from the same constant that GetSqlCommand uses to qualify columns,
            ' keeping the two in step.
            .TableName = ClsTbXHokmTypeData._TablesName
            '==========================================================================================
            Dim mCol As DataColumn
            mCol = New DataColumn(ClsTbXHokmTypeData._ID_TbXHokmType, GetType(Int64))
            ' The ID is generated by the table, counting 1, 2, 3 as rows are added, since seed and
            ' step are both 1.
            mCol.AutoIncrement = True
            mCol.AutoIncrementSeed = 1
            ' Next the column is added and named as the primary key; adding must come first
            ' because the key is looked up from Columns, and once set, a duplicate ID in the table
            ' raises an error.
            mCol.AutoIncrementStep = 1
            '------------------------------------------------------------------------------------------
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            .PrimaryKey = New DataColumn() {.Columns(ClsTbXHokmTypeData._ID_TbXHokmType)}
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXHokmTypeData._Hokm_Code_TbXHokmType, GetType(Int64))
            ' A row added without a Hokm code stores 0.
            mCol.DefaultValue = 0
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType, GetType(String))
            ' The description and indexed name default to an empty string, not DBNull.
            mCol.DefaultValue = ""
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXHokmTypeData._indexed_name_TbXHokmType, GetType(String))
            mCol.DefaultValue = ""
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
        End With
    End Sub
    '==================================================================================================
    Public Shared Function GetMaxLength(_ColumnName As String) As Integer
        ' Returns 18 for the two Int64 columns and -1 for the two string columns. Any other
        ' argument reaches End Select with nothing returned, so the result is 0.
        Select Case _ColumnName
            Case ClsTbXHokmTypeData._ID_TbXHokmType
                Return 18
            Case ClsTbXHokmTypeData._Hokm_Code_TbXHokmType
                Return 18
            Case ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType
                Return -1
            Case ClsTbXHokmTypeData._indexed_name_TbXHokmType
                Return -1
        End Select
    End Function
    '==================================================================================================
    Public Shared Function _GetStringName(_ColumnName As String) As String
        ' The input is passed through _FixFarsi_Hokm and then lowercased, and every Latin case
        ' below is lowercased as well, so the comparison is made on lowercase text.
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        ' The first matching case decides. Logical names map to Persian captions, captions map
        ' back to logical names, and short names map to logical names; e.g.
        ' 'Hokm_Desc_TbXHokmType' returns the description caption, and that caption returns
        ' 'Hokm_Desc_TbXHokmType'.
        Select Case _ColumnName
            Case ClsTbXHokmTypeData._ID_TbXHokmType.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case ClsTbXHokmTypeData._Hokm_Code_TbXHokmType.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case ClsTbXHokmTypeData._indexed_name_TbXHokmType.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return ClsTbXHokmTypeData._ID_TbXHokmType
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return ClsTbXHokmTypeData._Hokm_Code_TbXHokmType
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return ClsTbXHokmTypeData._indexed_name_TbXHokmType
            ' Short forms drop '_TbXHokmType' and lowercase what is left: 'hokm_code', 'hokm_desc'
            ' and 'indexed_name'. The ID has no short form.
            Case ClsTbXHokmTypeData._Hokm_Code_TbXHokmType.Replace("_TbXHokmType", "").ToLower
                Return ClsTbXHokmTypeData._Hokm_Code_TbXHokmType
            Case ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType.Replace("_TbXHokmType", "").ToLower
                Return ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType
            Case ClsTbXHokmTypeData._indexed_name_TbXHokmType.Replace("_TbXHokmType", "").ToLower
                Return ClsTbXHokmTypeData._indexed_name_TbXHokmType
        End Select
        ' Nothing matched: the caller gets an empty string.
        Return String.Empty
    End Function
    '==================================================================================================
    Public Shared Function Get_ColumnName(_ColumnName As String) As String
        ' Translates a logical name to its physical column; no normalizing or lowercasing is
        ' applied first, so captions and short forms return an empty string.
        Select Case _ColumnName
            Case ClsTbXHokmTypeData._ID_TbXHokmType
                Return ClsTbXHokmTypeData._Col_ID_TbXHokmType
            Case ClsTbXHokmTypeData._Hokm_Code_TbXHokmType
                Return ClsTbXHokmTypeData._Col_Hokm_Code_TbXHokmType
            Case ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType
                Return ClsTbXHokmTypeData._Col_Hokm_Desc_TbXHokmType
            Case ClsTbXHokmTypeData._indexed_name_TbXHokmType
                Return ClsTbXHokmTypeData._Col_indexed_name_TbXHokmType
        End Select
        Return String.Empty
    End Function
    '==================================================================================================
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' The function's return variable is built up in place, so a mode with no case here gives
        ' an empty string. Items are joined with ' , ' placed after all but the last one.
        GetSqlCommand = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Insert lists skip the ID and give the physical code, description and indexed name
            ' columns: 'Col2030 , Col2031 , Col2032'.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                GetSqlCommand &= ClsTbXHokmTypeData._Col_Hokm_Code_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._Col_Hokm_Desc_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._Col_indexed_name_TbXHokmType
            ' Each of the same three physical columns goes through
            ' ClsGlobal._GetString_DecryptByPassPhrase, paired with its logical name.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._Col_Hokm_Code_TbXHokmType,
                                                                          ClsTbXHokmTypeData._Hokm_Code_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._Col_Hokm_Desc_TbXHokmType,
                                                                          ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._Col_indexed_name_TbXHokmType,
                                                                          ClsTbXHokmTypeData._indexed_name_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Plain logical names with no table prefix, ID included.
            Case ClsGlobal._Type_Value_Return._Select_Header
                GetSqlCommand &= ClsTbXHokmTypeData._ID_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._Hokm_Code_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._indexed_name_TbXHokmType

            ' Prefixes the table name to the logical names rather than the Col names; the ID is
            ' aliased to its own name and the other three go through the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._ID_TbXHokmType & " as " & ClsTbXHokmTypeData._ID_TbXHokmType & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Hokm_Code_TbXHokmType,
                                                                          ClsTbXHokmTypeData._Hokm_Code_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType,
                                                                          ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._indexed_name_TbXHokmType,
                                                                          ClsTbXHokmTypeData._indexed_name_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Table-qualified physical names with no alias, so the result keeps names like
            ' Col2029.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_ID_TbXHokmType & " , "

                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_Hokm_Code_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_Hokm_Desc_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_indexed_name_TbXHokmType
            ' Each physical column is renamed to its logical name, e.g. 'Tb92.Col2029 as
            ' ID_TbXHokmType , Tb92.Col2030 as Hokm_Code_TbXHokmType', matching the DataColumns
            ' this class builds.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_ID_TbXHokmType & " as " & ClsTbXHokmTypeData._ID_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_Hokm_Code_TbXHokmType & " as " & ClsTbXHokmTypeData._Hokm_Code_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_Hokm_Desc_TbXHokmType & " as " & ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType & " , "
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_indexed_name_TbXHokmType & " as " & ClsTbXHokmTypeData._indexed_name_TbXHokmType

            ' The ID is selected and aliased as in the caption mode; the other three qualified
            ' physical columns are wrapped by the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                GetSqlCommand &= ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_ID_TbXHokmType & " as " & ClsTbXHokmTypeData._ID_TbXHokmType & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_Hokm_Code_TbXHokmType,
                                                                          ClsTbXHokmTypeData._Hokm_Code_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_Hokm_Desc_TbXHokmType,
                                                                          ClsTbXHokmTypeData._Hokm_Desc_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXHokmTypeData._TablesName & "." & ClsTbXHokmTypeData._Col_indexed_name_TbXHokmType,
                                                                          ClsTbXHokmTypeData._indexed_name_TbXHokmType,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
    End Function
    '==================================================================================================
End Class
