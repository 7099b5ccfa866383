''' <summary>
''' Defines a DataTable whose columns are named by the public constants and hold
''' TbHHazineSafarTransfer records joined with personnel fields from Tb22. The constructor builds
''' every column through _BuildTable: the amount, distance and total columns are typed Long with a
''' default of 0, and the rest are left as strings. _GetSqlCommand returns the matching select list
''' over the aliases Tb120 and Tb22, so the query's result column names line up with these
''' constants. The nested InfoTable holds one record's values, per-field update flags and a log
''' selection, apart from any DataRow.
''' </summary>
Public Class ClsTbHHazineSafarTransferView
    Inherits DataTable

    ''' <summary>
    ''' Name given to the DataTable in _BuildTable; the SQL text never uses it and refers to the
    ''' source only through the alias Tb120.
    ''' </summary>
    Public Const _TablesName As String = "TbHHazineSafarTransferView"
    ''' <summary>
    ''' Each constant's value, not its name, has to equal the column name that _GetSqlCommand
    ''' returns, so a result can be matched to these columns by name.
    ''' </summary>
    Public Const _ID_TbHHazineSafarTransfer As String = "ID_TbHHazineSafarTransfer"
    Public Const _ID_Log_TbHHazineSafarTransfer As String = "ID_Log_TbHHazineSafarTransfer"

    Public Const _ID_TbPrs              As String = "ID_TbPrs"
    Public Const _ID_Mantaghe_TbHHazineSafarTransfer            As String = "ID_Mantaghe_TbHHazineSafarTransfer"
    Public Const _ID_TbHHazineSafarTransfer_Transfer            As String = "ID_TbHHazineSafarTransfer_Transfer"
    Public Const _ID_TbUser_TbHHazineSafarTransfer              As String = "ID_TbUser_TbHHazineSafarTransfer"
    Public Const _Serial_TbHHazineSafarTransfer As String = "Serial_TbHHazineSafarTransfer"
    Public Const _DtRegister_TbHHazineSafarTransfer           As String = "DtRegister_TbHHazineSafarTransfer"
    Public Const _TahtTakafol_TbHHazineSafarTransfer                      As String = "TahtTakafol_TbHHazineSafarTransfer"
    Public Const _NameDestation_TbHHazineSafarTransfer                      As String = "NameDestation_TbHHazineSafarTransfer"
    Public Const _Distance_TbHHazineSafarTransfer                      As String = "Distance_TbHHazineSafarTransfer"
    Public Const _SumHokm_TbHHazineSafarTransfer                      As String = "SumHokm_TbHHazineSafarTransfer"
    Public Const _SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer                      As String = "SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer"
    Public Const _SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer                      As String = "SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer"
    Public Const _SumHokmOk_By_Misarel_TbHHazineSafarTransfer As String = "SumHokmOk_By_Misarel_TbHHazineSafarTransfer"

    Public Const _Fi_Safar_TbHHazineSafarTransfer                      As String = "Fi_Safar_TbHHazineSafarTransfer"
    Public Const _Fi_AppliancesHome_TbHHazineSafarTransfer             As String = "Fi_AppliancesHome_TbHHazineSafarTransfer"
    Public Const _DtEjra_TbHHazineSafarTransfer                        As String = "DtEjra_TbHHazineSafarTransfer"
    ''' <summary>
    ''' This value and the next are spelled Sn_Form_ and Dt_Form_, unlike their constant names, to
    ''' match the Tb120 entries in the select list; renaming one side means renaming the other.
    ''' </summary>
    Public Const _SnForm_TbHHazineSafarTransfer                        As String = "Sn_Form_TbHHazineSafarTransfer"
    Public Const _DtForm_TbHHazineSafarTransfer                        As String = "Dt_Form_TbHHazineSafarTransfer"
    Public Const _Status_TbHHazineSafarTransfer                        As String = "Status_TbHHazineSafarTransfer"
    Public Const _TimeRegister_TbHHazineSafarTransfer                  As String = "TimeRegister_TbHHazineSafarTransfer"
    ''' <summary>
    ''' sumAll is not a Tb120 column; the select list computes it by adding the two Fi amounts, with
    ''' NULLs counted as 0.
    ''' </summary>
    Public Const _sumAll As String = "sumAll"
    ''' <summary>
    ''' sumAll_H is added as a string column, but _GetSqlCommand selects nothing under this name, so
    ''' a row loaded from that query holds DBNull here until code sets it.
    ''' </summary>
    Public Const _sumAll_H As String = "sumAll_H"

    ''' <summary>
    ''' Personnel fields from the Tb22 alias; they keep Tb22's own unprefixed column names because
    ''' the select list gives them no aliases.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _CMeli As String = "CMeli"
    Public Const _NFather As String = "NFather"
    Public Const _ShSh As String = "ShSh"
    Public Const _ShHesab As String = "ShHesab"
    Public Const _Nbank As String = "Nbank"

    ''' <summary>
    ''' Building the schema in the constructor gives every instance all of its columns before any
    ''' row is added or loaded.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns added without a type are String columns, so dates, IDs, serials and times are stored
    ''' as text here. The Long amount columns get DefaultValue 0, so NewRow starts them at 0 instead
    ''' of DBNull. The column order differs from the select list, which matters only to code that
    ''' reads columns by position.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName

        Columns.Add(_Status_TbHHazineSafarTransfer)
        Columns.Add(_ID_TbHHazineSafarTransfer)
        Columns.Add(_ID_Log_TbHHazineSafarTransfer)
        Columns.Add(_DtRegister_TbHHazineSafarTransfer)
        ' TahtTakafol is Long but, unlike the amount columns below, has no default, so a new row
        ' holds DBNull here until it is set.
        Columns.Add(_TahtTakafol_TbHHazineSafarTransfer,GetType(Long))
        Columns.Add(_NameDestation_TbHHazineSafarTransfer)
        Columns.Add(_Distance_TbHHazineSafarTransfer, GetType(Long))
        Columns(_Distance_TbHHazineSafarTransfer).DefaultValue = 0
        Columns.Add(_SumHokm_TbHHazineSafarTransfer, GetType(Long))
        Columns(_SumHokm_TbHHazineSafarTransfer).DefaultValue = 0
        Columns.Add(_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer, GetType(Long))
        Columns(_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer).DefaultValue = 0
        Columns.Add(_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer, GetType(Long))
        Columns(_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer).DefaultValue = 0
        Columns.Add(_SumHokmOk_By_Misarel_TbHHazineSafarTransfer, GetType(Long))
        Columns(_SumHokmOk_By_Misarel_TbHHazineSafarTransfer).DefaultValue = 0

        Columns.Add(_Fi_Safar_TbHHazineSafarTransfer, GetType(Long))
        Columns(_Fi_Safar_TbHHazineSafarTransfer).DefaultValue = 0
        Columns.Add(_Fi_AppliancesHome_TbHHazineSafarTransfer, GetType(Long))
        Columns(_Fi_AppliancesHome_TbHHazineSafarTransfer).DefaultValue = 0

        Columns.Add(_DtEjra_TbHHazineSafarTransfer)
        Columns.Add(_ID_TbPrs)
        Columns.Add(_SnForm_TbHHazineSafarTransfer)
        Columns.Add(_DtForm_TbHHazineSafarTransfer)
        Columns.Add(_ID_Mantaghe_TbHHazineSafarTransfer)
        Columns.Add(_TimeRegister_TbHHazineSafarTransfer)
        Columns.Add(_Serial_TbHHazineSafarTransfer)
        Columns.Add(_ID_TbHHazineSafarTransfer_Transfer)
        Columns.Add(_ID_TbUser_TbHHazineSafarTransfer)

        Columns.Add(_Code)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_CMeli)
        Columns.Add(_NFather)
        Columns.Add(_ShSh)
        Columns.Add(_ShHesab)
        Columns.Add(_Nbank)

        ' The default of 0 gives a row built in code, and not from the query's computed
        ' expression, a numeric total.
        Columns.Add(_sumAll, GetType(Long))
        Columns(_sumAll).DefaultValue = 0
        Columns.Add(_sumAll_H)

    End Sub

    ''' <summary>
    ''' Returns only the comma-separated column list of a SELECT, with no SELECT keyword, FROM
    ''' clause or join. The caller's query must define Tb120 and Tb22 as aliases, and the string is
    ''' rebuilt from scratch on every call.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal _Var_Type_Event As Boolean = False) As String
        Dim _St As String = String.Empty

        _St += "Tb120.ID_TbHHazineSafarTransfer,"
        _St += "Tb120.ID_TbHHazineSafarTransfer_Transfer," 
        _St += "Tb120.ID_Log_TbHHazineSafarTransfer,"
        _St += "Tb120.DtRegister_TbHHazineSafarTransfer,"
        _St += "Tb120.Status_TbHHazineSafarTransfer,"
        _St += "Tb120.TahtTakafol_TbHHazineSafarTransfer," 
        _St += "Tb120.NameDestation_TbHHazineSafarTransfer," 
        _St += "Tb120.Distance_TbHHazineSafarTransfer," 
        _St += "Tb120.Fi_AppliancesHome_TbHHazineSafarTransfer,"
        _St += "Tb120.SumHokm_TbHHazineSafarTransfer," 
        _St += "Tb120.SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer," 
        _St += "Tb120.SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer," 
        _St += "Tb120.SumHokmOk_By_Misarel_TbHHazineSafarTransfer," 

        _St += "Tb120.Fi_Safar_TbHHazineSafarTransfer," 
        _St += "Tb120.Fi_AppliancesHome_TbHHazineSafarTransfer," 
        _St += "Tb120.DtEjra_TbHHazineSafarTransfer," 
        ' Coalesce turns a NULL amount into 0 before adding, so one missing part does not make the
        ' total NULL. For example, Fi_AppliancesHome 500 with Fi_Safar NULL gives a sumAll of 500,
        ' where a plain 500 + NULL would give NULL.
        _St += "Coalesce(Tb120.Fi_AppliancesHome_TbHHazineSafarTransfer,0)+" 
        _St += "Coalesce(Tb120.Fi_Safar_TbHHazineSafarTransfer,0) as sumAll,"

        _St += "Tb120.Sn_Form_TbHHazineSafarTransfer," 
        _St += "Tb120.Dt_Form_TbHHazineSafarTransfer," 
        _St += "Tb120.ID_Mantaghe_TbHHazineSafarTransfer,"
        _St += "Tb120.TimeRegister_TbHHazineSafarTransfer,"
        _St += "Tb120.Serial_TbHHazineSafarTransfer,"
        _St += "Tb120.ID_TbUser_TbHHazineSafarTransfer,"
        _St += "Tb120.ID_TbPrs,"
        _St += "Tb22.Code,"
        _St += "Tb22.Name,"
        _St += "Tb22.Family,"
        _St += "Tb22.CMeli,"
        _St += "Tb22.NFather,"
        _St += "Tb22.ShSh,"
        _St += "Tb22.ShHesab,"
        ' The last entry has no trailing comma, so the list stays valid SQL when the caller
        ' appends its FROM text right after it.
        _St += "Tb22.Nbank"
        Return _St
    End Function
    ''' <summary>
    ''' Plain holder for one record's values, independent of the DataTable; every field starts at 0,
    ''' an empty string or a _None/_No enum value, so a new instance describes an empty record.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbHHazineSafarTransfer As Long = 0
        Public _ID_Log_TbHHazineSafarTransfer As Long = 0
        Public _DtRegister_TbHHazineSafarTransfer As String = String.Empty
        Public _Status_TbHHazineSafarTransfer As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _DtEjra_TbHHazineSafarTransfer As String = String.Empty
        ''' <summary>
        ''' Typed String, unlike the other IDs, and initialised from the number 0, so a new instance
        ''' holds the text "0" rather than an empty string.
        ''' </summary>
        Public _ID_TbPrs As String = 0

        Public _SnForm_TbHHazineSafarTransfer As String = String.Empty
        Public _DtForm_TbHHazineSafarTransfer As String = String.Empty
        Public _ID_Mantaghe_TbHHazineSafarTransfer As Long = 0
        Public _TimeRegister_TbHHazineSafarTransfer As String = String.Empty

        Public _Serial_TbHHazineSafarTransfer As Long = 0
        Public _ID_TbUser_TbHHazineSafarTransfer As Long = 0
        Public _ID_TbHHazineSafarTransfer_Transfer As Long = 0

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
        ''' Log selection state taken from ClsGlobal._Selection_Log, starting at _None.
        ''' </summary>
        Public _Selection As ClsGlobal._Selection_Log = ClsGlobal._Selection_Log._None

        ''' <summary>
        ''' By name, each flag pairs with one of the value fields above, and every flag starts at
        ''' _No.
        ''' </summary>
        Public _Update_TahtTakafol_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NameDestation_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Distance_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Fi_AppliancesHome As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokm_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_Ghavanin_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_OptionsSoftware_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SumHokmOk_By_Misarel_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Safar_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_AppliancesHome_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Serial_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_ID_Log_TbHHazineSafarTransfer As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

End Class
