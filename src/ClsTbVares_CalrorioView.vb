''' <summary>
''' Defines three DataTable schemas, each paired with SQL column-list builders that keep column
''' names and SQL aliases in step. ClsTbVares_CalrorioView adds 25 untyped columns for rows of Tb27.
''' Its shared _GetSqlCommand returns either plain "Col as Alias" items or items wrapped by
''' ClsGlobal._GetString_DecryptByPassPhrase, using the same alias names as the table columns.
''' ClsVaghKhadamat exposes name constants and builds a five-column table. ClsTbXPostView builds a
''' typed Tb102 table with an auto-increment key, and GetSqlCommand produces insert or select
''' fragments for several ClsGlobal._Type_Value_Return modes. Each nested InfoTable holds one row's
''' values in plain fields, and the Tb27 one adds per-field update flags.
''' </summary>
Public Class ClsTbVares_CalrorioView
    Inherits System.Data.DataTable
#Region "Table Tb27 : "
    ''' <summary>
    ''' Sets only the DataTable's TableName; the SQL strings in _GetSqlCommand spell "Tb27"
    ''' literally, so renaming this constant does not change the generated SQL.
    ''' </summary>
    Public Const _TablesName As String = "Tb27"

#End Region
    ''' <summary>
    ''' Builds the columns in the constructor, so a new instance already has its full schema.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Public but not guarded. A second call on the same instance adds names that already exist,
    ''' and DataTable.Columns.Add throws DuplicateNameException for those.
    ''' </summary>
    Public Sub _BuildTable()

        Me.TableName = _TablesName
        ' Columns.Add with only a name creates a String column. Every column here, the ID ones
        ' included, therefore holds text, just like the two columns typed explicitly below.
        Columns.Add("Name_TbVares")
        Columns.Add("Family_TbVares")
        Columns.Add("NFather_TbVares")
        Columns.Add("Code_TbVares")
        Columns.Add("ShSh_TbVares")
        Columns.Add("Msodor_TbVares")
        Columns.Add("DtBorn_TbVares")
        Columns.Add("Nesbat_TbVares")
        Columns.Add("Jens_TbVares")
        Columns.Add("Danesh_TbVares")
        Columns.Add("Bandg_TbVares")
        Columns.Add("Nbank_TbVares")
        Columns.Add("ShHesab_TbVares")
        Columns.Add("Shobe_TbVares")
        Columns.Add("CShobe_TbVares")
        Columns.Add("Shahrestan_TbVares")
        Columns.Add("Sahm_TbVares")

        ' In this table the ID columns come right after Sahm_TbVares. The SQL list emits
        ' ID_TbVares near the end and Malol_TbVares before the IDs, so the table and the query
        ' only match by name, not by position.
        Columns.Add("ID_TbPrs_TbVares")
        Columns.Add("ID_TbVares")
        Columns.Add("ID_TbH580")
        Columns.Add("ID_TbUser")
        Columns.Add("Malol_TbVares")
        Columns.Add("ID_TbVares_Transfer")
        Columns.Add("Msodor_Calrorio_TbVares")
        Columns.Add("TeXt_TbXCity", GetType(String))
        Columns.Add("Code_TbXCity", GetType(String))

    End Sub
    ''' <summary>
    ''' Returns only a comma-separated column list, with no SELECT or FROM. Any mode other than the
    ''' two handled cases yields an empty string. Both cases read Tb86 columns, so the caller's FROM
    ''' clause has to bring in Tb86 alongside Tb27.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _strSQL As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Plain aliasing. Each item ends with a comma except the last, Code_TbXCity, so the
            ' result can be dropped straight into a SELECT list.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                _strSQL &= "Tb27.Col211 as Name_TbVares,"
                _strSQL &= "Tb27.Col212 as Family_TbVares,"
                _strSQL &= "Tb27.Col213 as NFather_TbVares,"
                _strSQL &= "Tb27.Col214 as Code_TbVares,"
                _strSQL &= "Tb27.Col215 as ShSh_TbVares,"
                _strSQL &= "Tb27.Col216 as Msodor_TbVares,"
                _strSQL &= "Tb27.Col217 as DtBorn_TbVares,"
                _strSQL &= "Tb27.Col218 as Nesbat_TbVares,"
                _strSQL &= "Tb27.Col219 as Jens_TbVares,"
                _strSQL &= "Tb27.Col220 as Danesh_TbVares,"
                _strSQL &= "Tb27.Col221 as Bandg_TbVares,"
                _strSQL &= "Tb27.Col222 as Nbank_TbVares,"
                _strSQL &= "Tb27.Col223 as ShHesab_TbVares,"
                _strSQL &= "Tb27.Col224 as Shobe_TbVares,"
                _strSQL &= "Tb27.Col225 as CShobe_TbVares,"
                _strSQL &= "Tb27.Col226 as Shahrestan_TbVares,"
                _strSQL &= "Tb27.Col227 as Sahm_TbVares,"

                ' Col826 is numbered apart from the contiguous Col211–Col228 block, yet it is
                ' still aliased to a column declared in _BuildTable.
                _strSQL &= "Tb27.Col826 as Malol_TbVares,"


                _strSQL &= "Tb27.Col228 as ID_TbPrs_TbVares,"
                _strSQL &= "Tb27.Col818 as ID_TbH580,"
                _strSQL &= "Tb27.Col838 as ID_TbUser,"
                _strSQL &= "Tb27.Col850 as ID_TbVares_Transfer,"
                _strSQL &= "Tb27.Col2158 as Msodor_Calrorio_TbVares,"

                ' The Tb27 key column is read as-is in both cases below.
                _strSQL &= "Tb27.Col229 as ID_TbVares,"
                _strSQL &= "Tb86.Col2007 as TeXt_TbXCity,"
                _strSQL &= "Tb86.Col2006 as Code_TbXCity"
            ' The same aliases as the caption case, but each source column goes through the
            ' ClsGlobal helper with identical trailing arguments (False, "", False). Only the
            ' column and alias differ from line to line.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col211", "Name_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col212", "Family_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col213", "NFather_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col214", "Code_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col215", "ShSh_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col216", "Msodor_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col217", "DtBorn_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col218", "Nesbat_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col219", "Jens_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col220", "Danesh_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col221", "Bandg_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col222", "Nbank_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col223", "ShHesab_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col224", "Shobe_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col225", "CShobe_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col226", "Shahrestan_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col227", "Sahm_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col826", "Malol_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","


                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col228", "ID_TbPrs_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col818", "ID_TbH580", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col838", "ID_TbUser", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col850", "ID_TbVares_Transfer", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col2158", "Msodor_Calrorio_TbVares", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                ' Col229 is the single Tb27 column not passed through the helper. Other ID columns
                ' such as ID_TbPrs_TbVares are wrapped, so the helper applies to them and not to
                ' this one.
                _strSQL &= "Tb27.Col229 as ID_TbVares,"
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb86.Col2007", "TeXt_TbXCity", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The last item has no trailing comma, mirroring the caption case.
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb86.Col2006", "Code_TbXCity", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        ' An empty string signals a mode this method does not handle.
        Return _strSQL
    End Function

    ''' <summary>
    ''' Holds one row's values. Strings default to empty and numbers to 0. Unlike the DataTable
    ''' columns, which are all strings, several fields here are Integer or Long.
    ''' </summary>
    Public Class InfoTable
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty
        Public _Code As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        ''' <summary>
        ''' These four codes are Integer fields here but String columns in the DataTable, so moving
        ''' data between the two needs a conversion.
        ''' </summary>
        Public _Nesbat As Integer = 0
        Public _Jensiat As Integer = 0
        Public _Danesh As Integer = 0
        Public _Bandg As Integer = 0
        Public _Nbank As String = String.Empty
        Public _ShHesab As String = String.Empty
        Public _shobe As String = String.Empty
        Public _Cshobe As String = String.Empty
        Public _Shahrestan As String = String.Empty
        Public _Sahm As Long = 0
        Public _Id_TbPrs As Long = 0
        Public _ID_TbVares As Long = 0
        Public _ID_TbH580 As Long = 0
        Public _Malol_TbVares As Int32 = 0
        Public _ID_TbUser As Long = 0
        Public _ID_TbVares_Transfer As Long = 0
        Public _MSodor_Calrorio As Long = 0



        ''' <summary>
        ''' Each _Update_* flag starts as _No and pairs with one value field. ID fields such as
        ''' _Id_TbPrs, _ID_TbVares, _ID_TbH580, _ID_TbUser and _ID_TbVares_Transfer have no flag.
        ''' _selection starts as _By_Prs.
        ''' </summary>
        Public _selection As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs
        Public _Update_Name As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Family As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NFather As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ShSh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtBorn As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Nesbat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Jensiat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Danesh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Bandg As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Nbank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ShHesab As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_shobe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Cshobe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shahrestan As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sahm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Malol_TbVares As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MSodor_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
End Class
''' <summary>
''' A DataTable whose constants name Description1–18, ScoreVal1–18 and PayVal1–18. The constructor
''' adds only the Sharh, Name, Family, Code and NFather columns, so looking up a numbered name on a
''' fresh instance finds no column.
''' </summary>
Public Class ClsVaghKhadamat
    Inherits System.Data.DataTable
    'Variables
    Public Const _Description1 As String = "Description1"
    Public Const _Description2 As String = "Description2"
    Public Const _Description3 As String = "Description3"
    Public Const _Description4 As String = "Description4"
    Public Const _Description5 As String = "Description5"
    Public Const _Description6 As String = "Description6"
    Public Const _Description7 As String = "Description7"
    Public Const _Description8 As String = "Description8"
    Public Const _Description9 As String = "Description9"
    Public Const _Description10 As String = "Description10"
    Public Const _Description11 As String = "Description11"
    Public Const _Description12 As String = "Description12"
    Public Const _Description13 As String = "Description13"
    Public Const _Description14 As String = "Description14"
    Public Const _Description15 As String = "Description15"
    Public Const _Description16 As String = "Description16"
    Public Const _Description17 As String = "Description17"
    Public Const _Description18 As String = "Description18"
    Public Const _ScoreVal1 As String = "ScoreVal1"
    Public Const _ScoreVal2 As String = "ScoreVal2"
    Public Const _ScoreVal3 As String = "ScoreVal3"
    Public Const _ScoreVal4 As String = "ScoreVal4"
    Public Const _ScoreVal5 As String = "ScoreVal5"
    Public Const _ScoreVal6 As String = "ScoreVal6"
    Public Const _ScoreVal7 As String = "ScoreVal7"
    Public Const _ScoreVal8 As String = "ScoreVal8"
    Public Const _ScoreVal9 As String = "ScoreVal9"
    Public Const _ScoreVal10 As String = "ScoreVal10"
    Public Const _ScoreVal11 As String = "ScoreVal11"
    Public Const _ScoreVal12 As String = "ScoreVal12"
    Public Const _ScoreVal13 As String = "ScoreVal13"
    Public Const _ScoreVal14 As String = "ScoreVal14"
    Public Const _ScoreVal15 As String = "ScoreVal15"
    Public Const _ScoreVal16 As String = "ScoreVal16"
    Public Const _ScoreVal17 As String = "ScoreVal17"
    Public Const _ScoreVal18 As String = "ScoreVal18"
    Public Const _PayVal1 As String = "PayVal1"
    Public Const _PayVal2 As String = "PayVal2"
    Public Const _PayVal3 As String = "PayVal3"
    Public Const _PayVal4 As String = "PayVal4"
    Public Const _PayVal5 As String = "PayVal5"
    Public Const _PayVal6 As String = "PayVal6"
    Public Const _PayVal7 As String = "PayVal7"
    Public Const _PayVal8 As String = "PayVal8"
    Public Const _PayVal9 As String = "PayVal9"
    Public Const _PayVal10 As String = "PayVal10"
    Public Const _PayVal11 As String = "PayVal11"
    Public Const _PayVal12 As String = "PayVal12"
    Public Const _PayVal13 As String = "PayVal13"
    Public Const _PayVal14 As String = "PayVal14"
    Public Const _PayVal15 As String = "PayVal15"
    Public Const _PayVal16 As String = "PayVal16"
    Public Const _PayVal17 As String = "PayVal17"
    Public Const _PayVal18 As String = "PayVal18"
    Public Const _Sharh As String = "Sharh"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Code As String = "Code"
    Public Const _NFather As String = "NFather"

    ''' <summary>
    ''' All five columns are untyped and therefore String. No TableName is set.
    ''' </summary>
    Public Sub New()
        Columns.Add(_Sharh)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_Code)
        Columns.Add(_NFather)
    End Sub
End Class
''' <summary>
''' A typed table for Tb102 with an auto-increment key. GetSqlCommand builds insert and select
''' column lists whose aliases reuse the constants below.
''' </summary>
Public Class ClsTbXPostView
    Inherits System.Data.DataTable

#Region "Table Tb102:"
    'TbXPost tarife post
    Public Const _TablesName As String = "Tb102"
    ''' <summary>
    ''' These constants serve as both DataTable column names and SQL aliases, so renaming one
    ''' changes both sides together.
    ''' </summary>
    Public Const _ID_TbXPost As String = "ID_TbXPost"
    Public Const _Code_TbXPost As String = "Code_TbXPost"
    Public Const _Text_TbXPost As String = "Text_TbXPost"
    Public Const _Index_TbXPost As String = "Index_TbXPost"
    Public Const _Code_TbXRasteh As String = "Code_TbXRasteh"
    Public Const _Text_TbXRasteh As String = "Text_TbXRasteh"
#End Region

    Public Sub New()
        BuildTable()
    End Sub
    Public Sub BuildTable()
        Dim objColumn As DataColumn
        Me.TableName = _TablesName
        ' An auto-increment key seeded at 1 with step 1: the first row added locally gets 1, the
        ' second 2, and so on.
        objColumn = New DataColumn(_ID_TbXPost, GetType(Int64))
        objColumn.AutoIncrement = True
        objColumn.AutoIncrementSeed = 1
        objColumn.AutoIncrementStep = 1
        Columns.Add(objColumn)
        ' The key column has to be in Columns before it can be the PrimaryKey. Once set, adding a
        ' row with an existing ID throws ConstraintException.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXPost)}
        ' Default values make new rows hold 0 or "" instead of DBNull for columns the caller
        ' leaves unset.
        objColumn = New DataColumn(_Code_TbXPost, GetType(Int64))
        objColumn.DefaultValue = 0
        Columns.Add(objColumn)
        objColumn = New DataColumn(_Text_TbXPost, GetType(String))
        objColumn.DefaultValue = ""
        Columns.Add(objColumn)
        objColumn = New DataColumn(_Index_TbXPost, GetType(String))
        objColumn.DefaultValue = ""
        Columns.Add(objColumn)
        objColumn = New DataColumn(_Code_TbXRasteh, GetType(Int64))
        objColumn.DefaultValue = 0
        Columns.Add(objColumn)
        objColumn = New DataColumn(_Text_TbXRasteh, GetType(String))
        objColumn.DefaultValue = ""
        Columns.Add(objColumn)
    End Sub
    ''' <summary>
    ''' Returns a fragment chosen by mode. Unhandled modes return an empty string, and no fragment
    ''' includes SELECT, INSERT or a FROM clause.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _strSQL As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Insert header and insert value share one list of five raw columns. It leaves out
            ' Col2070, which the select cases alias as ID_TbXPost.
            Case Is = ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _strSQL &= "Col2071 , "
                _strSQL &= "Col2072 , "
                _strSQL &= "Col2073 , "
                _strSQL &= "Col2085 , "
                _strSQL &= "Col2086"

            ' Wraps each of the same five insert columns with the helper and gives it an alias.
            ' Col2070 is again left out.
            Case Is = ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Col2071", _Code_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Col2072", _Text_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Col2073", _Index_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Col2085", _Code_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Col2086", _Text_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            ' Bare alias names with no table prefix. They resolve only against a source that
            ' already exposes these names.
            Case Is = ClsGlobal._Type_Value_Return._Select_Header
                _strSQL &= _ID_TbXPost & " , "
                _strSQL &= _Code_TbXPost & " , "
                _strSQL &= _Text_TbXPost & " , "
                _strSQL &= _Index_TbXPost & " , "
                _strSQL &= _Code_TbXRasteh & " , "
                _strSQL &= _Text_TbXRasteh


            ' Qualifies the alias names with _TablesName, for example Tb102.Code_TbXPost rather
            ' than Tb102.Col2071. The ID is kept as-is while the other five go through the helper.
            Case Is = ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _strSQL &= _TablesName & "." & _ID_TbXPost & " as " & _ID_TbXPost & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXPost, _Code_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXPost, _Text_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXPost, _Index_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXRasteh, _Code_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXRasteh, _Text_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            ' Raw columns with no aliases. The last two come from Tb105, so the caller's FROM must
            ' join Tb105 to Tb102 in this mode and in the two below.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _strSQL &= "Tb102.Col2070 , "
                _strSQL &= "Tb102.Col2071 , "
                _strSQL &= "Tb102.Col2072 , "
                _strSQL &= "Tb102.Col2073 , "
                _strSQL &= "Tb105.Col2085 , "
                _strSQL &= "Tb105.Col2086"
            ' The same six columns as above, aliased to the DataTable column names.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _strSQL &= "Tb102.Col2070 as " & _ID_TbXPost & " , "
                _strSQL &= "Tb102.Col2071 as " & _Code_TbXPost & " , "
                _strSQL &= "Tb102.Col2072 as " & _Text_TbXPost & " , "
                _strSQL &= "Tb102.Col2073 as " & _Index_TbXPost & " , "
                _strSQL &= "Tb105.Col2085 as " & _Code_TbXRasteh & " , "
                _strSQL &= "Tb105.Col2086 as " & _Text_TbXRasteh
            ' The ID Col2070 stays unwrapped. The other five go through the helper under the same
            ' aliases as the caption case.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _strSQL &= "Tb102.Col2070 as " & _ID_TbXPost & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb102.Col2071", _Code_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb102.Col2072", _Text_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb102.Col2073", _Index_TbXPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb105.Col2085", _Code_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _strSQL &= ClsGlobal._GetString_DecryptByPassPhrase("Tb105.Col2086", _Text_TbXRasteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        ' Empty for any mode not listed above, including the Tb27-style modes this class does not
        ' handle.
        Return _strSQL
    End Function
    ''' <summary>
    ''' One Tb102 row. The two code fields default to -1 while the ID defaults to 0, so an untouched
    ''' instance differs from a row whose codes were set to 0.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXPost As Long = 0
        Public _Code_TbXPost As Long = -1
        Public _Text_TbXPost As String = String.Empty
        Public _Index_TbXPost As String = String.Empty
        Public _Code_TbXRasteh As Long = -1
        Public _Text_TbXRasteh As String = String.Empty
    End Class
End Class
