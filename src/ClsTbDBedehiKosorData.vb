' Describes the debt-period table Tb31 in two sets of names: caption names used as DataTable
' columns and SQL aliases, and physical ColNNN column names in the database. The class is an empty
' String-column DataTable that callers fill, plus shared helpers that build SQL column lists from
' the two name sets. _ColumnName and _GetString_Value turn a caption name or ClsGlobal enum value
' into its physical name. _GetSqlCommand returns the comma-separated column list for an insert,
' copy or select, chosen by a ClsGlobal._Type_Value_Return value. infoTable carries one row's
' values as typed fields, with per-field update flags.
#Region "Imports"

Imports System.Data
#End Region

Public Class ClsTbDBedehiKosorData
    Inherits DataTable

#Region "Constant Variables"
    ''' <summary>
    ''' Used both as this DataTable's TableName and as the prefix that qualifies every column in the
    ''' select lists built by _GetSqlCommand, so changing it changes the generated SQL.
    ''' </summary>
    Public Const _TablesName As String = "Tb31"
    ''' <summary>
    ''' Caption names: these become the DataTable's column names and the aliases in the "by caption"
    ''' select lists, so rows read through those lists land in matching columns.
    ''' </summary>
    Public Const _ID_TbDBedehiKosor As String = "ID_TbDBedehiKosor"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Sharhe As String = "Sharhe"
    Public Const _sal_TbDBedehiKosor As String = "sal_TbDBedehiKosor"
    Public Const _mah_TbDBedehiKosor As String = "mah_TbDBedehiKosor"
    Public Const _roz_TbDBedehiKosor As String = "roz_TbDBedehiKosor"
    Public Const _Type As String = "Type"
    Public Const _Dt_Register As String = "Dt_Register"
    Public Const _Col As String = "Col"
    Public Const _ID_Log_TbDBedehiKosor As String = "ID_Log_TbDBedehiKosor"
    Public Const _Sn_Govahi As String = "Sn_Govahi"
    Public Const _Dt_Sodor_Govahi As String = "Dt_Sodor_Govahi"
    Public Const _SumYear As String = "SumYear"
    Public Const _SumMonth As String = "SumMonth"
    Public Const _SumDay As String = "SumDay"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbDBedehiKosor_Transfer As String = "ID_TbDBedehiKosor_Transfer"
    Public Const _For_TypeBedehi_TbDBedehiKosor As String = "For_TypeBedehi_TbDBedehiKosor"

    ''' <summary>
    ''' Physical column names in the database, one per caption name above; _ColumnName and the
    ''' second branch of _GetString_Value both map caption to physical name, so a renamed column
    ''' must be changed here and in the hard-coded literals of _GetString_Value.
    ''' </summary>
    Public Const _Col_ID_TbDBedehiKosor As String = "Col294"
    Public Const _Col_ID_TbHBedehiKosor As String = "Col295"
    Public Const _Col_DtStart As String = "Col296"
    Public Const _Col_DtEnd As String = "Col297"
    Public Const _Col_Sharhe As String = "Col298"
    Public Const _Col_sal_TbDBedehiKosor As String = "Col299"
    Public Const _Col_mah_TbDBedehiKosor As String = "Col300"
    Public Const _Col_roz_TbDBedehiKosor As String = "Col301"
    Public Const _Col_Type As String = "Col302"
    Public Const _Col_Dt_Register As String = "Col627"
    Public Const _Col_ID_Log_TbDBedehiKosor As String = "Col303"
    Public Const _Col_Sn_Govahi As String = "Col530"
    Public Const _Col_Dt_Sodor_Govahi As String = "Col531"
    Public Const _Col_ID_TbUser As String = "Col840"
    Public Const _Col_ID_TbDBedehiKosor_Transfer As String = "Col852"
    Public Const _Col_For_TypeBedehi_TbDBedehiKosor As String = "Col2287"
    Public Const _Col_ID_TbHokms As String = "Col2289"


#End Region

#Region "Constructors"

    ''' <summary>
    ''' Builds an empty table whose columns all use the DataColumnCollection.Add(name) default type
    ''' String, so numeric values such as the year/month/day counts arrive as text and callers must
    ''' convert them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        TableName = _TablesName
        ' Column order here differs from the order in the SQL lists below, so anything filling
        ' this table must match columns by name, not by position.
        Columns.Add(_ID_TbHBedehiKosor)
        Columns.Add(_ID_TbHokms)
        Columns.Add(_ID_TbDBedehiKosor)
        Columns.Add(_DtEnd)
        Columns.Add(_DtStart)
        Columns.Add(_Dt_Register)
        Columns.Add(_Sharhe)
        Columns.Add(_sal_TbDBedehiKosor)
        Columns.Add(_mah_TbDBedehiKosor)
        Columns.Add(_roz_TbDBedehiKosor)
        Columns.Add(_Type)
        Columns.Add(_ID_Log_TbDBedehiKosor)
        Columns.Add(_Sn_Govahi)
        Columns.Add(_Dt_Sodor_Govahi)
        ' SumDay, SumMonth and SumYear exist only as DataTable columns: they have no ColNNN
        ' constant, _ColumnName returns Nothing for them, and none of the SQL lists in this class
        ' selects them.
        Columns.Add(_SumDay)
        Columns.Add(_SumMonth)
        Columns.Add(_SumYear)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbDBedehiKosor_Transfer)
        Columns.Add(_For_TypeBedehi_TbDBedehiKosor)

    End Sub

#End Region

#Region "Functions And Subs"

    ''' <summary>
    ''' Maps a caption name to its physical column by exact, case-sensitive string match, e.g.
    ''' "DtEnd" gives "Col297" and "Sharhe" gives "Col298".
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _Dt_Sodor_Govahi
                Return _Col_Dt_Sodor_Govahi
            Case _Sn_Govahi
                Return _Col_Sn_Govahi
            Case _DtEnd
                Return _Col_DtEnd
            Case _DtStart
                Return _Col_DtStart

            Case _mah_TbDBedehiKosor
                Return _Col_mah_TbDBedehiKosor
            Case _roz_TbDBedehiKosor
                Return _Col_roz_TbDBedehiKosor
            Case _sal_TbDBedehiKosor
                Return _Col_sal_TbDBedehiKosor
            Case _Sharhe
                Return _Col_Sharhe

            Case _ID_Log_TbDBedehiKosor
                Return _Col_ID_Log_TbDBedehiKosor
            Case _Type
                Return _Col_Type

            Case _ID_TbHBedehiKosor
                Return _Col_ID_TbHBedehiKosor
            Case _ID_TbHokms
                Return _Col_ID_TbHokms

            Case _ID_TbDBedehiKosor
                Return _Col_ID_TbDBedehiKosor
            Case _Dt_Register
                Return _Col_Dt_Register
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbDBedehiKosor_Transfer
                Return _Col_ID_TbDBedehiKosor_Transfer
            Case _For_TypeBedehi_TbDBedehiKosor
                Return _Col_For_TypeBedehi_TbDBedehiKosor

        End Select
        ' Reached for any name without a case, including the three Sum columns and any differently
        ' cased spelling, so callers get Nothing rather than an exception.
        Return Nothing
    End Function

    ''' <summary>
    ''' Gives the SQL fragment for one column picked by a ClsGlobal._Columns_DBedehiKosor value;
    ''' _Var_Index chooses between an aliased select item and the bare physical name.
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_DBedehiKosor, Optional ByVal _Var_Index As Integer = 0) As String
        ' Index 0 (the default) returns "physical as caption", ready for a select list, e.g.
        ' _DtEnd gives "Col297 as DtEnd"; any other index, such as 1, returns just "Col297".
        If _Var_Index = 0 Then
            Select Case _Var_Str
                Case ClsGlobal._Columns_DBedehiKosor._Dt_Register
                    ' These are literal strings rather than concatenations of the constants, so
                    ' they stay correct only while the ColNNN and caption constants keep their
                    ' current values.
                    Return "Col627 as Dt_Register"
                Case ClsGlobal._Columns_DBedehiKosor._Dt_Sodor_Govahi
                    Return "Col531 as Dt_Sodor_Govahi"
                Case ClsGlobal._Columns_DBedehiKosor._DtEnd
                    Return "Col297 as DtEnd"
                Case ClsGlobal._Columns_DBedehiKosor._DtStart
                    Return "Col296 as DtStart"

                Case ClsGlobal._Columns_DBedehiKosor._ID_Log_TbDBedehiKosor
                    Return "Col303 as ID_Log_TbDBedehiKosor"
                Case ClsGlobal._Columns_DBedehiKosor._mah_TbDBedehiKosor
                    Return "Col300 as mah_TbDBedehiKosor"
                Case ClsGlobal._Columns_DBedehiKosor._roz_TbDBedehiKosor
                    Return "Col301 as roz_TbDBedehiKosor"
                Case ClsGlobal._Columns_DBedehiKosor._sal_TbDBedehiKosor
                    Return "Col299 as sal_TbDBedehiKosor"
                Case ClsGlobal._Columns_DBedehiKosor._Sharhe
                    Return "Col298 as Sharhe"
                Case ClsGlobal._Columns_DBedehiKosor._Sn_Govahi
                    Return "Col530 as Sn_Govahi"

                Case ClsGlobal._Columns_DBedehiKosor._Type
                    Return "Col302 as Type"
                Case ClsGlobal._Columns_DBedehiKosor._For_TypeBedehi_TbdBedehiKosor
                    Return "Col2287 as For_TypeBedehi_TbDBedehiKosor"

            End Select
        Else
            ' Same column set as the index-0 branch, but returns the physical name through the
            ' constants, suitable for a WHERE, ORDER BY or SET clause.
            Select Case _Var_Str
                Case ClsGlobal._Columns_DBedehiKosor._Dt_Register
                    Return _Col_Dt_Register
                Case ClsGlobal._Columns_DBedehiKosor._Dt_Sodor_Govahi
                    Return _Col_Dt_Sodor_Govahi
                Case ClsGlobal._Columns_DBedehiKosor._DtEnd
                    Return _Col_DtEnd
                Case ClsGlobal._Columns_DBedehiKosor._DtStart
                    Return _Col_DtStart

                Case ClsGlobal._Columns_DBedehiKosor._ID_Log_TbDBedehiKosor
                    Return _Col_ID_Log_TbDBedehiKosor
                Case ClsGlobal._Columns_DBedehiKosor._mah_TbDBedehiKosor
                    Return _Col_mah_TbDBedehiKosor
                Case ClsGlobal._Columns_DBedehiKosor._roz_TbDBedehiKosor
                    Return _Col_roz_TbDBedehiKosor
                Case ClsGlobal._Columns_DBedehiKosor._sal_TbDBedehiKosor
                    Return _Col_sal_TbDBedehiKosor
                Case ClsGlobal._Columns_DBedehiKosor._Sharhe
                    Return _Col_Sharhe
                Case ClsGlobal._Columns_DBedehiKosor._Sn_Govahi
                    Return _Col_Sn_Govahi

                Case ClsGlobal._Columns_DBedehiKosor._Type
                    Return _Col_Type
                Case ClsGlobal._Columns_DBedehiKosor._For_TypeBedehi_TbdBedehiKosor
                    Return _Col_For_TypeBedehi_TbDBedehiKosor

            End Select

        End If
        ' Any enum value without a case in the chosen branch falls through to Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns a comma-separated column list, without a SELECT or table clause, for the given
    ''' statement kind; callers join it into their own SQL.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' If the enum value matches no case, the empty string is returned unchanged.
        Dim _S As String = String.Empty
        Select Case _Var_Type_Value_Return_Select

            ' Both insert kinds share one list of physical names; the three ID columns (the row
            ' key, the header ID and the Hokms ID) are left out, so an insert must not supply
            ' values for them through this list.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _S += _Col_DtEnd + ","
                _S += _Col_DtStart + ","
                _S += _Col_Dt_Register + ","
                _S += _Col_Sn_Govahi + ","
                _S += _Col_Dt_Sodor_Govahi + ","
                _S += _Col_Sharhe + ","
                _S += _Col_sal_TbDBedehiKosor + ","
                _S += _Col_mah_TbDBedehiKosor + ","
                _S += _Col_roz_TbDBedehiKosor + ","
                _S += _Col_ID_Log_TbDBedehiKosor + ","
                _S += _Col_ID_TbUser + ","
                _S += _Col_ID_TbDBedehiKosor_Transfer + ","

                _S += _Col_Type + ","
                ' The last item has no trailing comma, so the list can be placed directly inside
                ' parentheses or before FROM.
                _S += _Col_For_TypeBedehi_TbDBedehiKosor

            ' The copy list is the insert list without Dt_Register, ID_Log, ID_TbUser and the
            ' transfer ID, so a copied row keeps only the period, certificate, description and
            ' type data.
            Case ClsGlobal._Type_Value_Return._Copy
                _S += _Col_DtEnd + ","
                _S += _Col_DtStart + ","
                _S += _Col_Sn_Govahi + ","
                _S += _Col_Dt_Sodor_Govahi + ","
                _S += _Col_Sharhe + ","
                _S += _Col_sal_TbDBedehiKosor + ","
                _S += _Col_mah_TbDBedehiKosor + ","
                _S += _Col_roz_TbDBedehiKosor + ","
                _S += _Col_Type + ","
                _S += _Col_For_TypeBedehi_TbDBedehiKosor
            ' Qualifies caption names rather than ColNNN names with the table name, so it only
            ' works against a source whose columns already carry the caption names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _S += _TablesName + "." + _ID_TbHBedehiKosor + ","
                _S += _TablesName + "." + _ID_TbHokms + ","
                _S += _TablesName + "." + _ID_TbDBedehiKosor + ","
                _S += _TablesName + "." + _DtEnd + ","
                _S += _TablesName + "." + _DtStart + ","
                _S += _TablesName + "." + _Dt_Register + ","
                _S += _TablesName + "." + _Sn_Govahi + ","
                _S += _TablesName + "." + _Dt_Sodor_Govahi + ","
                _S += _TablesName + "." + _Sharhe + " as " + _Sharhe + ","
                ' Maps NULL year, month and day counts to 0 and re-aliases them under their
                ' caption names, so readers see numbers instead of DBNull.
                _S += "coalesce(" + _TablesName + "." + _sal_TbDBedehiKosor + ",0) as " + _sal_TbDBedehiKosor + ","
                _S += "coalesce(" + _TablesName + "." + _mah_TbDBedehiKosor + ",0) as " + _mah_TbDBedehiKosor + ","
                _S += "coalesce(" + _TablesName + "." + _roz_TbDBedehiKosor + ",0) as " + _roz_TbDBedehiKosor + ","
                _S += _TablesName + "." + _ID_Log_TbDBedehiKosor + ","
                _S += _TablesName + "." + _ID_TbUser + ","
                _S += _TablesName + "." + _ID_TbDBedehiKosor_Transfer + ","
                _S += _TablesName + "." + _Type + ","
                _S += _TablesName + "." + _For_TypeBedehi_TbDBedehiKosor

            ' Same columns and order as _Select_Header, but every column except the row key is
            ' wrapped by ClsGlobal._GetString_DecryptByPassPhrase, given the qualified caption
            ' name and that caption as its alias.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _ID_TbHBedehiKosor, _ID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _ID_TbHokms, _ID_TbHokms, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The row key alone is selected as is, not wrapped.
                _S += _TablesName + "." + _ID_TbDBedehiKosor + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _DtEnd, _DtEnd, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _DtStart, _DtStart, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Dt_Register, _Dt_Register, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Sn_Govahi, _Sn_Govahi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Dt_Sodor_Govahi, _Dt_Sodor_Govahi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Sharhe, _Sharhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _sal_TbDBedehiKosor, _sal_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _mah_TbDBedehiKosor, _mah_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _roz_TbDBedehiKosor, _roz_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _ID_Log_TbDBedehiKosor, _ID_Log_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _ID_TbDBedehiKosor_Transfer, _ID_TbDBedehiKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","

                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Type, _Type, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _For_TypeBedehi_TbDBedehiKosor, _For_TypeBedehi_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Reads physical columns straight from the table; only Sharhe is aliased, so every
            ' other column comes back under its ColNNN name.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _S += _TablesName + "." + _Col_ID_TbHBedehiKosor + ","
                _S += _TablesName + "." + _Col_ID_TbHokms + ","
                _S += _TablesName + "." + _Col_ID_TbDBedehiKosor + ","

                _S += _TablesName + "." + _Col_DtEnd + ","
                _S += _TablesName + "." + _Col_DtStart + ","
                _S += _TablesName + "." + _Col_Dt_Register + ","
                _S += _TablesName + "." + _Col_Sn_Govahi + ","
                _S += _TablesName + "." + _Col_Dt_Sodor_Govahi + ","
                _S += _TablesName + "." + _Col_Sharhe + " as " + _Sharhe + ","
                _S += _TablesName + "." + _Col_sal_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_mah_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_roz_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_ID_Log_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_ID_TbUser + ","
                _S += _TablesName + "." + _Col_ID_TbDBedehiKosor_Transfer + ","
                _S += _TablesName + "." + _Col_Type + ","
                _S += _TablesName + "." + _Col_For_TypeBedehi_TbDBedehiKosor

            ' Reads physical columns and aliases each to its caption name, so results fit this
            ' DataTable's columns by name; e.g. the DtEnd item becomes "Tb31.Col297 as DtEnd".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _S += _TablesName + "." + _Col_ID_TbHBedehiKosor + " as " + _ID_TbHBedehiKosor + ","
                _S += _TablesName + "." + _Col_ID_TbHokms + " as " + _ID_TbHokms + ","
                _S += _TablesName + "." + _Col_ID_TbDBedehiKosor + " as " + _ID_TbDBedehiKosor + ","

                _S += _TablesName + "." + _Col_DtEnd + " as " + _DtEnd + ","
                _S += _TablesName + "." + _Col_DtStart + " as " + _DtStart + ","
                _S += _TablesName + "." + _Col_Dt_Register + " as " + _Dt_Register + ","
                _S += _TablesName + "." + _Col_Sn_Govahi + " as " + _Sn_Govahi + ","
                _S += _TablesName + "." + _Col_Dt_Sodor_Govahi + " as " + _Dt_Sodor_Govahi + ","
                _S += _TablesName + "." + _Col_Sharhe + " as " + _Sharhe + ","
                _S += _TablesName + "." + _Col_sal_TbDBedehiKosor + " as " + _sal_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_mah_TbDBedehiKosor + " as " + _mah_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_roz_TbDBedehiKosor + " as " + _roz_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_ID_Log_TbDBedehiKosor + " as " + _ID_Log_TbDBedehiKosor + ","
                _S += _TablesName + "." + _Col_ID_TbUser + " as " + _ID_TbUser + ","
                _S += _TablesName + "." + _Col_ID_TbDBedehiKosor_Transfer + " as " + _ID_TbDBedehiKosor_Transfer + ","
                _S += _TablesName + "." + _Col_Type + " as " + _Type + ","
                _S += _TablesName + "." + _Col_For_TypeBedehi_TbDBedehiKosor + " as " + _For_TypeBedehi_TbDBedehiKosor
            ' The physical-column counterpart of _Select_Header_By_DecryptByPassPhrase: each
            ' ColNNN is wrapped by ClsGlobal._GetString_DecryptByPassPhrase with its caption as
            ' alias, and the row key again goes through unwrapped.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_ID_TbHBedehiKosor, _ID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_ID_TbHokms, _ID_TbHokms, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The unwrapped key still needs an explicit alias here, because the source column
                ' is named Col294 and callers read it as ID_TbDBedehiKosor.
                _S += _TablesName + "." + _Col_ID_TbDBedehiKosor + " as " + _ID_TbDBedehiKosor + ","

                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_DtEnd, _DtEnd, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_DtStart, _DtStart, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Dt_Register, _Dt_Register, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Sn_Govahi, _Sn_Govahi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Dt_Sodor_Govahi, _Dt_Sodor_Govahi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Sharhe, _Sharhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_sal_TbDBedehiKosor, _sal_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_mah_TbDBedehiKosor, _mah_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_roz_TbDBedehiKosor, _roz_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_ID_Log_TbDBedehiKosor, _ID_Log_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_ID_TbDBedehiKosor_Transfer, _ID_TbDBedehiKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Type, _Type, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _S += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_For_TypeBedehi_TbDBedehiKosor, _For_TypeBedehi_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        ' Every list keeps the same relative column order, so results from the different select
        ' kinds line up column for column.
        Return _S
    End Function
