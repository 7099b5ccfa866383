''' <summary>
''' Defines a DataTable for Tb93 rows with an auto-numbered ID, an Int64 code and a text field, and
''' the shared lookups for their names. Logical names serve as DataColumn names and SQL aliases,
''' physical Col names serve as the stored columns, and Get_ColumnName links the two. _GetStringName
''' switches between logical names, Persian captions and short names, while GetSqlCommand assembles
''' the column lists for insert and select text.
''' </summary>
Public Class ClsTbXIncData
    Inherits DataTable
    ''' <summary>
    ''' Holds one record's values; within it the three names mean its own fields, hiding the outer
    ''' constants of the same spelling.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXInc As Int64
        Public _Code_TbXInc As Int64
        Public _Text_TbXInc As String
        Sub New()
            _ID_TbXInc = 0
            ' Code begins at -1 here but at 0 in a new DataRow, from the column default.
            _Code_TbXInc = -1
            _Text_TbXInc = String.Empty
        End Sub
    End Class
    '=================================================================================================
    '=================================================================================================
    Sub New()
        ' The schema is built in the constructor; a second BuildTable call on the same instance
        ' would try to add existing column names and throw.
        BuildTable()
    End Sub
    ''' <summary> عمل کردن عناوین ستونی و سطری در زمان انتخاب اطلاعات از جدول </summary>
    Public Const _TablesName As String = "Tb93"
    '==================================================================================================
    Public Const _ID_TbXInc As String = "ID_TbXInc"
    ''' <summary>
    ''' Logical names: DataColumn names in BuildTable, aliases in the select lists, and the keys the
    ''' shared lookups compare against.
    ''' </summary>
    Public Const _Code_TbXInc As String = "Code_TbXInc"
    Public Const _Text_TbXInc As String = "Text_TbXInc"
    '==================================================================================================
    '==================================================================================================
    Public Const _Col_ID_TbXInc As String = "Col2033"
    ''' <summary>
    ''' Physical counterparts of the logical names, in the same order; insert lists and source-mode
    ''' selects are built from these.
    ''' </summary>
    Public Const _Col_Code_TbXInc As String = "Col2034"
    Public Const _Col_Text_TbXInc As String = "Col2035"
    '==================================================================================================
    Public Sub BuildTable()
        '==============================================================================================
        With Me
            .TableName = ClsTbXIncData._TablesName
            '==========================================================================================
            Dim mCol As DataColumn
            mCol = New DataColumn(ClsTbXIncData._ID_TbXInc, GetType(Int64))
            ' Rows get IDs 1, 2, 3 and so on from the table itself, since seed and step are both
            ' 1.
            mCol.AutoIncrement = True
            mCol.AutoIncrementSeed = 1
            ' Afterwards the column is added first and then set as primary key, because the key is
            ' taken from Columns by name; rows with a repeated ID are then refused.
            mCol.AutoIncrementStep = 1
            '------------------------------------------------------------------------------------------
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            .PrimaryKey = New DataColumn() {.Columns(ClsTbXIncData._ID_TbXInc)}
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXIncData._Code_TbXInc, GetType(Int64))
            ' A missing code is stored as 0 and a missing text as an empty string.
            mCol.DefaultValue = 0
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
            mCol = New DataColumn(ClsTbXIncData._Text_TbXInc, GetType(String))
            mCol.DefaultValue = ""
            .Columns.Add(mCol)
            '------------------------------------------------------------------------------------------
        End With
    End Sub
    '==================================================================================================
    Public Shared Function GetMaxLength(_ColumnName As String) As Integer
        ' Gives 18 for each Int64 column and -1 for the text column; any other name skips every
        ' case and returns 0, the Integer default.
        Select Case _ColumnName
            Case ClsTbXIncData._ID_TbXInc
                Return 18
            Case ClsTbXIncData._Code_TbXInc
                Return 18
            Case ClsTbXIncData._Text_TbXInc
                Return -1
        End Select
    End Function
    '==================================================================================================
    Public Shared Function _GetStringName(_ColumnName As String) As String
        ' Normalizes through _FixFarsi_Hokm and lowercases before comparing; the Latin cases are
        ' lowercased to match.
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        ' First match wins: logical names give captions, captions give logical names, and the
        ' short names 'code' and 'text', made by removing '_TbXInc', give logical names; the ID
        ' has no short form. An input that ends up as 'text' returns 'Text_TbXInc'.
        Select Case _ColumnName
            Case ClsTbXIncData._ID_TbXInc.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case ClsTbXIncData._Code_TbXInc.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case ClsTbXIncData._Text_TbXInc.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return ClsTbXIncData._ID_TbXInc
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return ClsTbXIncData._Code_TbXInc
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return ClsTbXIncData._Text_TbXInc
            Case ClsTbXIncData._Code_TbXInc.Replace("_TbXInc", "").ToLower
                Return ClsTbXIncData._Code_TbXInc
            Case ClsTbXIncData._Text_TbXInc.Replace("_TbXInc", "").ToLower
                Return ClsTbXIncData._Text_TbXInc
        End Select
        ' Empty string when nothing matched.
        Return String.Empty
    End Function
    '==================================================================================================
    Public Shared Function Get_ColumnName(_ColumnName As String) As String
        ' Only the exact logical names are mapped to physical columns; anything else, including
        ' captions, returns an empty string.
        Select Case _ColumnName
            Case ClsTbXIncData._ID_TbXInc
                Return ClsTbXIncData._Col_ID_TbXInc
            Case ClsTbXIncData._Code_TbXInc
                Return ClsTbXIncData._Col_Code_TbXInc
            Case ClsTbXIncData._Text_TbXInc
                Return ClsTbXIncData._Col_Text_TbXInc
        End Select
        Return String.Empty
    End Function
    '==================================================================================================
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' Starts from an empty string that each branch appends to, so unhandled modes give empty
        ' text; ' , ' follows each item except the last.
        GetSqlCommand = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Insert lists carry only the code and text columns, 'Col2034 , Col2035', leaving the
            ' ID out.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                GetSqlCommand &= ClsTbXIncData._Col_Code_TbXInc & " , "
                GetSqlCommand &= ClsTbXIncData._Col_Text_TbXInc
            ' The two insert columns, each wrapped by ClsGlobal._GetString_DecryptByPassPhrase
            ' along with its logical name.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXIncData._Col_Code_TbXInc,
                                                                          ClsTbXIncData._Code_TbXInc,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXIncData._Col_Text_TbXInc,
                                                                          ClsTbXIncData._Text_TbXInc,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            Case ClsGlobal._Type_Value_Return._Select_Header
                GetSqlCommand &= ClsTbXIncData._ID_TbXInc & " , "
                GetSqlCommand &= ClsTbXIncData._Code_TbXInc & " , "
                GetSqlCommand &= ClsTbXIncData._Text_TbXInc

            ' Qualifies the logical names, not the Col names, with the table; the ID is aliased to
            ' itself and code and text go through the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._ID_TbXInc & " as " & ClsTbXIncData._ID_TbXInc & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXIncData._TablesName & "." & ClsTbXIncData._Code_TbXInc,
                                                                          ClsTbXIncData._Code_TbXInc,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXIncData._TablesName & "." & ClsTbXIncData._Text_TbXInc,
                                                                          ClsTbXIncData._Text_TbXInc,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Qualified physical names with no aliases.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_ID_TbXInc & " , "

                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_Code_TbXInc & " , "
                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_Text_TbXInc
            ' Each physical column is aliased to its logical name: 'Tb93.Col2033 as ID_TbXInc ,
            ' Tb93.Col2034 as Code_TbXInc , Tb93.Col2035 as Text_TbXInc'.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_ID_TbXInc & " as " & ClsTbXIncData._ID_TbXInc & " , "
                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_Code_TbXInc & " as " & ClsTbXIncData._Code_TbXInc & " , "
                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_Text_TbXInc & " as " & ClsTbXIncData._Text_TbXInc

            ' The ID is handled as in the caption mode; code and text are wrapped by the decrypt
            ' helper on their qualified physical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                GetSqlCommand &= ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_ID_TbXInc & " as " & ClsTbXIncData._ID_TbXInc & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_Code_TbXInc,
                                                                          ClsTbXIncData._Code_TbXInc,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                GetSqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(ClsTbXIncData._TablesName & "." & ClsTbXIncData._Col_Text_TbXInc,
                                                                          ClsTbXIncData._Text_TbXInc,
                                                                          ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
    End Function
    '==================================================================================================
End Class
