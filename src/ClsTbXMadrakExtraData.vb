' Three DataTable subclasses describe small lookup tables of the same shape: an auto-numbered ID,
' a numeric code, a text and an index string. Each class keeps two sets of names, the logical
' column names used in its in-memory table and the numbered physical names (ColNNNN) of the
' database table whose name it sets (Tb99, Tb100, Tb101). Its shared functions translate between
' logical names, physical names, Persian captions and maximum lengths. GetSqlCommand assembles
' comma-separated column lists from the same names, leaving the ID out of insert lists and
' optionally wrapping columns through ClsGlobal._GetString_DecryptByPassPhrase. The classes hold
' no state beyond the table itself, and the shared functions work only from constants.
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls


#Region " (Class TbXMadrakExtra ) "

''' <summary>
''' A new instance is an empty table already shaped by BuildTable, while the shared functions need
''' no instance. Its physical columns run from Col2058 to Col2061 in the order ID, Code, Text,
''' Index.
''' </summary>
Public Class ClsTbXMadrakExtraData

  Inherits System.Data.DataTable

  ''' <summary>
  ''' Table Name.
  ''' </summary>
  Public Const _TablesName As String = "Tb99"

  ''' <summary>
  ''' Holds ID_TbXMadrakExtra
  ''' </summary>
  Public Const _ID_TbXMadrakExtra As String = "ID_TbXMadrakExtra"

  ''' <summary>
  ''' Holds Code_TbXMadrakExtra
  ''' </summary>
  Public Const _Code_TbXMadrakExtra As String = "Code_TbXMadrakExtra"

  ''' <summary>
  ''' Holds Text_TbXMadrakExtra
  ''' </summary>
  Public Const _Text_TbXMadrakExtra As String = "Text_TbXMadrakExtra"

  ''' <summary>
  ''' Holds Index_TbXMadrakExtra
  ''' </summary>
  Public Const _Index_TbXMadrakExtra As String = "Index_TbXMadrakExtra"

  ''' <summary>
  ''' Holds Col2058
  ''' </summary>
  Public Const _Col_ID_TbXMadrakExtra As String = "Col2058"

  ''' <summary>
  ''' Holds Col2059
  ''' </summary>
  Public Const _Col_Code_TbXMadrakExtra As String = "Col2059"

  ''' <summary>
  ''' Holds Col2060
  ''' </summary>
  Public Const _Col_Text_TbXMadrakExtra As String = "Col2060"

  ''' <summary>
  ''' Holds Col2061
  ''' </summary>
  Public Const _Col_Index_TbXMadrakExtra As String = "Col2061"

  ''' <summary>
  ''' Plain holder for one row's values outside the DataTable, with public fields named after the
  ''' logical columns. Its code field starts at -1, whereas a DataRow added to the table gets 0 from
  ''' the column default, so the two starting values differ.
  ''' </summary>
  Class InfoTable
    Public _ID_TbXMadrakExtra As Long = 0
    Public _Code_TbXMadrakExtra As Long = -1
    Public _Text_TbXMadrakExtra As String = String.Empty
    Public _Index_TbXMadrakExtra As String = String.Empty
  End Class


  ''' <summary>
  ''' The constructor builds the columns at once, so BuildTable must not run again on the same
  ''' instance: DataColumnCollection.Add throws a DuplicateNameException for a name that is already
  ''' present.
  ''' </summary>
  Sub New()
    Me.BuildTable()
  End Sub

  ''' <summary>
  ''' Build Table TbXMadrakExtra
  ''' </summary>
  Public Sub BuildTable()
    Dim clmn As DataColumn
    ' TableName is set to the physical table name, Tb99, not to a logical name.
    Me.TableName = _TablesName

    clmn = New DataColumn(_ID_TbXMadrakExtra, GetType(Int64))
    ' For rows added without an ID value, seed 1 and step 1 give 1 to the first row, 2 to the
    ' second, and so on.
    clmn.AutoIncrement = True
    clmn.AutoIncrementSeed = 1
    clmn.AutoIncrementStep = 1
    Me.Columns.Add(clmn)

    ' The key is set right after the ID column is added, because Me.Columns(_ID_TbXMadrakExtra)
    ' must already exist; it lets Rows.Find work by ID and rejects a second row with the same ID.
    Me.PrimaryKey = New DataColumn() {Me.Columns(_ID_TbXMadrakExtra)}

    clmn = New DataColumn(_Code_TbXMadrakExtra, GetType(Int64))
    ' New rows get 0 for the code unless a value is given, and Text and Index below default to
    ' empty strings rather than DBNull.
    clmn.DefaultValue = 0
    Me.Columns.Add(clmn)

    clmn = New DataColumn(_Text_TbXMadrakExtra, GetType(String))
    clmn.DefaultValue = ""
    Me.Columns.Add(clmn)

    clmn = New DataColumn(_Index_TbXMadrakExtra, GetType(String))
    clmn.DefaultValue = ""
    Me.Columns.Add(clmn)

  End Sub

  ''' <summary>
  ''' Get Length for any property.
  ''' </summary>
  Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

    ' Under Option Compare Binary, the default, matching is exact and case-sensitive on the
    ' logical name. Numeric columns report 18 and text columns -1. Any other name, including a
    ' physical ColNNNN name, falls through the Select, and the function returns Integer's default
    ' value, 0.
    Select Case _ColumnName

      Case _ID_TbXMadrakExtra
        Return 18

      Case _Code_TbXMadrakExtra
        Return 18

      Case _Text_TbXMadrakExtra
        Return -1

      Case _Index_TbXMadrakExtra
        Return -1

    End Select

  End Function

  ''' <summary>
  ''' Get string for any sql command or value.
  ''' </summary>
  Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

    ' The input goes through ClsGlobal._FixFarsi_Hokm and is lowercased before any comparison, so
    ' "Code_TbXMadrakExtra" and "CODE_TBXMADRAKEXTRA" reach the same case. The caption cases go
    ' through the same function, and ToLower leaves Persian letters unchanged because they have no
    ' case.
    _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

    ' The lookup works in three directions, and the first matching Case wins. A logical name
    ' returns its caption, a caption returns its logical name, and a short name with the table
    ' suffix removed also returns the logical name. For example, "Text" becomes "text", which
    ' matches only the short-name case for Text and returns "Text_TbXMadrakExtra".
    Select Case _ColumnName

      Case _ID_TbXMadrakExtra.ToLower
        Return ClsGlobal._FixFarsi_Hokm("سریال")

      Case _Code_TbXMadrakExtra.ToLower
        Return ClsGlobal._FixFarsi_Hokm("کد")

      Case _Text_TbXMadrakExtra.ToLower
        Return ClsGlobal._FixFarsi_Hokm("شرح")

      Case _Index_TbXMadrakExtra.ToLower
        Return ClsGlobal._FixFarsi_Hokm("جستجو")

      ' This is the reverse direction: a caller that holds only a caption gets back the logical
      ' name, which Get_ColumnName can then map to the physical column.
      Case ClsGlobal._FixFarsi_Hokm("سریال")
        Return _ID_TbXMadrakExtra

      Case ClsGlobal._FixFarsi_Hokm("کد")
        Return _Code_TbXMadrakExtra

      Case ClsGlobal._FixFarsi_Hokm("شرح")
        Return _Text_TbXMadrakExtra

      Case ClsGlobal._FixFarsi_Hokm("جستجو")
        Return _Index_TbXMadrakExtra

      ' The short form comes from stripping the suffix, so "Code_TbXMadrakExtra" gives "Code" and
      ' then "code". Only Code, Text and Index have a short form, so "ID" or "id" matches none of
      ' the cases.
      Case _Code_TbXMadrakExtra.Replace("_TbXMadrakExtra", "").ToLower
        Return _Code_TbXMadrakExtra

      Case _Text_TbXMadrakExtra.Replace("_TbXMadrakExtra", "").ToLower
        Return _Text_TbXMadrakExtra

      Case _Index_TbXMadrakExtra.Replace("_TbXMadrakExtra", "").ToLower
        Return _Index_TbXMadrakExtra


    End Select
    ' Any input that matches no case returns String.Empty instead of raising an error, so callers
    ' must test for it.
    Return String.Empty

  End Function

  ''' <summary>
  ''' Get Name Table for any property.
  ''' </summary>
  Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

    ' Maps a logical name to its physical name, for example "Text_TbXMadrakExtra" to "Col2060".
    ' The match is exact and applies no lowercasing, so a caption or a short name must first go
    ' through _GetStringName.
    Select Case _ColumnName

      Case _ID_TbXMadrakExtra
        Return _Col_ID_TbXMadrakExtra

      Case _Code_TbXMadrakExtra
        Return _Col_Code_TbXMadrakExtra

      Case _Text_TbXMadrakExtra
        Return _Col_Text_TbXMadrakExtra

      Case _Index_TbXMadrakExtra
        Return _Col_Index_TbXMadrakExtra

    End Select

    ' Unknown names return String.Empty, and so do physical names passed in by mistake.
    Return String.Empty

  End Function

  ''' <summary>
  ''' Returns only a column list, not a whole statement. Items are joined with " , " and the last
  ''' item has no separator. A mode with no Case here returns String.Empty.
  ''' </summary>
  Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

    Dim _Str_SqlCommand As String = String.Empty
    Select Case _Var_Type_Value_Return_Select

      ' Both insert modes give the same physical list, Col2059 , Col2060 , Col2061. The ID is left
      ' out, so insert lists hold three columns where select lists hold four. The first two names
      ' are literals and the third comes from the constant, so renaming a physical column means
      ' editing both places.
      Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

        _Str_SqlCommand &= "Col2059 , "
        _Str_SqlCommand &= "Col2060 , "
        _Str_SqlCommand &= _Col_Index_TbXMadrakExtra

      Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

        ' Each physical name is wrapped by ClsGlobal._GetString_DecryptByPassPhrase, with its
        ' logical name as the second argument and the same fixed flags for every column. The ID is
        ' neither wrapped nor included.
        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Code_TbXMadrakExtra, _Code_TbXMadrakExtra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Text_TbXMadrakExtra, _Text_TbXMadrakExtra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Index_TbXMadrakExtra, _Index_TbXMadrakExtra, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


      ' Lists the logical names with no table prefix, matching the columns BuildTable creates
      ' rather than the physical ones.
      Case ClsGlobal._Type_Value_Return._Select_Header

        _Str_SqlCommand &= "ID_TbXMadrakExtra , "
        _Str_SqlCommand &= "Code_TbXMadrakExtra , "
        _Str_SqlCommand &= "Text_TbXMadrakExtra , "
        _Str_SqlCommand &= _Index_TbXMadrakExtra

      Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

        ' The ID is selected directly with an alias, while the other three go through the decrypt
        ' helper. All four use logical names qualified with Tb99 rather than ColNNNN names.
        _Str_SqlCommand &= "Tb99.ID_TbXMadrakExtra as ID_TbXMadrakExtra , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb99.Code_TbXMadrakExtra", _Code_TbXMadrakExtra, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb99.Text_TbXMadrakExtra", _Text_TbXMadrakExtra, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb99.Index_TbXMadrakExtra", _Index_TbXMadrakExtra, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False)

      ' Physical names are table-qualified and have no aliases, so the result columns keep their
      ' ColNNNN names and do not match this DataTable's columns by name.
      Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

        _Str_SqlCommand &= "Tb99.Col2058 , "
        _Str_SqlCommand &= "Tb99.Col2059 , "
        _Str_SqlCommand &= "Tb99.Col2060 , "
        _Str_SqlCommand &= "Tb99.Col2061"

      Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

        ' Each physical column is aliased to its logical name, so rows read with this list line up
        ' by name with the columns BuildTable creates.
        _Str_SqlCommand &= "Tb99.Col2058 as ID_TbXMadrakExtra , "
        _Str_SqlCommand &= "Tb99.Col2059 as Code_TbXMadrakExtra , "
        _Str_SqlCommand &= "Tb99.Col2060 as Text_TbXMadrakExtra , "
        _Str_SqlCommand &= "Tb99.Col2061 as Index_TbXMadrakExtra"

      Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

        ' The ID is aliased as in the caption mode. Code, Text and Index pass their
        ' table-qualified physical names and their logical names to the decrypt helper.
        _Str_SqlCommand &= "Tb99.Col2058 as ID_TbXMadrakExtra , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb99.Col2059", _Code_TbXMadrakExtra, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb99.Col2060", _Text_TbXMadrakExtra, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb99.Col2061", _Index_TbXMadrakExtra, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False)

    End Select

    Return _Str_SqlCommand

  End Function

