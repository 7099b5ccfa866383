''' <summary>
''' Describes one table, Tb119, in two ways: as an in-memory DataTable whose columns carry readable
''' logical names, and as SQL text that reaches the stored columns through coded physical names such
''' as Col2371. The constants pair each logical name with a physical code. _AddColumns translates a
''' logical name into its code, and _GetSqlCommand builds comma-separated column lists for inserts
''' and for several kinds of select. The select lists that alias physical codes back to logical
''' names give result columns named like the ones _BuildTable creates, and the nested InfoTable
''' carries one record's values with a change flag per data field.
''' </summary>
Public Class ClsTbSavabeghForCalcPadashPaianKhedmatData
    Inherits DataTable

#Region "Field Database"
    ''' <summary>
    ''' Name given to the DataTable in _BuildTable and used as the qualifier before columns in the
    ''' select lists, so a query built from those lists needs a source named Tb119 in its FROM
    ''' clause.
    ''' </summary>
    Public Const _TablesName As String = "Tb119"

    ''' <summary>
    ''' Logical column names: _BuildTable names the in-memory columns after these, and the caption
    ''' and decrypt select lists use them as aliases. Each one has a physical counterpart in the
    ''' Field Table region.
    ''' </summary>
    Public Const _ID_TbSavabeghForCalcPadashPaianKhedmat As String = "ID_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Sharhe_TbSavabeghForCalcPadashPaianKhedmat As String = "Sharhe_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Days_TbSavabeghForCalcPadashPaianKhedmat As String = "Days_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Month_TbSavabeghForCalcPadashPaianKhedmat As String = "Month_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _Years_TbSavabeghForCalcPadashPaianKhedmat As String = "Years_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat As String = "CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat As String = "CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat"
    Public Const _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat As String = "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat"

    ''' <summary>
    ''' Person key; its logical name carries no table suffix and is also the DataTable column name.
    ''' </summary>
    Public Const _Id_TbPrs As String = "Id_TbPrs"

    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The value is ID_TbUser with no table suffix, so the DataTable column and every alias built
    ''' from this constant are named ID_TbUser, even though the constant's own name is longer.
    ''' </summary>
    Public Const _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat As String = "ID_TbUser"
    ''' <summary>
    ''' Transfer key. It appears in the DataTable, in _AddColumns and in the caption and decrypt
    ''' select lists, but both insert lists, _Select_Header and _Select_Source_Without_Caption leave
    ''' it out.
    ''' </summary>
    Public Const _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer As String = "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer"
#End Region

#Region "Field Table"
    ''' <summary>
    ''' Physical column codes of the stored table. _AddColumns maps each logical name above to the
    ''' code for the same field, and the insert lists and the source select lists are built from
    ''' these.
    ''' </summary>
    Public Const _Col_ID_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2369"
    Public Const _Col_Sharhe_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2370"
    Public Const _Col_Days_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2371"
    Public Const _Col_Month_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2372"
    Public Const _Col_Years_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2373"
    Public Const _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2374"
    Public Const _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2375"
    Public Const _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2376"

    Public Const _Col_Id_TbPrs As String = "Col2177"

    ''' <summary>
    ''' Record key code; neither insert list contains it, so inserts built from those lists never
    ''' supply it.
    ''' </summary>
    Public Const _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2378"
    Public Const _Col_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat As String = "Col2379"
    Public Const _Col_ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer As String = "Col2380"
#End Region

