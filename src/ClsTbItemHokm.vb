' Describes one table, Tb35, under two naming schemes: database names in the first set of
' constants, and backup names of the form Col plus digits in the second set. The constructor
' builds an in-memory DataTable whose columns use the database names. _ColumnName turns a database
' name into its backup name. _GetSqlCommand joins either set into a comma-separated column list
' for insert, copy or select text. InfoTable carries one row's values, with flags marking which of
' five values are to be updated. Each list in _GetSqlCommand is written out by hand, so a column
' added or renamed must be changed in every case and in both constant sets.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Public Class ClsTbItemHokm
    Inherits DataTable
    ' Tb35.
    Public Class InfoTable
        ''' <summary>
        ''' Holds one row's values in plain fields. Numbers start at zero and the text starts as
        ''' String.Empty, so a fresh instance never holds Nothing in its value fields.
        ''' </summary>
        Public _CodePardakht As Long = 0
        Public _FiNew As Long = 0
        Public _FiOld As Long = 0
        Public _ScoreNew As Double = 0
        Public _ScoreOld As Double = 0
        Public _ID_TbHokm As Long = 0
        Public _ID_TbItemHokm As Long = 0
        Public _ID_TbItemHokm_Transfer As Long = 0
        Public _Sharh_TbItemHokm As String = String.Empty

        Public _Selection As ClsTbItemHokm._Selection = ClsTbItemHokm._Selection._None
        ''' <summary>
        ''' Each flag pairs with the value field of the same name and starts at _No. Only the
        ''' comment text, the two scores and the two Fi values have a flag, so the IDs and
        ''' CodePardakht carry no update marker.
        ''' </summary>
        Public _Update_Sharh_TbItemHokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreNew As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ScoreOld As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiNew As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiOld As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
    ''' <summary>
    ''' _None is the first member and so the enum's default value, which is also where
    ''' InfoTable._Selection starts.
    ''' </summary>
    Public Enum _Selection
        _None
        _Item_CodePardakht_MashmolKosor
    End Enum
    ' Tb35.
    ' Name Tabel In Data Base Enterp...
    Public Const _TablesName As String = "Tb35"
    ' Name Column In Tabel In Data Base Enterp...
    Public Const _Radif As String = "RaDIF"
    ''' <summary>
    ''' These database names are the ones the DataTable in _BuildTable uses. The select-by-caption
    ''' list aliases backup columns back to them, so its results line up with this table by name.
    ''' </summary>
    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _SharhePardakht As String = "SharhePardakht"
    Public Const _FiNew As String = "FiNew"
    Public Const _FiOld As String = "FiOld"
    Public Const _ScoreNew As String = "ScoreNew"
    Public Const _ScoreOld As String = "ScoreOld"
    Public Const _ID_TbHokm As String = "Id_TbHokm"
    Public Const _ID_TbItemHokm As String = "ID_TbItemHokm"
    Public Const _ID_TbItemHokm_Transfer As String = "ID_TbItemHokm_Transfer"
    Public Const _Sharh_TbItemHokm As String = "Sharh_TbItemHokm"
 
    ' Name Column In Tabel In Data Base Backup...
    Public Const _Col_CodePardakht As String = "Col367"
    ''' <summary>
    ''' Backup names do not follow the database order: the transfer ID is Col038, and the comment
    ''' and scores are Col972 to Col974. Always look each one up here rather than counting.
    ''' </summary>
    Public Const _Col_SharhePardakht As String = "Col368"
    Public Const _Col_FiNew As String = "Col369"
    Public Const _Col_FiOld As String = "Col370"
    Public Const _Col_ID_TbHokm As String = "Col371"
    Public Const _Col_ID_TbItemHokm As String = "Col372"
    Public Const _Col_ID_TbItemHokm_Transfer As String = "Col038"
    Public Const _Col_Sharh_TbItemHokm As String = "Col972"
    Public Const _Col_ScoreNew As String = "Col973"
    Public Const _Col_ScoreOld As String = "Col974"
    ''' <summary>
    ''' Building the schema here means every instance starts with all ten columns and no rows.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' This method is public, but calling it again on a built table makes Columns.Add throw,
    ''' because a column with that name already exists.
    ''' </summary>
    Public Sub _BuildTable()
        ' Tb35.
        ' Name Tabel In Data Base Enterp...
        TableName = _TablesName
        ' Name Column In Tabel In Data Base Enterp...
        Columns.Add(_CodePardakht, GetType(Int32))


        Columns.Add(_SharhePardakht, GetType(String))
        ' With a default, a new row added without this value gets text instead of DBNull.
        Columns(_SharhePardakht).DefaultValue = ""


        ' This order puts FiOld before FiNew and ScoreOld before ScoreNew, unlike the SQL lists.
        ' Read these columns by name, not by position.
        Columns.Add(_FiOld, GetType(Int64))
        Columns.Add(_FiNew, GetType(Int64))
        Columns.Add(_ScoreOld, GetType(Double))
        Columns.Add(_ScoreNew, GetType(Double))

        ' These are added without a type, so the three ID columns are String columns, even though
        ' InfoTable stores the IDs as Long.
        Columns.Add(_ID_TbHokm)
        Columns.Add(_ID_TbItemHokm)
        Columns.Add(_ID_TbItemHokm_Transfer)

        Columns.Add(_Sharh_TbItemHokm, GetType(String))
        Columns(_Sharh_TbItemHokm).DefaultValue = ""

    End Sub
    ''' <summary>
    ''' Maps a database column name to its backup name by exact match; for example, "FiNew" gives
    ''' "Col369". Any other name, including "RaDIF", returns Nothing, so callers must check the
    ''' result before building text with it.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _CodePardakht
                Return _Col_CodePardakht
            Case _SharhePardakht
                Return _Col_SharhePardakht
            Case _FiOld
                Return _Col_FiOld
            Case _FiNew
                Return _Col_FiNew
            Case _ScoreOld
                Return _Col_ScoreOld
            Case _ScoreNew
                Return _Col_ScoreNew
            Case _ID_TbHokm
                Return _Col_ID_TbHokm
            Case _ID_TbItemHokm
                Return _Col_ID_TbItemHokm
            Case _ID_TbItemHokm_Transfer
                Return _Col_ID_TbItemHokm_Transfer
            Case _Sharh_TbItemHokm
                Return _Col_Sharh_TbItemHokm
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Builds a column list by concatenation, with a comma after every item but the last, so the
    ''' result never ends in a comma. An enum value with no case here returns an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _myTemp_Db_Sql As String = String.Empty
        Select Case _Var_Type_Value_Return_Select

            ' Insert header and insert value share one list of eight backup columns. It includes
            ' the transfer ID but neither ID_TbHokm nor ID_TbItemHokm, and any value list built
            ' alongside it must follow this same order.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

                _myTemp_Db_Sql &= _Col_CodePardakht & ","
                _myTemp_Db_Sql &= _Col_SharhePardakht & ","
                _myTemp_Db_Sql &= _Col_FiNew & ","
                _myTemp_Db_Sql &= _Col_FiOld & ","
                _myTemp_Db_Sql &= _Col_ScoreNew & ","
                _myTemp_Db_Sql &= _Col_ScoreOld & ","
                _myTemp_Db_Sql &= _Col_ID_TbItemHokm_Transfer & ","
                _myTemp_Db_Sql &= _Col_Sharh_TbItemHokm


            ' This is the insert list without the transfer ID: seven columns, ending with the
            ' comment column.
            Case ClsGlobal._Type_Value_Return._Copy

                _myTemp_Db_Sql &= _Col_CodePardakht & ","
                _myTemp_Db_Sql &= _Col_SharhePardakht & ","
                _myTemp_Db_Sql &= _Col_FiNew & ","
                _myTemp_Db_Sql &= _Col_FiOld & ","
                _myTemp_Db_Sql &= _Col_ScoreNew & ","
                _myTemp_Db_Sql &= _Col_ScoreOld & ","
                _myTemp_Db_Sql &= _Col_Sharh_TbItemHokm


            ' Uses database names prefixed with the literal "Tb35." rather than _TablesName. If
            ' the table is renamed, the literal and the constant must change together.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _myTemp_Db_Sql &= "Tb35." & _ID_TbItemHokm & ","
                _myTemp_Db_Sql &= "Tb35." & _CodePardakht & ","
                _myTemp_Db_Sql &= "Tb35." & _SharhePardakht & ","
                _myTemp_Db_Sql &= "Tb35." & _FiNew & ","
                _myTemp_Db_Sql &= "Tb35." & _FiOld & ","
                _myTemp_Db_Sql &= "Tb35." & _ScoreNew & ","
                _myTemp_Db_Sql &= "Tb35." & _ScoreOld & ","
                _myTemp_Db_Sql &= "Tb35." & _ID_TbHokm & ","
                _myTemp_Db_Sql &= "Tb35." & _ID_TbItemHokm_Transfer & ","
                _myTemp_Db_Sql &= "Tb35." & _Sharh_TbItemHokm

            ' Every column except ID_TbItemHokm goes through
            ' ClsGlobal._GetString_DecryptByPassPhrase, with its database name as the second
            ' argument. The ID stays a plain column with an alias.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _myTemp_Db_Sql &= "Tb35." & _ID_TbItemHokm & " as ID_TbItemHokm,"
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _CodePardakht, _CodePardakht, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _SharhePardakht, _SharhePardakht, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _FiNew, _FiNew, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _FiOld, _FiOld, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _ScoreNew, _ScoreNew, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _ScoreOld, _ScoreOld, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _ID_TbHokm, _ID_TbHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _ID_TbItemHokm_Transfer, _ID_TbItemHokm_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Sharh_TbItemHokm, _Sharh_TbItemHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                ' No aliases here, so result columns keep their backup names and do not match this
                ' DataTable's columns by name.
                _myTemp_Db_Sql &= "Tb35." & _Col_ID_TbItemHokm & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_CodePardakht & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_SharhePardakht & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_FiNew & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_FiOld & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_ScoreNew & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_ScoreOld & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_ID_TbHokm & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_ID_TbItemHokm_Transfer & ","
                _myTemp_Db_Sql &= "Tb35." & _Col_Sharh_TbItemHokm

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                ' Each backup column gets an alias with its database name, for example Tb35.Col369
                ' as FiNew, so the result fits the columns built in _BuildTable.
                _myTemp_Db_Sql &= "Tb35." & _Col_ID_TbItemHokm & " as ID_TbItemHokm,"
                _myTemp_Db_Sql &= "Tb35." & _Col_CodePardakht & " as CodePardakht,"
                _myTemp_Db_Sql &= "Tb35." & _Col_SharhePardakht & " as SharhePardakht,"
                _myTemp_Db_Sql &= "Tb35." & _Col_FiNew & " as FiNew,"
                _myTemp_Db_Sql &= "Tb35." & _Col_FiOld & " as FiOld,"
                _myTemp_Db_Sql &= "Tb35." & _Col_ScoreNew & " as ScoreNew,"
                _myTemp_Db_Sql &= "Tb35." & _Col_ScoreOld & " as ScoreOld,"
                _myTemp_Db_Sql &= "Tb35." & _Col_ID_TbHokm & " as Id_TbHokm,"
                _myTemp_Db_Sql &= "Tb35." & _Col_ID_TbItemHokm_Transfer & " as ID_TbItemHokm_Transfer,"
                _myTemp_Db_Sql &= "Tb35." & _Col_Sharh_TbItemHokm & " as Sharh_TbItemHokm"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' Like the header decrypt case, but it reads the backup columns and passes the
                ' database name as the second argument, while ID_TbItemHokm again stays plain with
                ' an alias.
                _myTemp_Db_Sql &= "Tb35." & _Col_ID_TbItemHokm & " as ID_TbItemHokm,"
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_CodePardakht, _CodePardakht, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_SharhePardakht, _SharhePardakht, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_FiNew, _FiNew, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_FiOld, _FiOld, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_ScoreNew, _ScoreNew, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_ScoreOld, _ScoreOld, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_ID_TbHokm, _ID_TbHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_ID_TbItemHokm_Transfer, _ID_TbItemHokm_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _myTemp_Db_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb35." & _Col_Sharh_TbItemHokm, _Sharh_TbItemHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _myTemp_Db_Sql
    End Function
End Class
