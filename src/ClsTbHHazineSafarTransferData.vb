''' <summary>
''' Describes one database table as a DataTable that callers can fill. Constants pair each logical
''' field name (used for the DataTable columns and as SQL aliases) with the physical column name it
''' maps to in the table named by _TablesName. The constructor builds the column set from the
''' logical names. The shared helpers then turn those same constants into SQL fragments: _AddColumns
''' maps a logical name to its physical column, and _GetSqlCommand emits comma-separated column
''' lists for select and insert statements. The nested InfoTable holds one record's values as typed
''' fields, plus per-field _Updated flags and a _Selection value.
''' </summary>
Public Class ClsTbHHazineSafarTransferData
    Inherits DataTable
#Region "Attributes"

    ''' <summary>
    ''' Name given to the DataTable in _BuildTable and used as the table qualifier, "Tb120.", in the
    ''' _Select_Source_ and _Select_Header_By_DecryptByPassPhrase lists. _Insert_Header strips every
    ''' occurrence of that prefix, so renaming the table here changes both the qualifier and what
    ''' gets removed.
    ''' </summary>
    Public Const _TablesName As String = "Tb120"
    ''' <summary>
    ''' Logical field names, from here through _TimeRegister_TbHHazineSafarTransfer, 22 in all. They
    ''' name the DataTable columns, the plain _Select_Header list and every "as" alias. A field
    ''' added here must also be added to _BuildTable, _AddColumns, each branch of _GetSqlCommand,
    ''' and to a matching _Col_ constant.
    ''' </summary>
    Public Const _ID_TbHHazineSafarTransfer As String = "ID_TbHHazineSafarTransfer"
    Public Const _ID_Log_TbHHazineSafarTransfer As String = "ID_Log_TbHHazineSafarTransfer"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_Mantaghe_TbHHazineSafarTransfer As String = "ID_Mantaghe_TbHHazineSafarTransfer"
    Public Const _ID_TbHHazineSafarTransfer_Transfer As String = "ID_TbHHazineSafarTransfer_Transfer"
    Public Const _ID_TbUser_TbHHazineSafarTransfer As String = "ID_TbUser_TbHHazineSafarTransfer"
    Public Const _Serial_TbHHazineSafarTransfer As String = "Serial_TbHHazineSafarTransfer"

    Public Const _DtRegister_TbHHazineSafarTransfer As String = "DtRegister_TbHHazineSafarTransfer"
    Public Const _TahtTakafol_TbHHazineSafarTransfer As String = "TahtTakafol_TbHHazineSafarTransfer"
    Public Const _NameDestation_TbHHazineSafarTransfer As String = "NameDestation_TbHHazineSafarTransfer"
    Public Const _Distance_TbHHazineSafarTransfer As String = "Distance_TbHHazineSafarTransfer"
    Public Const _SumHokm_TbHHazineSafarTransfer As String = "SumHokm_TbHHazineSafarTransfer"
    Public Const _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer As String = "SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer"
    Public Const _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer As String = "SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer"
    Public Const _SumHokmOk_By_Misarel_TbHHazineSafarTransfer As String = "SumHokmOk_By_Misarel_TbHHazineSafarTransfer"
    Public Const _Fi_Safar_TbHHazineSafarTransfer As String = "Fi_Safar_TbHHazineSafarTransfer"
    Public Const _Fi_AppliancesHome_TbHHazineSafarTransfer As String = "Fi_AppliancesHome_TbHHazineSafarTransfer"
    Public Const _DtEjra_TbHHazineSafarTransfer As String = "DtEjra_TbHHazineSafarTransfer"
    ''' <summary>
    ''' The constant names use "SnForm" and "DtForm" but the string values carry an underscore
    ''' ("Sn_Form", "Dt_Form"). Any SQL or DataTable lookup sees the value, not the constant name.
    ''' </summary>
    Public Const _SnForm_TbHHazineSafarTransfer As String = "Sn_Form_TbHHazineSafarTransfer"
    Public Const _DtForm_TbHHazineSafarTransfer As String = "Dt_Form_TbHHazineSafarTransfer"

    Public Const _Status_TbHHazineSafarTransfer As String = "Status_TbHHazineSafarTransfer"
    Public Const _TimeRegister_TbHHazineSafarTransfer As String = "TimeRegister_TbHHazineSafarTransfer"


    ''' <summary>
    ''' Physical column names in the table, one for each logical name above, 22 in all. _AddColumns
    ''' and the _Select_Source_ branches join the two lists by hand, so a logical name and its _Col_
    ''' constant must be changed together.
    ''' </summary>
    Public Const _Col_ID_TbHHazineSafarTransfer As String = "Col2386"
    Public Const _Col_ID_Log_TbHHazineSafarTransfer As String = "Col2387"
    Public Const _Col_ID_TbPrs As String = "Col2388"
    Public Const _Col_DtRegister_TbHHazineSafarTransfer As String = "Col2389"
    Public Const _Col_DtEjra_TbHHazineSafarTransfer As String = "Col2390"
    Public Const _Col_SnForm_TbHHazineSafarTransfer As String = "Col2391"
    Public Const _Col_DtForm_TbHHazineSafarTransfer As String = "Col2392"
    Public Const _Col_ID_Mantaghe_TbHHazineSafarTransfer As String = "Col2393"
    Public Const _Col_Status_TbHHazineSafarTransfer As String = "Col2394"
    Public Const _Col_TimeRegister_TbHHazineSafarTransfer As String = "Col2395"
    Public Const _Col_Serial_TbHHazineSafarTransfer As String = "Col2396"
    Public Const _Col_ID_TbUser_TbHHazineSafarTransfer As String = "Col2397"
    Public Const _Col_ID_TbHHazineSafarTransfer_Transfer As String = "Col2398"

    Public Const _Col_TahtTakafol_TbHHazineSafarTransfer As String = "Col2399"
    Public Const _Col_NameDestation_TbHHazineSafarTransfer As String = "Col2400"
    Public Const _Col_Distance_TbHHazineSafarTransfer As String = "Col2401"
    Public Const _Col_SumHokm_TbHHazineSafarTransfer As String = "Col2402"
    Public Const _Col_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer As String = "Col2403"
    Public Const _Col_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer As String = "Col2404"
    Public Const _Col_SumHokmOk_By_Misarel_TbHHazineSafarTransfer As String = "Col2405"
    Public Const _Col_Fi_Safar_TbHHazineSafarTransfer As String = "Col2406"
    Public Const _Col_Fi_AppliancesHome_TbHHazineSafarTransfer As String = "Col2407"