#Region "Structur Table"
    ''' <summary>
    ''' Creating the object is enough to get the full column set; callers do not call _BuildTable
    ''' themselves.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Adds every column by logical name. Columns.Add throws a DuplicateNameException when the name
    ''' is already present, so calling this again on an instance built by the constructor fails at
    ''' the first column.
    ''' </summary>
    Public Sub _BuildTable(Optional ByVal _for_Print As Boolean = False)
        Me.TableName = _TablesName

        ' Columns added without a type get DataTable's default of String. That covers the
        ' description and every key column below; only the day, month, year and three flag columns
        ' are typed.
        Columns.Add(_Sharhe_TbSavabeghForCalcPadashPaianKhedmat)
        ' Day, month and year counts are Integer with DefaultValue 0, so a row made by NewRow and
        ' added without setting them holds 0 rather than DBNull.
        Columns.Add(_Days_TbSavabeghForCalcPadashPaianKhedmat, GetType(Integer)).DefaultValue = 0
        Columns.Add(_Month_TbSavabeghForCalcPadashPaianKhedmat, GetType(Integer)).DefaultValue = 0
        Columns.Add(_Years_TbSavabeghForCalcPadashPaianKhedmat, GetType(Integer)).DefaultValue = 0
        ' The three flags are Boolean and default to False, whereas the converted select lists
        ' return the same fields as numeric(18,0).
        Columns.Add(_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat, GetType(Boolean)).DefaultValue = False
        Columns.Add(_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat, GetType(Boolean)).DefaultValue = False
        Columns.Add(_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat, GetType(Boolean)).DefaultValue = False

        ' Person key, a String here although InfoTable holds it as Long.
        Columns.Add(_Id_TbPrs)

        ' Keys come after the data columns. This order differs from every select list, so code
        ' reading this table should address columns by name, not by position.
        Columns.Add(_ID_TbSavabeghForCalcPadashPaianKhedmat)
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat)
        ' The transfer key is part of the DataTable even though no insert list writes it.
        Columns.Add(_ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
    End Sub
#End Region

#Region "Shared Field"
    ''' <summary>
    ''' Translates a logical column name into its physical code. For example, passing the value of
    ''' _Days_TbSavabeghForCalcPadashPaianKhedmat returns Col2371. Any string outside the twelve
    ''' logical names, Nothing included, returns Nothing, so callers should check the result before
    ''' splicing it into SQL.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        ' The order of the Case branches does not matter because all twelve names differ.
        Select Case _str
            Case _Days_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_Days_TbSavabeghForCalcPadashPaianKhedmat
            Case _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat
            Case _ID_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_ID_TbSavabeghForCalcPadashPaianKhedmat
            Case _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi
                Return _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _Id_TbPrs
                Return _Col_Id_TbPrs
            Case _Month_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_Month_TbSavabeghForCalcPadashPaianKhedmat
            Case _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat
            Case _Sharhe_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_Sharhe_TbSavabeghForCalcPadashPaianKhedmat
            Case _Years_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_Years_TbSavabeghForCalcPadashPaianKhedmat
            Case _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat
            Case _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat
                Return _Col_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat
            Case _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer
                Return _Col_ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer
        End Select
        ' Reached for any unmatched name.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns a column list for the requested mode, with no leading or trailing comma; the caller
    ''' supplies the surrounding SELECT or INSERT text. _Converted only changes the five select
    ''' modes, where it replaces the day, month, year and flag columns with converted expressions. A
    ''' mode not handled below yields an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, Optional ByVal _Converted As Boolean = False) As String
        Dim _sql As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Physical column list for an INSERT target, with ten codes. It omits the record key
            ' and the transfer key, so inserts built from it write neither.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _sql &= _Col_Sharhe_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Id_TbPrs & ","
                _sql &= _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
                _sql &= _Col_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat

            ' Produces the same ten codes, in the same order, as _Insert_Header. When the two
            ' lists are paired, columns are matched by position, so any change to one must be made
            ' to the other.
            Case ClsGlobal._Type_Value_Return._insert_Value
                _sql &= _Col_Sharhe_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _Col_Id_TbPrs & ","
                _sql &= _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
                _sql &= _Col_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat
            ' Logical names qualified by Tb119. The plain branch adds no aliases; the list starts
            ' with the record key and leaves out the transfer key.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _sql &= _TablesName & "." & _ID_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _TablesName & "." & _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
                _sql &= _TablesName & "." & _Sharhe_TbSavabeghForCalcPadashPaianKhedmat & ","
                ' COALESCE turns a NULL into 0 and CONVERT casts the value to numeric(18,0). Each
                ' expression is aliased to the bare logical name so the result column keeps the
                ' name the plain form would have; for example, a NULL day count comes back as 0
                ' under Days_TbSavabeghForCalcPadashPaianKhedmat.
                If _Converted Then
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Days_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Month_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Years_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                Else
                    _sql &= _TablesName & "." & _Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                End If
                ' The final item has no comma, so the list can be followed directly by FROM.
                _sql &= _TablesName & "." & _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _TablesName & "." & _Id_TbPrs & ""

            ' Each column expression and its alias are passed to
            ' ClsGlobal._GetString_DecryptByPassPhrase, and the fragment it returns is appended.
            ' The description and the keys always pass False with an empty type string.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Sharhe_TbSavabeghForCalcPadashPaianKhedmat & "", _Sharhe_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' With _Converted, the six numeric and flag columns pass True and the type string
                ' long, the flags included.
                If _Converted Then
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Days_TbSavabeghForCalcPadashPaianKhedmat & "", _Days_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Month_TbSavabeghForCalcPadashPaianKhedmat & "", _Month_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Years_TbSavabeghForCalcPadashPaianKhedmat & "", _Years_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    ' Without _Converted, these six columns pass False and an empty type string,
                    ' the same arguments as the description.
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Days_TbSavabeghForCalcPadashPaianKhedmat & "", _Days_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Month_TbSavabeghForCalcPadashPaianKhedmat & "", _Month_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Years_TbSavabeghForCalcPadashPaianKhedmat & "", _Years_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                End If
                ' Person key, header key, user key and transfer key follow, each through the
                ' helper. The transfer key is included here although the plain _Select_Header
                ' leaves it out.
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Id_TbPrs & "", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & "", _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat & "", _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer & "", _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The record key is appended directly rather than through the helper, qualified by
                ' Tb119 and aliased to its logical name. It comes last here, while the plain
                ' _Select_Header lists it first.
                _sql &= _TablesName & "." & _ID_TbSavabeghForCalcPadashPaianKhedmat & " as " & _ID_TbSavabeghForCalcPadashPaianKhedmat & ""

            ' Same shape as _Select_Header but on physical codes. The converted expressions are
            ' aliased to the physical code, so result columns keep names such as Col2371. Like
            ' _Select_Header, it leaves out the transfer key.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _sql &= _TablesName & "." & _Col_ID_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _TablesName & "." & _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
                _sql &= _TablesName & "." & _Col_Sharhe_TbSavabeghForCalcPadashPaianKhedmat & ","
                If _Converted Then
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                Else
                    _sql &= _TablesName & "." & _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= _TablesName & "." & _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                End If
                _sql &= _TablesName & "." & _Col_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                ' The person key closes the list without a comma.
                _sql &= _TablesName & "." & _Col_Id_TbPrs & ""

            ' Reads the physical columns and aliases each one to its logical name, giving result
            ' columns named as in _BuildTable. All twelve columns are included, with the record
            ' key last.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _sql &= _TablesName & "." & _Col_Sharhe_TbSavabeghForCalcPadashPaianKhedmat & " as " & _Sharhe_TbSavabeghForCalcPadashPaianKhedmat & ","
                If _Converted Then
                    _sql &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & " ,0)) as " & _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ",0)) as " & _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                Else
                    ' Even without _Converted, the numeric and flag columns are wrapped in
                    ' Coalesce(...,0), so NULLs come back as 0 and only the numeric(18,0) cast is
                    ' skipped. The unconverted forms of _Select_Header and
                    ' _Select_Source_Without_Caption return raw values instead.
                    _sql &= "Coalesce(" & _TablesName & "." & _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & ",0) as " & _Days_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "Coalesce(" & _TablesName & "." & _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & ",0) as " & _Month_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "Coalesce(" & _TablesName & "." & _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & ",0) as " & _Years_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "Coalesce(" & _TablesName & "." & _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ",0) as " & _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "Coalesce(" & _TablesName & "." & _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & " ,0) as " & _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & ","
                    _sql &= "Coalesce(" & _TablesName & "." & _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ",0) as " & _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                End If
                ' Keys are aliased to logical names too, so the result's ID_TbUser column matches
                ' the DataTable's.
                _sql &= _TablesName & "." & _Col_Id_TbPrs & " as " & _Id_TbPrs & ","
                _sql &= _TablesName & "." & _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & " as " & _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & ","
                _sql &= _TablesName & "." & _Col_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat & " as " & _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat & ","
                _sql &= _TablesName & "." & _Col_ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer & " as " & _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer & ","
                _sql &= _TablesName & "." & _Col_ID_TbSavabeghForCalcPadashPaianKhedmat & " as " & _ID_TbSavabeghForCalcPadashPaianKhedmat & ""
            ' Physical-column counterpart of the header decrypt mode, with the logical name as the
            ' alias argument. Here the flag columns pass True and the type string Boolean in both
            ' branches, while the numeric columns pass True with long when converted and an empty
            ' type string otherwise.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Sharhe_TbSavabeghForCalcPadashPaianKhedmat & "", _Sharhe_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                If _Converted Then
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & "", _Days_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & "", _Month_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & "", _Years_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                Else
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Days_TbSavabeghForCalcPadashPaianKhedmat & "", _Days_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Month_TbSavabeghForCalcPadashPaianKhedmat & "", _Month_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Years_TbSavabeghForCalcPadashPaianKhedmat & "", _Years_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                    _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat & "", _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                End If
                ' Keys pass False with an empty type string, as in the header decrypt mode.
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_Id_TbPrs & "", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi & "", _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat & "", _ID_TbUser_TbSavabeghForCalcPadashPaianKhedmat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _sql &= ClsGlobal._GetString_DecryptByPassPhrase("" & _TablesName & "." & _Col_ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer & "", _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The record key is the only item not passed through the helper, and it carries no
                ' Tb119 qualifier. It therefore resolves unambiguously only when no other source
                ' in the query exposes a column Col2369.
                _sql &= _Col_ID_TbSavabeghForCalcPadashPaianKhedmat & " as " & _ID_TbSavabeghForCalcPadashPaianKhedmat & ""
        End Select

        ' Empty when the mode matched none of the cases above.
        Return _sql
    End Function

    ''' <summary>
    ''' Value holder for one record, with fields for the table's values plus selection and
    ''' change-tracking state. The keys are Long here but String in the DataTable. Nothing in this
    ''' class links it to the DataTable or to the SQL lists, so values must be copied across by
    ''' other code.
    ''' </summary>
    Public Class InfoTable
        Public _Sharhe_TbSavabeghForCalcPadashPaianKhedmat As String = String.Empty
        Public _Days_TbSavabeghForCalcPadashPaianKhedmat As Integer = 0
        Public _Month_TbSavabeghForCalcPadashPaianKhedmat As Integer = 0
        Public _Years_TbSavabeghForCalcPadashPaianKhedmat As Integer = 0
        ''' <summary>
        ''' No column constant matches this field, and unlike the other strings it has no
        ''' initializer, so it starts as Nothing.
        ''' </summary>
        Public _SharheBime_TbSavabeghForCalcPadashPaianKhedmat As String
        Public _CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat As Boolean = False
        Public _CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat As Boolean = False
        Public _CalcByUser_TbSavabeghForCalcPadashPaianKhedmat As Boolean = False

        ''' <summary>
        ''' Person and record keys default to 0.
        ''' </summary>
        Public _Id_TbPrs As Long = 0

        Public _ID_TbSavabeghForCalcPadashPaianKhedmat As Long = 0
        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat As Long = 0
        ''' <summary>
        ''' Defaults to _By_Prs.
        ''' </summary>
        Public _Selection As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs

        Public _ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer As Long = 0

        ''' <summary>
        ''' One change flag for each of the seven data fields, all starting at _No; the key fields
        ''' and _SharheBime have no flag.
        ''' </summary>
        Public _Update_Sharhe_TbSavabeghForCalcPadashPaianKhedmat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Days_TbSavabeghForCalcPadashPaianKhedmat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Month_TbSavabeghForCalcPadashPaianKhedmat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Years_TbSavabeghForCalcPadashPaianKhedmat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

#End Region

End Class
