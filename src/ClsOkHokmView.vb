''' <summary>
''' Builds a DataTable named "TbPrs" with thirteen String-typed columns, and supplies a shared
''' select-column list that reads person fields from Tb22 and the remaining fields from Tb34. The
''' caller must wrap that list in a query that joins both sources under those names. A nested
''' infoTable holds one record's values apart from the table.
''' </summary>
Public Class ClsOkHokmView
    Inherits DataTable

#Region "Members Table"
    Public Const _TablesName As String = "TbPrs"

    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _TypeHokm As String = "TypeHokm"
    Public Const _State As String = "State"

    Public Const _ID_Edit As String = "ID_Edit"
    Public Const _Id_TbHokms As String = "Id_TbHokms"
    Public Const _Id_TbPrs As String = "Id_TbPrs"
    Public Const _Sharh As String = "Sharh"
    Public Const _Serial As String = "Serial"
    Public Const _GorohErfaghi As String = "GorohErfaghi"
    Public Const _GorohTashvighi As String = "GorohTashvighi"
#End Region

#Region "Construction"
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns are added without a type, so each one stores strings, and ordinals follow this call
    ''' order rather than the constant declarations.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_Id_TbHokms)
        Columns.Add(_ID_Edit)
        Columns.Add(_Serial)
        Columns.Add(_Id_TbPrs)
        Columns.Add(_Code)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_TypeHokm)
        Columns.Add(_DtEjra)
        Columns.Add(_State)
        Columns.Add(_GorohErfaghi)
        Columns.Add(_GorohTashvighi)
        Columns.Add(_Sharh)
    End Sub
#End Region

#Region "Select Table"
    ''' <summary>
    ''' Returns only the column expressions, the last one without a trailing comma, for the caller
    ''' to place after SELECT.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Str As String = String.Empty
        _Str &= "Tb22.Code,"
        _Str &= "Tb22.Name,"
        _Str &= "Tb22.Family,"
        _Str &= "Tb34.DtEjra,"
        _Str &= "Tb34.TypeHokm,"
        _Str &= "Tb34.GorohTashvighi,"
        _Str &= "Tb34.GorohErfaghi,"
        _Str &= "Tb34.State,"
        _Str &= "Tb34.ID_Edit,"
        _Str &= "Tb34.Id_TbHokms,"
        _Str &= "Tb34.Sharh,"
        _Str &= "Tb34.Serial,"
        _Str &= "Tb34.Id_TbPrs,"
        _Str &= "Tb34.Goroh_Past"
        Return _Str
    End Function
#End Region

#Region "Info Table"
    Public Class infoTable
        Public _Code As String = String.Empty
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _DtEjra As String = String.Empty
        ''' <summary>
        ''' Assigning 0 to a String field is converted implicitly, so this field and _State start as
        ''' the text "0".
        ''' </summary>
        Public _TypeHokm As String = 0
        Public _State As String = 0
        Public _ID_Edit As Int64 = 0
        Public _Id_TbHokms As Int64 = 0
        Public _Id_TbPrs As Int64 = 0
        Public _Sharh As String = String.Empty
        Public _Serial As Int64 = 0
        Public _GorohErfaghi As Int64 = 0
        Public _GorohTashvighi As Int64 = 0
    End Class
#End Region

End Class
