''' <summary>
''' Defines a DataTable named Tb05 that keeps two parallel sets of column names: readable logical
''' names, and physical names Col1496 to Col1505 used in the stored table. The constructor builds
''' the schema with its defaults. _ColumnName translates a logical name to its physical one.
''' _GetSqlCommand assembles comma-separated column lists for INSERT and SELECT text in several
''' modes, some of which route columns through ClsGlobal's DecryptByPassPhrase helper. InfoTable is
''' a separate holder for one row's values, with change flags on four of them. The pieces are linked
''' only by the shared constants, so a column added in one place must be added to the schema, both
''' name regions, _ColumnName and every _GetSqlCommand branch.
''' </summary>
Public Class ClsTbDetailHokm580Data
    Inherits DataTable

#Region "table"
    Public Sub New()
        ' The schema is built in the constructor, so every new instance already has all ten
        ' columns and their defaults before any row is added.
        _BuildTable()
    End Sub
    ''' <summary>
    ''' _GetSqlCommand uses this name to qualify columns, but two of its branches also hard-code the
    ''' literal "Tb05.", so renaming the table means changing both places.
    ''' </summary>
    Public Const _TablesName As String = "Tb05"
    ''' <summary>
    ''' Calling this again on the same instance would fail, because DataColumnCollection.Add throws
    ''' a DuplicateNameException when a column name is already present.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        ' The DataTable uses the logical names, not the Col names. Rows created with NewRow take
        ' these defaults, so unset numeric fields read as 0 rather than DBNull.
        Columns.Add(_CodePardakht, GetType(Integer)) : Columns(_CodePardakht).DefaultValue = 0
        Columns.Add(_Fi_Hokm, GetType(Int64)) : Columns(_Fi_Hokm).DefaultValue = 0
        Columns.Add(_Fi_Form580, GetType(Int64)) : Columns(_Fi_Form580).DefaultValue = 0
        Columns.Add(_Score_Hokm, GetType(Double)) : Columns(_Score_Hokm).DefaultValue = 0
        Columns.Add(_Score_Form580, GetType(Double)) : Columns(_Score_Form580).DefaultValue = 0
        ' These three ID columns are added without a type, so DataTable makes them String columns,
        ' unlike ID_TbPrs, which is Int64.
        Columns.Add(_ID_TbHeaderHokm580) : Columns(_ID_TbHeaderHokm580).DefaultValue = 0
        Columns.Add(_ID_TbDetailHokm580) : Columns(_ID_TbDetailHokm580).DefaultValue = 0
        Columns.Add(_ID_TbDetailHokm580_Transfer) : Columns(_ID_TbDetailHokm580_Transfer).DefaultValue = 0
        ' This column defaults to 1388 rather than 0, so a new row carries that value unless the
        ' caller overwrites it.
        Columns.Add(_Sal_TbDetailHokm580, GetType(Integer)) : Columns(_Sal_TbDetailHokm580).DefaultValue = 1388
        Columns.Add(_ID_TbPrs, GetType(Int64)) : Columns(_ID_TbPrs).DefaultValue = 0
    End Sub
    ''' <summary>
    ''' Looks up a logical name and returns its physical column name. For example, "Fi_Hokm" returns
    ''' "Col1498". Any other string falls to Case Else and returns Nothing, so callers must handle
    ''' that result before building SQL with it.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _CodePardakht : Return _Col_CodePardakht
            Case _Fi_Hokm : Return _Col_Fi_Hokm
            Case _Fi_Form580 : Return _Col_Fi_Form580
            Case _Score_Hokm : Return _Col_Score_Hokm
            Case _Score_Form580 : Return _Col_Score_Form580
            Case _ID_TbHeaderHokm580 : Return _Col_ID_TbHeaderHokm580
            Case _ID_TbDetailHokm580 : Return _Col_ID_TbDetailHokm580
            Case _ID_TbDetailHokm580_Transfer : Return _Col_ID_TbDetailHokm580_Transfer
            Case _Sal_TbDetailHokm580 : Return _Col_Sal_TbDetailHokm580
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            Case Else : Return Nothing
        End Select
    End Function
#End Region

#Region "Column Name"
    ''' <summary>
    ''' These names serve as the DataTable's column names and as the aliases given to physical
    ''' columns in the SELECT branches of _GetSqlCommand.
    ''' </summary>
    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _Fi_Form580 As String = "Fi_Form580"
    Public Const _Fi_Hokm As String = "Fi_Hokm"
    Public Const _Score_Form580 As String = "Score_Form580"
    Public Const _Score_Hokm As String = "Score_Hokm"
    Public Const _ID_TbHeaderHokm580 As String = "ID_TbHeaderHokm580"
    Public Const _ID_TbDetailHokm580 As String = "ID_TbDetailHokm580"
    Public Const _ID_TbDetailHokm580_Transfer As String = "ID_TbDetailHokm580_Transfer"
    Public Const _Sal_TbDetailHokm580 As String = "Sal_TbDetailHokm580"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
#End Region

#Region "Col table"
    ''' <summary>
    ''' Physical numbering follows the order of the region above, so Fi_Form580 is Col1497 and
    ''' Fi_Hokm is Col1498, even though _BuildTable adds Fi_Hokm first.
    ''' </summary>
    Public Const _Col_CodePardakht As String = "Col1496"
    Public Const _Col_Fi_Form580 As String = "Col1497"
    Public Const _Col_Fi_Hokm As String = "Col1498"
    Public Const _Col_Score_Form580 As String = "Col1499"
    Public Const _Col_Score_Hokm As String = "Col1500"
    Public Const _Col_ID_TbHeaderHokm580 As String = "Col1501"
    Public Const _Col_ID_TbDetailHokm580 As String = "Col1502"
    Public Const _Col_ID_TbDetailHokm580_Transfer As String = "Col1503"
    Public Const _Col_Sal_TbDetailHokm580 As String = "Col1504"
    Public Const _Col_ID_TbPrs As String = "Col1505"
#End Region

#Region "Info"
    ''' <summary>
    ''' Holds one row's values apart from any DataTable. Several fields are Long where the matching
    ''' column is Integer, so assigning them back to a row relies on the values fitting the column
    ''' type.
    ''' </summary>
    Public Class InfoTable
        Public _CodePardakht As Long = 0
        Public _Fi_Form580 As Int64 = 0
        Public _Fi_Hokm As Int64 = 0
        Public _Score_Form580 As Double = 0
        Public _Score_Hokm As Double = 0
        Public _ID_TbHeaderHokm580 As Long = 0
        Public _ID_TbDetailHokm580 As Long = 0
        Public _ID_TbDetailHokm580_Transfer As Long = 0
        Public _Sal_TbDetailHokm580 As Long = 0
        Public _ID_TbPrs As Long = 0
        ''' <summary>
        ''' Only the two amount fields and the two score fields carry an update flag, and each flag
        ''' starts as _No.
        ''' </summary>
        Public _Update_Fi_Form580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Hokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Form580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Hokm As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