End Class 'ClsTbXMadrakExtraData

#End Region



#Region " (Class TbXMartial ) "

''' <summary>
''' Same layout as ClsTbXMadrakExtraData, but for table Tb100, with physical columns Col2062 to
''' Col2065 in the order ID, Code, Text, Index. A change to the shared pattern must be repeated in
''' each class.
''' </summary>
Public Class ClsTbXMartialData

  Inherits System.Data.DataTable

  ''' <summary>
  ''' Table Name.
  ''' </summary>
  Public Const _TablesName As String = "Tb100"

  ''' <summary>
  ''' Holds ID_TbXMartial
  ''' </summary>
  Public Const _ID_TbXMartial As String = "ID_TbXMartial"

  ''' <summary>
  ''' Holds Code_TbXMartial
  ''' </summary>
  Public Const _Code_TbXMartial As String = "Code_TbXMartial"

  ''' <summary>
  ''' Holds Text_TbXMartial
  ''' </summary>
  Public Const _Text_TbXMartial As String = "Text_TbXMartial"

  ''' <summary>
  ''' Holds Index_TbXMartial
  ''' </summary>
  Public Const _Index_TbXMartial As String = "Index_TbXMartial"

  ''' <summary>
  ''' Holds Col2062
  ''' </summary>
  Public Const _Col_ID_TbXMartial As String = "Col2062"

  ''' <summary>
  ''' Holds Col2063
  ''' </summary>
  Public Const _Col_Code_TbXMartial As String = "Col2063"

  ''' <summary>
  ''' Holds Col2064
  ''' </summary>
  Public Const _Col_Text_TbXMartial As String = "Col2064"

  ''' <summary>
  ''' Holds Col2065
  ''' </summary>
  Public Const _Col_Index_TbXMartial As String = "Col2065"

  ''' <summary>
  ''' The code field starts at -1 here too, while the column default for new rows is 0.
  ''' </summary>
  Class InfoTable
    Public _ID_TbXMartial As Long = 0
    Public _Code_TbXMartial As Long = -1
    Public _Text_TbXMartial As String = String.Empty
    Public _Index_TbXMartial As String = String.Empty
  End Class


  ''' <summary>
  ''' The columns are built once here, so a second BuildTable call on this instance would hit
  ''' duplicate column names.
  ''' </summary>
  Sub New()
    Me.BuildTable()
  End Sub

  ''' <summary>
  ''' Build Table TbXMartial
  ''' </summary>
  Public Sub BuildTable()
    Dim clmn As DataColumn
    Me.TableName = _TablesName

    clmn = New DataColumn(_ID_TbXMartial, GetType(Int64))
    clmn.AutoIncrement = True
    clmn.AutoIncrementSeed = 1
    clmn.AutoIncrementStep = 1
    Me.Columns.Add(clmn)

    ' The key is set after the ID column exists, and the ID counts up from 1 in steps of 1 for
    ' rows added without an ID.
    Me.PrimaryKey = New DataColumn() {Me.Columns(_ID_TbXMartial)}

    clmn = New DataColumn(_Code_TbXMartial, GetType(Int64))
    clmn.DefaultValue = 0
    Me.Columns.Add(clmn)

    clmn = New DataColumn(_Text_TbXMartial, GetType(String))
    clmn.DefaultValue = ""
    Me.Columns.Add(clmn)

    clmn = New DataColumn(_Index_TbXMartial, GetType(String))
    clmn.DefaultValue = ""
    Me.Columns.Add(clmn)

  End Sub

  ''' <summary>
  ''' Get Length for any property.
  ''' </summary>
  Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

    ' Returns 18 for ID and Code, -1 for Text and Index, and 0 for any other name, including
    ' physical names.
    Select Case _ColumnName

      Case _ID_TbXMartial
        Return 18

      Case _Code_TbXMartial
        Return 18

      Case _Text_TbXMartial
        Return -1

      Case _Index_TbXMartial
        Return -1

    End Select

  End Function

  ''' <summary>
  ''' Get string for any sql command or value.
  ''' </summary>
  Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

    ' The input is normalised and lowercased, and the first matching case wins. For example,
    ' "INDEX" becomes "index" and returns "Index_TbXMartial", while "id" matches nothing and
    ' yields String.Empty.
    _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

    Select Case _ColumnName

      Case _ID_TbXMartial.ToLower
        Return ClsGlobal._FixFarsi_Hokm("سریال")

      Case _Code_TbXMartial.ToLower
        Return ClsGlobal._FixFarsi_Hokm("کد")

      Case _Text_TbXMartial.ToLower
        Return ClsGlobal._FixFarsi_Hokm("شرح")

      Case _Index_TbXMartial.ToLower
        Return ClsGlobal._FixFarsi_Hokm("جستجو")

      Case ClsGlobal._FixFarsi_Hokm("سریال")
        Return _ID_TbXMartial

      Case ClsGlobal._FixFarsi_Hokm("کد")
        Return _Code_TbXMartial

      Case ClsGlobal._FixFarsi_Hokm("شرح")
        Return _Text_TbXMartial

      Case ClsGlobal._FixFarsi_Hokm("جستجو")
        Return _Index_TbXMartial

      ' Stripping "_TbXMartial" turns "Code_TbXMartial" into "code", the form compared here.
      Case _Code_TbXMartial.Replace("_TbXMartial", "").ToLower
        Return _Code_TbXMartial

      Case _Text_TbXMartial.Replace("_TbXMartial", "").ToLower
        Return _Text_TbXMartial

      Case _Index_TbXMartial.Replace("_TbXMartial", "").ToLower
        Return _Index_TbXMartial


    End Select
    Return String.Empty

  End Function

  ''' <summary>
  ''' Get Name Table for any property.
  ''' </summary>
  Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

    ' Maps an exact logical name to its physical name, for example "Code_TbXMartial" to "Col2063".
    ' Any other input returns String.Empty.
    Select Case _ColumnName

      Case _ID_TbXMartial
        Return _Col_ID_TbXMartial

      Case _Code_TbXMartial
        Return _Col_Code_TbXMartial

      Case _Text_TbXMartial
        Return _Col_Text_TbXMartial

      Case _Index_TbXMartial
        Return _Col_Index_TbXMartial

    End Select

    Return String.Empty

  End Function

  Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

    Dim _Str_SqlCommand As String = String.Empty
    Select Case _Var_Type_Value_Return_Select

      ' The insert list is Col2063 , Col2064 , Col2065, with the ID omitted. Two names are
      ' literals and one comes from a constant, and all three must stay in step with the constants
      ' above.
      Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

        _Str_SqlCommand &= "Col2063 , "
        _Str_SqlCommand &= "Col2064 , "
        _Str_SqlCommand &= _Col_Index_TbXMartial

      Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Code_TbXMartial, _Code_TbXMartial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Text_TbXMartial, _Text_TbXMartial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Index_TbXMartial, _Index_TbXMartial, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


      Case ClsGlobal._Type_Value_Return._Select_Header

        _Str_SqlCommand &= "ID_TbXMartial , "
        _Str_SqlCommand &= "Code_TbXMartial , "
        _Str_SqlCommand &= "Text_TbXMartial , "
        _Str_SqlCommand &= _Index_TbXMartial

      Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

        ' Logical names are qualified with Tb100, and only the ID is left unwrapped.
        _Str_SqlCommand &= "Tb100.ID_TbXMartial as ID_TbXMartial , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb100.Code_TbXMartial", _Code_TbXMartial, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb100.Text_TbXMartial", _Text_TbXMartial, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb100.Index_TbXMartial", _Index_TbXMartial, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False)

      Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

        _Str_SqlCommand &= "Tb100.Col2062 , "
        _Str_SqlCommand &= "Tb100.Col2063 , "
        _Str_SqlCommand &= "Tb100.Col2064 , "
        _Str_SqlCommand &= "Tb100.Col2065"

      Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

        ' Col2062 to Col2065 are aliased to the logical names, so loaded rows match this table's
        ' columns by name.
        _Str_SqlCommand &= "Tb100.Col2062 as ID_TbXMartial , "
        _Str_SqlCommand &= "Tb100.Col2063 as Code_TbXMartial , "
        _Str_SqlCommand &= "Tb100.Col2064 as Text_TbXMartial , "
        _Str_SqlCommand &= "Tb100.Col2065 as Index_TbXMartial"

      Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

        _Str_SqlCommand &= "Tb100.Col2062 as ID_TbXMartial , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb100.Col2063", _Code_TbXMartial, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb100.Col2064", _Text_TbXMartial, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb100.Col2065", _Index_TbXMartial, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False)

    End Select

    Return _Str_SqlCommand

  End Function

End Class 'ClsTbXMartialData

#End Region



#Region " (Class TbXMilitary ) "

''' <summary>
''' Same pattern for table Tb101, with physical columns Col2066 to Col2069 in the order ID, Code,
''' Text, Index.
''' </summary>
Public Class ClsTbXMilitaryData

  Inherits System.Data.DataTable

  ''' <summary>
  ''' Table Name.
  ''' </summary>
  Public Const _TablesName As String = "Tb101"

  ''' <summary>
  ''' Holds ID_TbXMilitary
  ''' </summary>
  Public Const _ID_TbXMilitary As String = "ID_TbXMilitary"

  ''' <summary>
  ''' Holds Code_TbXMilitary
  ''' </summary>
  Public Const _Code_TbXMilitary As String = "Code_TbXMilitary"

  ''' <summary>
  ''' Holds Text_TbXMilitary
  ''' </summary>
  Public Const _Text_TbXMilitary As String = "Text_TbXMilitary"

  ''' <summary>
  ''' Holds Index_TbXMilitary
  ''' </summary>
  Public Const _Index_TbXMilitary As String = "Index_TbXMilitary"

  ''' <summary>
  ''' Holds Col2066
  ''' </summary>
  Public Const _Col_ID_TbXMilitary As String = "Col2066"

  ''' <summary>
  ''' Holds Col2067
  ''' </summary>
  Public Const _Col_Code_TbXMilitary As String = "Col2067"

  ''' <summary>
  ''' Holds Col2068
  ''' </summary>
  Public Const _Col_Text_TbXMilitary As String = "Col2068"

  ''' <summary>
  ''' Holds Col2069
  ''' </summary>
  Public Const _Col_Index_TbXMilitary As String = "Col2069"

  ''' <summary>
  ''' As in the other classes, the code field starts at -1, while the table's column default is 0.
  ''' </summary>
  Class InfoTable
    Public _ID_TbXMilitary As Long = 0
    Public _Code_TbXMilitary As Long = -1
    Public _Text_TbXMilitary As String = String.Empty
    Public _Index_TbXMilitary As String = String.Empty
  End Class


  ''' <summary>
  ''' The constructor shapes the table, so calling BuildTable again would add the same column names
  ''' twice and throw.
  ''' </summary>
  Sub New()
    Me.BuildTable()
  End Sub

  ''' <summary>
  ''' Build Table TbXMilitary
  ''' </summary>
  Public Sub BuildTable()
    Dim clmn As DataColumn
    Me.TableName = _TablesName

    clmn = New DataColumn(_ID_TbXMilitary, GetType(Int64))
    clmn.AutoIncrement = True
    clmn.AutoIncrementSeed = 1
    clmn.AutoIncrementStep = 1
    Me.Columns.Add(clmn)

    ' The ID must be added before it becomes the key. Duplicate IDs are then rejected, and
    ' Rows.Find can look rows up by ID.
    Me.PrimaryKey = New DataColumn() {Me.Columns(_ID_TbXMilitary)}

    clmn = New DataColumn(_Code_TbXMilitary, GetType(Int64))
    clmn.DefaultValue = 0
    Me.Columns.Add(clmn)

    clmn = New DataColumn(_Text_TbXMilitary, GetType(String))
    clmn.DefaultValue = ""
    Me.Columns.Add(clmn)

    clmn = New DataColumn(_Index_TbXMilitary, GetType(String))
    clmn.DefaultValue = ""
    Me.Columns.Add(clmn)

  End Sub

  ''' <summary>
  ''' Get Length for any property.
  ''' </summary>
  Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

    ' Returns 18 for the two Int64 columns, -1 for the two string columns, and 0 for an unlisted
    ' name.
    Select Case _ColumnName

      Case _ID_TbXMilitary
        Return 18

      Case _Code_TbXMilitary
        Return 18

      Case _Text_TbXMilitary
        Return -1

      Case _Index_TbXMilitary
        Return -1

    End Select

  End Function

  ''' <summary>
  ''' Get string for any sql command or value.
  ''' </summary>
  Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

    ' The input is normalised and lowercased before matching, so logical names match whatever
    ' their case, and captions match after the same normalisation.
    _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

    Select Case _ColumnName

      Case _ID_TbXMilitary.ToLower
        Return ClsGlobal._FixFarsi_Hokm("سریال")

      Case _Code_TbXMilitary.ToLower
        Return ClsGlobal._FixFarsi_Hokm("کد")

      Case _Text_TbXMilitary.ToLower
        Return ClsGlobal._FixFarsi_Hokm("شرح")

      Case _Index_TbXMilitary.ToLower
        Return ClsGlobal._FixFarsi_Hokm("جستجو")

      Case ClsGlobal._FixFarsi_Hokm("سریال")
        Return _ID_TbXMilitary

      Case ClsGlobal._FixFarsi_Hokm("کد")
        Return _Code_TbXMilitary

      Case ClsGlobal._FixFarsi_Hokm("شرح")
        Return _Text_TbXMilitary

      Case ClsGlobal._FixFarsi_Hokm("جستجو")
        Return _Index_TbXMilitary

      ' Short forms are "code", "text" and "index", made by removing "_TbXMilitary"; the ID has
      ' none.
      Case _Code_TbXMilitary.Replace("_TbXMilitary", "").ToLower
        Return _Code_TbXMilitary

      Case _Text_TbXMilitary.Replace("_TbXMilitary", "").ToLower
        Return _Text_TbXMilitary

      Case _Index_TbXMilitary.Replace("_TbXMilitary", "").ToLower
        Return _Index_TbXMilitary


    End Select
    Return String.Empty

  End Function

  ''' <summary>
  ''' Get Name Table for any property.
  ''' </summary>
  Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

    ' Maps a logical name exactly to its physical name, for example "Index_TbXMilitary" to
    ' "Col2069". Any other input returns String.Empty.
    Select Case _ColumnName

      Case _ID_TbXMilitary
        Return _Col_ID_TbXMilitary

      Case _Code_TbXMilitary
        Return _Col_Code_TbXMilitary

      Case _Text_TbXMilitary
        Return _Col_Text_TbXMilitary

      Case _Index_TbXMilitary
        Return _Col_Index_TbXMilitary

    End Select

    Return String.Empty

  End Function

  Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

    Dim _Str_SqlCommand As String = String.Empty
    Select Case _Var_Type_Value_Return_Select

      ' Insert modes list Col2067 , Col2068 , Col2069 and omit the ID, which the table numbers
      ' itself.
      Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

        _Str_SqlCommand &= "Col2067 , "
        _Str_SqlCommand &= "Col2068 , "
        _Str_SqlCommand &= _Col_Index_TbXMilitary

      Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Code_TbXMilitary, _Code_TbXMilitary, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Text_TbXMilitary, _Text_TbXMilitary, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        (_Col_Index_TbXMilitary, _Index_TbXMilitary, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


      Case ClsGlobal._Type_Value_Return._Select_Header

        _Str_SqlCommand &= "ID_TbXMilitary , "
        _Str_SqlCommand &= "Code_TbXMilitary , "
        _Str_SqlCommand &= "Text_TbXMilitary , "
        _Str_SqlCommand &= _Index_TbXMilitary

      Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

        ' Logical names are qualified with Tb101, and the ID is selected without the decrypt
        ' wrapper.
        _Str_SqlCommand &= "Tb101.ID_TbXMilitary as ID_TbXMilitary , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb101.Code_TbXMilitary", _Code_TbXMilitary, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb101.Text_TbXMilitary", _Text_TbXMilitary, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb101.Index_TbXMilitary", _Index_TbXMilitary, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False)

      Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

        _Str_SqlCommand &= "Tb101.Col2066 , "
        _Str_SqlCommand &= "Tb101.Col2067 , "
        _Str_SqlCommand &= "Tb101.Col2068 , "
        _Str_SqlCommand &= "Tb101.Col2069"

      Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

        ' Aliasing the physical names to logical ones lets results fill a table built by this
        ' class without renaming columns.
        _Str_SqlCommand &= "Tb101.Col2066 as ID_TbXMilitary , "
        _Str_SqlCommand &= "Tb101.Col2067 as Code_TbXMilitary , "
        _Str_SqlCommand &= "Tb101.Col2068 as Text_TbXMilitary , "
        _Str_SqlCommand &= "Tb101.Col2069 as Index_TbXMilitary"

      Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

        _Str_SqlCommand &= "Tb101.Col2066 as ID_TbXMilitary , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb101.Col2067", _Code_TbXMilitary, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb101.Col2068", _Text_TbXMilitary, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "

        ' The last item gets no trailing " , ", so the list ends cleanly for whatever text the
        ' caller appends.
        _Str_SqlCommand &= _
        ClsGlobal._GetString_DecryptByPassPhrase _
        ("Tb101.Col2069", _Index_TbXMilitary, _
         ClsGlobal._TypeItem._Select_Hedear, False, "", False)

    End Select

    ' Returns the list built for the chosen mode, or String.Empty if no Case matched.
    Return _Str_SqlCommand

  End Function

End Class 'ClsTbXMilitaryData

#End Region