#End Region

#Region "Class InfoTable"
    ''' <summary>
    ''' Holds one row as typed values for code that works with single rows instead of the DataTable;
    ''' the fields start at 0, empty or _No, and nothing in this class fills them.
    ''' </summary>
    Public Class infoTable
        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TbHokms As Long = 0
        Public _ID_TbDBedehiKosor As Long = 0
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Dt_Register As String = String.Empty
        Public _Sharhe As String = String.Empty
        Public _sal_TbDBedehiKosor As Integer = 0
        Public _mah_TbDBedehiKosor As Integer = 0
        Public _roz_TbDBedehiKosor As Integer = 0
        Public _Type As Integer = 0
        Public _ID_Log_TbDBedehiKosor As Long = 0
        Public _Sn_Govahi As String = String.Empty
        Public _Dt_Sodor_Govahi As String = String.Empty
        Public _ID_TbUser As Long = 0
        Public _ID_TbDBedehiKosor_Transfer As Long = 0
        ''' <summary>
        ''' Set to 0 through an implicit conversion, so its starting value is whichever
        ''' ClsGlobal._Selected_Hokm_For_Bedehi member has value 0.
        ''' </summary>
        Public _For_TypeBedehi_TbDBedehiKosor As ClsGlobal._Selected_Hokm_For_Bedehi = 0
        Public _Selected_BedehiKosor_For_Print As ClsGlobal._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._None
        ''' <summary>
        ''' Each _Update_ flag pairs with one data field and starts at _No; no flags exist for the
        ''' IDs, user or transfer fields, and nothing in this class reads or sets them.
        ''' </summary>
        Public _Update_DtStart As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEnd As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Dt_Register As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sharhe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_sal_TbDBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_mah_TbDBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_roz_TbDBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbDBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sn_Govahi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Dt_Sodor_Govahi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_For_TypeBedehi_TbDBedehiKosor As ClsGlobal._Updated = ClsGlobal._Updated._No

        '******* for user  *******'
        Public _selection As Selection = Selection.None
    End Class
#End Region

#Region "Enumeration"
    ''' <summary>
    ''' Values for infoTable._selection, which starts at None (0).
    ''' </summary>
    Public Enum Selection
        None = 0
        Logged = 1
        NotLogged = 2
        Sorted = 3
    End Enum
    ''' <summary>
    ''' Type (Col302) values that the debt-period screens treat specially; they are
    ''' ClsGlobal._TypeGovahiBedehiKosor codes.
    ''' </summary>
    Public Enum _TypeBedehiKosor
        ''' <summary>
        ''' Each member takes its value straight from ClsGlobal._TypeGovahiBedehiKosor, so casting a
        ''' stored Type value to either enum gives the same number.
        ''' </summary>
        HozorJabhe = ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27
        Harf_Yek = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii
        Assarat = ClsGlobal._TypeGovahiBedehiKosor._Esarat
        Asareti = ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Esarat
    End Enum

#End Region

End Class