#End Region

#Region "Method en Function "
    ''' <summary>
    ''' Every instance starts with its name and all 22 columns already present, so callers can add
    ''' rows straight away.
    ''' </summary>
    Public Sub New()
        Call _BuildTable()
    End Sub


    ''' <summary>
    ''' Names the table and adds one column per logical name. Columns.Add with only a name creates a
    ''' String column, so every value is held as text whatever the field's type in InfoTable.
    ''' Calling this again on the same instance adds a column name that already exists, which
    ''' DataTable rejects with an exception.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        ' The column order here starts with Status and differs from the order in every
        ' _GetSqlCommand list. Code that copies query results into this table should therefore
        ' match columns by name, not by position.
        Me.Columns.Add(_Status_TbHHazineSafarTransfer)
        Me.Columns.Add(_ID_TbHHazineSafarTransfer)
        Me.Columns.Add(_ID_Log_TbHHazineSafarTransfer)
        Me.Columns.Add(_DtRegister_TbHHazineSafarTransfer)
        Me.Columns.Add(_TahtTakafol_TbHHazineSafarTransfer)
        Me.Columns.Add(_NameDestation_TbHHazineSafarTransfer)
        Me.Columns.Add(_Distance_TbHHazineSafarTransfer)
        Me.Columns.Add(_SumHokm_TbHHazineSafarTransfer)
        Me.Columns.Add(_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer)
        Me.Columns.Add(_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer)
        Me.Columns.Add(_SumHokmOk_By_Misarel_TbHHazineSafarTransfer)
        Me.Columns.Add(_Fi_Safar_TbHHazineSafarTransfer)
        Me.Columns.Add(_Fi_AppliancesHome_TbHHazineSafarTransfer)
        Me.Columns.Add(_DtEjra_TbHHazineSafarTransfer)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_SnForm_TbHHazineSafarTransfer)
        Me.Columns.Add(_DtForm_TbHHazineSafarTransfer)
        Me.Columns.Add(_ID_Mantaghe_TbHHazineSafarTransfer)
        Me.Columns.Add(_TimeRegister_TbHHazineSafarTransfer)
        Me.Columns.Add(_Serial_TbHHazineSafarTransfer)
        Me.Columns.Add(_ID_TbHHazineSafarTransfer_Transfer)
        Me.Columns.Add(_ID_TbUser_TbHHazineSafarTransfer)
    End Sub

    ''' <summary>
    ''' Translates a logical field name into its physical column name, for example "
    ''' DtEjra_TbHHazineSafarTransfer " becomes "Col2390" after trimming. A Nothing argument fails
    ''' on the Trim call before any matching happens.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' Trimming lets names with surrounding spaces still match. The comparison that follows is
        ' otherwise exact, under the project's Option Compare setting.
        _Var_Str = _Var_Str.Trim
        ' Cases are tried top to bottom and the first match returns. _ID_TbPrs and
        ' _Fi_AppliancesHome_TbHHazineSafarTransfer each appear twice, and the later duplicate is
        ' never reached.
        Select Case _Var_Str
            Case _ID_Log_TbHHazineSafarTransfer : Return _Col_ID_Log_TbHHazineSafarTransfer
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            Case _DtRegister_TbHHazineSafarTransfer : Return _Col_DtRegister_TbHHazineSafarTransfer
            Case _DtEjra_TbHHazineSafarTransfer : Return _Col_DtEjra_TbHHazineSafarTransfer
            Case _SumHokm_TbHHazineSafarTransfer : Return _Col_SumHokm_TbHHazineSafarTransfer
            Case _NameDestation_TbHHazineSafarTransfer : Return _Col_NameDestation_TbHHazineSafarTransfer
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            Case _Fi_AppliancesHome_TbHHazineSafarTransfer : Return _Col_Fi_AppliancesHome_TbHHazineSafarTransfer
            Case _TahtTakafol_TbHHazineSafarTransfer : Return _Col_TahtTakafol_TbHHazineSafarTransfer
            Case _Distance_TbHHazineSafarTransfer : Return _Col_Distance_TbHHazineSafarTransfer
            Case _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer : Return _Col_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer
            Case _SumHokmOk_By_Misarel_TbHHazineSafarTransfer : Return _Col_SumHokmOk_By_Misarel_TbHHazineSafarTransfer
            Case _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer : Return _Col_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer
            Case _Fi_Safar_TbHHazineSafarTransfer : Return _Col_Fi_Safar_TbHHazineSafarTransfer
            Case _Fi_AppliancesHome_TbHHazineSafarTransfer : Return _Col_Fi_AppliancesHome_TbHHazineSafarTransfer
            Case _ID_Mantaghe_TbHHazineSafarTransfer : Return _Col_ID_Mantaghe_TbHHazineSafarTransfer
            Case _Status_TbHHazineSafarTransfer : Return _Col_Status_TbHHazineSafarTransfer
            Case _TimeRegister_TbHHazineSafarTransfer : Return _Col_TimeRegister_TbHHazineSafarTransfer
            Case _Serial_TbHHazineSafarTransfer : Return _Col_Serial_TbHHazineSafarTransfer
            Case _ID_TbUser_TbHHazineSafarTransfer : Return _Col_ID_TbUser_TbHHazineSafarTransfer
            Case _ID_TbHHazineSafarTransfer : Return _Col_ID_TbHHazineSafarTransfer
            Case _SnForm_TbHHazineSafarTransfer : Return _Col_SnForm_TbHHazineSafarTransfer
            Case _DtForm_TbHHazineSafarTransfer : Return _Col_DtForm_TbHHazineSafarTransfer
            Case _ID_TbHHazineSafarTransfer_Transfer : Return _Col_ID_TbHHazineSafarTransfer_Transfer
        End Select
        ' Any name that is not one of the 22 logical constants, including an empty string after
        ' trimming, falls through to Nothing. Callers building SQL from the result must handle
        ' that case.
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds a comma-separated column list for the requested mode. Every branch lists the fields
    ''' in the same order: ID, Transfer, Log, DtRegister, Status, TahtTakafol and so on through
    ''' ID_TbUser, with ID_TbPrs last. Insert values must follow that order. Only the last item has
    ''' no trailing comma, so the list can be dropped between SELECT and FROM as it stands.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' Starts empty, so a mode with no Case branch here returns String.Empty rather than
        ' Nothing.
        Dim _Var_Str As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Plain logical names without a table qualifier, e.g.
            ' "ID_TbHHazineSafarTransfer,ID_TbHHazineSafarTransfer_Transfer,...,ID_TbPrs". This
            ' suits a source whose columns already carry those names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Var_Str &= _ID_TbHHazineSafarTransfer & ","
                _Var_Str &= _ID_TbHHazineSafarTransfer_Transfer & ","
                _Var_Str &= _ID_Log_TbHHazineSafarTransfer & ","
                _Var_Str &= _DtRegister_TbHHazineSafarTransfer & ","
                _Var_Str &= _Status_TbHHazineSafarTransfer & ","
                _Var_Str &= _TahtTakafol_TbHHazineSafarTransfer & ","
                _Var_Str &= _NameDestation_TbHHazineSafarTransfer & ","
                _Var_Str &= _Distance_TbHHazineSafarTransfer & ","
                _Var_Str &= _SumHokm_TbHHazineSafarTransfer & ","
                _Var_Str &= _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer & ","
                _Var_Str &= _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer & ","
                _Var_Str &= _SumHokmOk_By_Misarel_TbHHazineSafarTransfer & ","
                _Var_Str &= _Fi_Safar_TbHHazineSafarTransfer & ","
                _Var_Str &= _Fi_AppliancesHome_TbHHazineSafarTransfer & ","
                _Var_Str &= _DtEjra_TbHHazineSafarTransfer & ","
                _Var_Str &= _SnForm_TbHHazineSafarTransfer & ","
                _Var_Str &= _DtForm_TbHHazineSafarTransfer & ","
                _Var_Str &= _ID_Mantaghe_TbHHazineSafarTransfer & ","
                _Var_Str &= _TimeRegister_TbHHazineSafarTransfer & ","
                _Var_Str &= _Serial_TbHHazineSafarTransfer & ","
                _Var_Str &= _ID_TbUser_TbHHazineSafarTransfer & ","
                _Var_Str &= _ID_TbPrs
            ' Qualifies the logical names with _TablesName rather than the Col constants. These
            ' expressions therefore refer to columns named like the DataTable's, unlike the
            ' _Select_Source_By_DecryptByPassPhrase branch below, which feeds the physical Col
            ' names to the same helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The row key is selected directly under its own alias. It is the only column in
                ' this branch that is not passed through the helper.
                _Var_Str &= _TablesName & "." & _ID_TbHHazineSafarTransfer & " as " & _ID_TbHHazineSafarTransfer & ","
                ' Each remaining column gets its qualified expression and its logical name as the
                ' alias argument, with the same fixed flags. The returned fragments are joined
                ' with commas in the shared field order.
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHHazineSafarTransfer_Transfer, _ID_TbHHazineSafarTransfer_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Log_TbHHazineSafarTransfer, _ID_Log_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtRegister_TbHHazineSafarTransfer, _DtRegister_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Status_TbHHazineSafarTransfer, _Status_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TahtTakafol_TbHHazineSafarTransfer, _TahtTakafol_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _NameDestation_TbHHazineSafarTransfer, _NameDestation_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Distance_TbHHazineSafarTransfer, _Distance_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SumHokm_TbHHazineSafarTransfer, _SumHokm_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer, _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer, _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SumHokmOk_By_Misarel_TbHHazineSafarTransfer, _SumHokmOk_By_Misarel_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Fi_Safar_TbHHazineSafarTransfer, _Fi_Safar_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Fi_AppliancesHome_TbHHazineSafarTransfer, _Fi_AppliancesHome_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEjra_TbHHazineSafarTransfer, _DtEjra_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SnForm_TbHHazineSafarTransfer, _SnForm_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtForm_TbHHazineSafarTransfer, _DtForm_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Mantaghe_TbHHazineSafarTransfer, _ID_Mantaghe_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TimeRegister_TbHHazineSafarTransfer, _TimeRegister_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Serial_TbHHazineSafarTransfer, _Serial_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser_TbHHazineSafarTransfer, _ID_TbUser_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Physical column names qualified by the table, e.g.
            ' "Tb120.Col2386,Tb120.Col2398,...". Result columns keep their physical names.
            ' _Insert_Header reuses this list, so editing it changes insert statements too.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                ' The blank line after this entry is only layout. The Transfer column still comes
                ' second, as in every other branch.
                _Var_Str &= _TablesName & "." & _Col_ID_TbHHazineSafarTransfer & ","

                _Var_Str &= _TablesName & "." & _Col_ID_TbHHazineSafarTransfer_Transfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_Log_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_DtRegister_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Status_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_TahtTakafol_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_NameDestation_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Distance_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokm_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokmOk_By_Misarel_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Fi_Safar_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Fi_AppliancesHome_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_DtEjra_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SnForm_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_DtForm_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_Mantaghe_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_TimeRegister_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Serial_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_TbUser_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_TbPrs
            ' Same physical columns as the branch above, each aliased back to its logical name,
            ' e.g. "Tb120.Col2386 as ID_TbHHazineSafarTransfer". The result set's column names
            ' then match the DataTable built by _BuildTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' Some aliases are written with the class name and others without. Both refer to
                ' the same shared constants, so the output is identical.
                _Var_Str &= _TablesName & "." & _Col_ID_TbHHazineSafarTransfer & " as " & ClsTbHHazineSafarTransferData._ID_TbHHazineSafarTransfer & ","

                _Var_Str &= _TablesName & "." & _Col_ID_TbHHazineSafarTransfer_Transfer & " as " & ClsTbHHazineSafarTransferData._ID_TbHHazineSafarTransfer_Transfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_Log_TbHHazineSafarTransfer & " as " & ClsTbHHazineSafarTransferData._ID_Log_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_DtRegister_TbHHazineSafarTransfer & " as " & _DtRegister_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Status_TbHHazineSafarTransfer & " as " & ClsTbHHazineSafarTransferData._Status_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_TahtTakafol_TbHHazineSafarTransfer & " as " & _TahtTakafol_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_NameDestation_TbHHazineSafarTransfer & " as " & _NameDestation_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Distance_TbHHazineSafarTransfer & " as " & _Distance_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokm_TbHHazineSafarTransfer & " as " & _SumHokm_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer & " as " & _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer & " as " & _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SumHokmOk_By_Misarel_TbHHazineSafarTransfer & " as " & _SumHokmOk_By_Misarel_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Fi_Safar_TbHHazineSafarTransfer & " as " & _Fi_Safar_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Fi_AppliancesHome_TbHHazineSafarTransfer & " as " & _Fi_AppliancesHome_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_DtEjra_TbHHazineSafarTransfer & " as " & _DtEjra_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_SnForm_TbHHazineSafarTransfer & " as " & _SnForm_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_DtForm_TbHHazineSafarTransfer & " as " & _DtForm_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_Mantaghe_TbHHazineSafarTransfer & " as " & _ID_Mantaghe_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_TimeRegister_TbHHazineSafarTransfer & " as " & _TimeRegister_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_Serial_TbHHazineSafarTransfer & " as " & _Serial_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_TbUser_TbHHazineSafarTransfer & " as " & _ID_TbUser_TbHHazineSafarTransfer & ","
                _Var_Str &= _TablesName & "." & _Col_ID_TbPrs & " as " & _ID_TbPrs

            ' Combines the physical-column source of the _Select_Source_ modes with the helper
            ' wrapping of the header variant. Each column after the key is given as
            ' "Tb120.ColNNNN" and aliased to its logical name through the helper's second
            ' argument.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' As in the header variant, the key column is selected as is rather than through
                ' the helper. Code reading the result can expect it unchanged.
                _Var_Str &= _TablesName & "." & _Col_ID_TbHHazineSafarTransfer & " as " & _ID_TbHHazineSafarTransfer & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHHazineSafarTransfer_Transfer, _ID_TbHHazineSafarTransfer_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbHHazineSafarTransfer, _ID_Log_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtRegister_TbHHazineSafarTransfer, _DtRegister_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Status_TbHHazineSafarTransfer, _Status_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_TahtTakafol_TbHHazineSafarTransfer, _TahtTakafol_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_NameDestation_TbHHazineSafarTransfer, _NameDestation_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Distance_TbHHazineSafarTransfer, _Distance_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_SumHokm_TbHHazineSafarTransfer, _SumHokm_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer, _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer, _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_SumHokmOk_By_Misarel_TbHHazineSafarTransfer, _SumHokmOk_By_Misarel_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Fi_Safar_TbHHazineSafarTransfer, _Fi_Safar_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Fi_AppliancesHome_TbHHazineSafarTransfer, _Fi_AppliancesHome_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtEjra_TbHHazineSafarTransfer, _DtEjra_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_SnForm_TbHHazineSafarTransfer, _SnForm_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtForm_TbHHazineSafarTransfer, _DtForm_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Mantaghe_TbHHazineSafarTransfer, _ID_Mantaghe_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_TimeRegister_TbHHazineSafarTransfer, _TimeRegister_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Serial_TbHHazineSafarTransfer, _Serial_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser_TbHHazineSafarTransfer, _ID_TbUser_TbHHazineSafarTransfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Column list for an INSERT. It is derived from _Select_Source_Without_Caption, so it
            ' always has the same 22 physical columns in the same order without needing separate
            ' upkeep.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                ' Removing every "Tb120." occurrence turns "Tb120.Col2386,Tb120.Col2398,..." into
                ' "Col2386,Col2398,...", bare names as an INSERT column list expects. The
                ' recursive call takes a different branch, so it cannot loop.
                _Var_Str &= _GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_Without_Caption).Replace(_TablesName & ".", "")

        End Select
        ' Returns whatever the selected branch built, or the empty string for an unhandled mode.
        Return _Var_Str
    End Function