#End Region

    ''' <summary>
    ''' Returns a column list without the surrounding INSERT or SELECT keywords. A mode not handled
    ''' below leaves _sql empty, so the result is an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _sql As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Lists nine physical columns and leaves out the physical column for
            ' ID_TbDetailHokm580. The value list below must keep this same order and omission,
            ' because INSERT pairs columns and values by position.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _sql += _Col_CodePardakht & ","
                _sql += _Col_Fi_Form580 & ","
                _sql += _Col_Fi_Hokm & ","
                _sql += _Col_Score_Form580 & ","
                _sql += _Col_Score_Hokm & ","
                _sql += _Col_ID_TbHeaderHokm580 & ","
                _sql += _Col_ID_TbDetailHokm580_Transfer & ","
                _sql += _Col_Sal_TbDetailHokm580 & ","
                ' The last item has no trailing comma, so the list can be dropped straight into
                ' the column parentheses.
                _sql += _Col_ID_TbPrs
            ' Builds the value side of the insert. Each physical column name is passed as both
            ' arguments to the ClsGlobal helper with _Insert_Value, in the same nine-column order
            ' as _Insert_Header.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_CodePardakht, _Col_CodePardakht, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Fi_Form580, _Col_Fi_Form580, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Fi_Hokm, _Col_Fi_Hokm, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Score_Form580, _Col_Score_Form580, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Score_Hokm, _Col_Score_Hokm, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_ID_TbHeaderHokm580, _Col_ID_TbHeaderHokm580, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_ID_TbDetailHokm580_Transfer, _Col_ID_TbDetailHokm580_Transfer, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Sal_TbDetailHokm580, _Col_Sal_TbDetailHokm580, ClsGlobal._TypeItem._Insert_Value, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_Col_ID_TbPrs, _Col_ID_TbPrs, ClsGlobal._TypeItem._Insert_Value, False)
            ' Qualifies the logical names rather than the Col names, so this list only matches a
            ' Tb05 source whose columns already carry the logical names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _sql += _TablesName & "." & _CodePardakht & ","
                _sql += _TablesName & "." & _Fi_Form580 & ","
                _sql += _TablesName & "." & _Fi_Hokm & ","
                _sql += _TablesName & "." & _Score_Form580 & ","
                _sql += _TablesName & "." & _Score_Hokm & ","
                _sql += _TablesName & "." & _ID_TbHeaderHokm580 & ","
                _sql += _TablesName & "." & _ID_TbDetailHokm580 & ","
                _sql += _TablesName & "." & _ID_TbDetailHokm580_Transfer & ","
                _sql += _TablesName & "." & _Sal_TbDetailHokm580 & ","
                _sql += _TablesName & "." & _ID_TbPrs
            ' Each logical column goes through the helper with _Select_Hedear, except
            ' ID_TbDetailHokm580. That one is selected as is and aliased to its own name, so it
            ' reaches the result without passing through the helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _CodePardakht, _CodePardakht, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _Fi_Form580, _Fi_Form580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _Fi_Hokm, _Fi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _Score_Form580, _Score_Form580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _Score_Hokm, _Score_Hokm, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _ID_TbHeaderHokm580, _ID_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += _TablesName & "." & _ID_TbDetailHokm580 & " as " & _ID_TbDetailHokm580 & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _ID_TbDetailHokm580_Transfer, _ID_TbDetailHokm580_Transfer, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _Sal_TbDetailHokm580, _Sal_TbDetailHokm580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase("Tb05." & _ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False)
            ' Selects the physical columns without aliases, so the result columns come back named
            ' Col1496 through Col1505 rather than with the DataTable's names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _sql += _TablesName & "." & _Col_CodePardakht & ","
                _sql += _TablesName & "." & _Col_Fi_Form580 & ","
                _sql += _TablesName & "." & _Col_Fi_Hokm & ","
                _sql += _TablesName & "." & _Col_Score_Form580 & ","
                _sql += _TablesName & "." & _Col_Score_Hokm & ","
                _sql += _TablesName & "." & _Col_ID_TbHeaderHokm580 & ","
                _sql += _TablesName & "." & _Col_ID_TbDetailHokm580 & ","
                _sql += _TablesName & "." & _Col_ID_TbDetailHokm580_Transfer & ","
                _sql += _TablesName & "." & _Col_Sal_TbDetailHokm580 & ","
                _sql += _TablesName & "." & _Col_ID_TbPrs
            ' Each physical column is aliased to its logical name, so the result lines up with the
            ' columns from _BuildTable. For example, the output starts "Tb05.Col1496 as
            ' CodePardakht,Tb05.Col1497 as Fi_Form580," and ends "Tb05.Col1505 as ID_TbPrs".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _sql += _TablesName & "." & _Col_CodePardakht & " as " & _CodePardakht & ","
                _sql += _TablesName & "." & _Col_Fi_Form580 & " as " & _Fi_Form580 & ","
                _sql += _TablesName & "." & _Col_Fi_Hokm & " as " & _Fi_Hokm & ","
                _sql += _TablesName & "." & _Col_Score_Form580 & " as " & _Score_Form580 & ","
                _sql += _TablesName & "." & _Col_Score_Hokm & " as " & _Score_Hokm & ","
                _sql += _TablesName & "." & _Col_ID_TbHeaderHokm580 & " as " & _ID_TbHeaderHokm580 & ","
                _sql += _TablesName & "." & _Col_ID_TbDetailHokm580 & " as " & _ID_TbDetailHokm580 & ","
                _sql += _TablesName & "." & _Col_ID_TbDetailHokm580_Transfer & " as " & _ID_TbDetailHokm580_Transfer & ","
                _sql += _TablesName & "." & _Col_Sal_TbDetailHokm580 & " as " & _Sal_TbDetailHokm580 & ","
                _sql += _TablesName & "." & _Col_ID_TbPrs & " as " & _ID_TbPrs
            ' Follows the same pattern as the decrypting header branch, but reads the physical
            ' columns and passes the logical name as the helper's second argument.
            ' ID_TbDetailHokm580 is again selected directly, from Col1502, with a plain alias.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_CodePardakht, _CodePardakht, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Fi_Form580, _Fi_Form580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Fi_Hokm, _Fi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Score_Form580, _Score_Form580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Score_Hokm, _Score_Hokm, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHeaderHokm580, _ID_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += _TablesName & "." & _Col_ID_TbDetailHokm580 & " as " & _ID_TbDetailHokm580 & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbDetailHokm580_Transfer, _ID_TbDetailHokm580_Transfer, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sal_TbDetailHokm580, _Sal_TbDetailHokm580, ClsGlobal._TypeItem._Select_Hedear, False) & ","
                _sql += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False)
        End Select
        ' Mode branches add no separators between one another, since only one Case runs.
        Return _sql
    End Function

End Class
