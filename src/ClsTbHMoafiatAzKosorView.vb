''' <summary>
''' Defines a DataTable named TbHMoafiatAzKosorView whose columns are the Tb116 fields, and
''' _GetSqlCommand gives a select list that returns those fields plus personnel fields from Tb22.
''' The constructor adds only the Tb116 columns, all as strings except Serial, so the Tb22 names
''' exist as constants and in the select list but not as columns of a new instance. The nested
''' infoTable holds one record with Tb22 person details, update flags and a Selection value from the
''' enum declared here.
''' </summary>
Public Class ClsTbHMoafiatAzKosorView
    Inherits DataTable

    Public Const _TablesName As String = "TbHMoafiatAzKosorView"
    Public Const _ID_TbHMoafiatAzKosor As String = "ID_TbHMoafiatAzKosor"
    ''' <summary>
    ''' The value is spelled ID_TBPrs, with a capital B, to match Tb116.ID_TBPrs in the select list;
    ''' ClsTbHHazineSafarTransferView uses ID_TbPrs.
    ''' </summary>
    Public Const _ID_TBPrs As String = "ID_TBPrs"

    Public Const _ID_Log_TbHMoafiatAzKosor As String = "ID_Log_TbHMoafiatAzKosor"
    Public Const _ID_Mantaghe_TbHMoafiatAzKosor As String = "ID_Mantaghe_TbHMoafiatAzKosor"
    Public Const _Sn_TbHMoafiatAzKosor As String = "Sn_TbHMoafiatAzKosor"

    Public Const _Dt_TbHMoafiatAzKosor As String = "Dt_TbHMoafiatAzKosor"
    Public Const _DtSodor_TbHMoafiatAzKosor As String = "DtSodor_TbHMoafiatAzKosor"
    Public Const _Status_TbHMoafiatAzKosor As String = "Status_TbHMoafiatAzKosor"

    Public Const _Serial_TbHMoafiatAzKosor As String = "Serial_TbHMoafiatAzKosor"
    Public Const _ID_TbUser As String = "ID_TbUser"

    Public Const _ID_TbHMoafiatAzKosor_Transfer As String = "ID_TbHMoafiatAzKosor_Transfer"
    Public Const _DtEjra_TbHMoafiatAzKosor As String = "DtEjra_TbHMoafiatAzKosor"

    ''' <summary>
    ''' These constants have no As clause, so each takes the String type of its literal; they name
    ''' Tb22 columns that appear in the select list but that the constructor does not add.
    ''' </summary>
    Public Const _Name = "Name"
    Public Const _Family = "Family"
    Public Const _Code = "Code"
    Public Const _NFather = "NFather"
    Public Const _CMeli = "CMeli"
    Public Const _ShMostakhdem = "ShMostakhdem"
    Public Const _ShSh = "ShSh"
    Public Const _MSodor = "MSodor"
    Public Const _DtBorn = "DtBorn"
    Public Const _Mborn = "Mborn"
    Public Const _Status_Taahol = "Status_Taahol"
    Public Const _Jensiat = "Jensiat"
    Public Const _ID_Mantaghe = "ID_Mantaghe"
    Public Const _TypeEstekhdam = "TypeEstekhdam"

    ''' <summary>
    ''' Builds the schema directly instead of through a separate build method. Serial is the only
    ''' typed column, an Integer with DefaultValue 0, so a new row starts Serial at 0 while every
    ''' other column starts as DBNull.
    ''' </summary>
    Public Sub New()
        TableName = _TablesName
        Columns.Add(_ID_TbHMoafiatAzKosor)
        Columns.Add(_ID_TBPrs)
        Columns.Add(_ID_Log_TbHMoafiatAzKosor)
        Columns.Add(_Sn_TbHMoafiatAzKosor)
        Columns.Add(_Dt_TbHMoafiatAzKosor)
        Columns.Add(_DtSodor_TbHMoafiatAzKosor)
        Columns.Add(_Status_TbHMoafiatAzKosor)
        ' The column is Integer while infoTable holds Serial as a Long, so a value copied from the
        ' field into a row has to fit the Integer range.
        Columns.Add(_Serial_TbHMoafiatAzKosor, GetType(Integer))
        Columns(_Serial_TbHMoafiatAzKosor).DefaultValue = 0
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbHMoafiatAzKosor_Transfer)
        Columns.Add(_DtEjra_TbHMoafiatAzKosor)
        Columns.Add(_ID_Mantaghe_TbHMoafiatAzKosor)
    End Sub

    ''' <summary>
    ''' Returns just the column list for a SELECT over the aliases Tb116 and Tb22, with no SELECT,
    ''' FROM or join text, and no trailing comma after the last entry.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _St As String = String.Empty

        _St += "Tb116.ID_TbHMoafiatAzKosor,"
        _St += "Tb116.ID_TBPrs,"
        _St += "Tb116.Status_TbHMoafiatAzKosor,"
        _St += "Tb116.ID_Log_TbHMoafiatAzKosor,"
        _St += "Tb116.Sn_TbHMoafiatAzKosor,"
        _St += "Tb116.Dt_TbHMoafiatAzKosor,"
        _St += "Tb116.DtSodor_TbHMoafiatAzKosor,"
        _St += "Tb116.ID_TbUser,"
        _St += "Tb116.ID_TbHMoafiatAzKosor_Transfer,"
        _St += "Tb116.Serial_TbHMoafiatAzKosor,"
        _St += "Tb116.DtEjra_TbHMoafiatAzKosor,"
        _St += "Tb116.ID_Mantaghe_TbHMoafiatAzKosor,"
        _St += "Tb22.Name,"
        _St += "Tb22.Family,"
        _St += "Tb22.NFather,"
        _St += "Tb22.Code,"
        _St += "Tb22.CMeli,"
        _St += "Tb22.ShMostakhdem,"
        _St += "Tb22.ShSh,"
        _St += "Tb22.MSodor,"
        _St += "Tb22.DtBorn,"
        _St += "Tb22.Mborn,"
        _St += "Tb22.TypeEstekhdam,"
        _St += "Tb22.Status_Taahol,"
        _St += "Tb22.Jensiat,"
        _St += "Tb22.ID_Mantaghe"
        Return _St
    End Function
    ''' <summary>
    ''' Three-state value used by infoTable._Selection; it is separate from
    ''' ClsGlobal._Selection_Log, which the holder in ClsTbHHazineSafarTransferView uses.
    ''' </summary>
    Public Enum Selection
        None
        Logged
        NotLogged
    End Enum

    ''' <summary>
    ''' Holds one record: the Tb116 values, five update flags that start at _No, and person fields
    ''' copied from Tb22, with every value starting empty or zero.
    ''' </summary>
    Public Class infoTable
        Public _ID_TbHMoafiatAzKosor As Long = 0
        Public _ID_TBPrs As Long = 0
        Public _ID_Log_TbHMoafiatAzKosor As Long = 0
        Public _ID_Mantaghe_TbHMoafiatAzKosor As Long = 0
        Public _Sn_TbHMoafiatAzKosor As String = String.Empty
        Public _Dt_TbHMoafiatAzKosor As String = String.Empty
        Public _DtSodor_TbHMoafiatAzKosor As String = String.Empty
        Public _Status_TbHMoafiatAzKosor As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _Serial_TbHMoafiatAzKosor As Long = 0
        ''' <summary>
        ''' The field is spelled _ID_TBUser, while the table column and its constant use ID_TbUser.
        ''' </summary>
        Public _ID_TBUser As Long = 0
        Public _ID_TbHMoafiatAzKosor_Transfer As Long = 0
        Public _DtEjra_TbHMoafiatAzKosor As String = String.Empty

        Public _Update_DtSodor_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sn_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Dt_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbHMoafiatAzKosor As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Code As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _Status_Taahol As Integer = 0
        ''' <summary>
        ''' Has no initializer, but as an Integer field it still starts at 0, like _Status_Taahol.
        ''' </summary>
        Public _TypeEstekhdam As Integer
        Public _Selection As ClsTbHMoafiatAzKosorView.Selection = ClsTbHMoafiatAzKosorView.Selection.None
    End Class
End Class