#End Region

#Region "InfoTable"
    ''' <summary>
    ''' Carries one record's field values in typed form, plus flags, separate from the DataTable's
    ''' text columns. Each instance starts from the defaults below, and nothing in this class
    ''' converts between an instance and a DataRow.
    ''' </summary>
    Public Class InfoTable
#Region "Attributes"


        ''' <summary>
        ''' Numeric identifiers default to 0. Code reading an instance cannot tell an unset ID from
        ''' a stored 0 by value alone.
        ''' </summary>
        Public _ID_TbHHazineSafarTransfer As Long = 0
        Public _ID_Log_TbHHazineSafarTransfer As Long = 0
        ''' <summary>
        ''' Date and time fields are kept as strings and default to empty. Their format is whatever
        ''' the caller stores.
        ''' </summary>
        Public _DtRegister_TbHHazineSafarTransfer As String = String.Empty
        ''' <summary>
        ''' Starts at ClsGlobal._StateHokm._None until a status is assigned.
        ''' </summary>
        Public _Status_TbHHazineSafarTransfer As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _DtEjra_TbHHazineSafarTransfer As String = String.Empty
        ''' <summary>
        ''' Declared as String but initialised with the number 0. Under implicit conversion it
        ''' starts as the text "0", unlike the other String fields, which start empty.
        ''' </summary>
        Public _ID_TbPrs As String = 0
        Public _SnForm_TbHHazineSafarTransfer As String = String.Empty
        Public _DtForm_TbHHazineSafarTransfer As String = String.Empty
        Public _ID_Mantaghe_TbHHazineSafarTransfer As Long = 0
        Public _TimeRegister_TbHHazineSafarTransfer As String = String.Empty
        Public _Serial_TbHHazineSafarTransfer As Long = 0
        Public _ID_TbUser_TbHHazineSafarTransfer As Long = 0
        Public _ID_TbHHazineSafarTransfer_Transfer As Long = 0

        ''' <summary>
        ''' Amount and distance fields are Long and default to 0, matching the numeric meaning
        ''' implied by the SumHokm and Fi columns. In the DataTable they are stored as text.
        ''' </summary>
        Public _TahtTakafol_TbHHazineSafarTransfer As Long = 0
        Public _NameDestation_TbHHazineSafarTransfer As String = String.Empty
        Public _Distance_TbHHazineSafarTransfer As Long = 0
        Public _Fi_AppliancesHome_TbHHazineSafarTransfer As Long = 0
        Public _Fi_Safar_TbHHazineSafarTransfer As Long = 0
        Public _SumHokm_TbHHazineSafarTransfer As Long = 0
        Public _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer As Long = 0
        Public _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer As Long = 0
        Public _SumHokmOk_By_Misarel_TbHHazineSafarTransfer As Long = 0


        ''' <summary>
        ''' Defaults to ClsGlobal._Selection_Log._None. The values it can take are defined in
        ''' ClsGlobal.
        ''' </summary>
        Public _Selection As ClsGlobal._Selection_Log = ClsGlobal._Selection_Log._None

        ''' <summary>
        ''' Per-field change flags, all starting at ClsGlobal._Updated._No. Only the fields listed
        ''' here have one. Fields such as the register date, form number and region have no flag in
        ''' this class.
        ''' </summary>
        Public _Update_TahtTakafol_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NameDestation_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Distance_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Two flags cover the appliances field, this one and
        ''' _Update_Fi_AppliancesHome_TbHHazineSafarTransfer below. They are independent fields, so
        ''' setting one leaves the other unchanged.
        ''' </summary>
        Public _Update_Fi_AppliancesHome As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokm_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Safar_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_AppliancesHome_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' Flags for serial, status and log ID, the only identifier-style fields given a change
        ''' flag. They also start at _No.
        ''' </summary>
        Public _Update_Serial_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
#End Region
    End Class
#End Region

End Class
