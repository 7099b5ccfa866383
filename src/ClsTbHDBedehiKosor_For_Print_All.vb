''' <summary>
''' A DataTable that joins TbHBedehiKosor fields with Tb22 fields and a Type_For_Print value read
''' from the Tb31 alias. Unlike the other two tables, it has no Tb34 columns. The constructor adds
''' the columns and _GetSqlCommand returns the select list whose item names match them. infoTable
''' holds one row's values, and the nested Selection enum types its _Selection field.
''' </summary>
Public Class ClsTbHDBedehiKosor_For_Print_All
    Inherits DataTable
    'TB1
    Public Const _TablesName As String = "TbHDBedehiKosor_For_Print_All"

    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    Public Const _ID_TbHokms As String = "ID_TbHokms" 'ok
    Public Const _Mabna As String = "Mabna"
    Public Const _ID_Log_TbHBedehiKosor As String = "ID_Log_TbHBedehiKosor"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem" 'ok
    Public Const _sal As String = "sal"
    Public Const _mah As String = "mah"
    Public Const _roz As String = "roz" 'ok
    Public Const _Type_Bedhi As String = "Type_Bedhi"
    Public Const _ID_Mantaghe_TbHBedhiKosor As String = "ID_Mantaghe_TbHBedhiKosor" 'ok
    Public Const _Sn_HBedehiKosor As String = "Sn_HBedehiKosor" 'ok
    Public Const _Dt_HBedehiKosor As String = "Dt_HBedehiKosor"
    Public Const _DtSodor_HBedehiKosor As String = "DtSodor_HBedehiKosor" 'ok
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _Status As String = "Status"
    Public Const _Serial As String = "Serial"
    Public Const _DtEjra_TbHBedehiKosor As String = "DtEjra_TbHBedehiKosor" 'ok

    'TB 22
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Code As String = "Code"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _ShSh As String = "ShSh"
    Public Const _MSodor As String = "MSodor"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _Mborn As String = "Mborn"
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _dtEstekhdam As String = "dtEstekhdam"

    Public Const _For_TypeBedehi As String = "For_TypeBedehi"
    Public Const _Type As String = "Type"
    ''' <summary>
    ''' Type_For_Print is the one column read from Tb31.
    ''' </summary>
    Public Const _Type_For_Print As String = "Type_For_Print"

    ''' <summary>
    ''' Adds 32 columns. The first 30 follow ClsTbHBedehiKosor_Print's order through dtEstekhdam,
    ''' then TypeEstekhdam takes ordinal 30 and Type_For_Print takes 31. All of them are String.
    ''' </summary>
    Public Sub New()
        TableName = _TablesName
        Columns.Add(_ID_TbHBedehiKosor)
        Columns.Add(_ID_TBPrs)
        Columns.Add(_DtSodor_HBedehiKosor)
        Columns.Add(_DtEjra_TbHBedehiKosor)
        Columns.Add(_ID_TbHokms)
        Columns.Add(_Mabna)
        Columns.Add(_ID_Log_TbHBedehiKosor)
        Columns.Add(_Sahm_Mostakhdem)
        Columns.Add(_sal)
        Columns.Add(_mah)
        Columns.Add(_roz)
        Columns.Add(_Type_Bedhi)
        Columns.Add(_Sn_HBedehiKosor)
        Columns.Add(_Dt_HBedehiKosor)
        Columns.Add(_TedadGhest)
        Columns.Add(_FiGhest)
        Columns.Add(_Status)
        Columns.Add(_Serial)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_Code)
        Columns.Add(_NFather)
        Columns.Add(_CMeli)
        Columns.Add(_ShMostakhdem)
        Columns.Add(_ShSh)
        Columns.Add(_MSodor)
        Columns.Add(_DtBorn)
        Columns.Add(_Mborn)
        Columns.Add(_ID_Mantaghe)
        Columns.Add(_dtEstekhdam)
        ' This and Type_For_Print state String explicitly; the other columns get String by
        ' default.
        Columns.Add(_TypeEstekhdam, GetType(String))
        Columns.Add(_Type_For_Print, GetType(String))
    End Sub

    ''' <summary>
    ''' Returns only the column list. The caller's FROM clause must define the aliases Tb32, Tb22
    ''' and Tb31. Every item but the last ends in a comma, so a new final item needs a comma added
    ''' to the current last one.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim Str As String = String.Empty
        Str &= "Tb32.ID_TbHBedehiKosor,"
        Str &= "Tb32.ID_TBPrs,"
        Str &= "Tb32.Sn_HBedehiKosor,"
        Str &= "Tb32.DtSodor_HBedehiKosor,"
        Str &= "Tb32.DtEjra_TbHBedehiKosor,"
        Str &= "Tb32.Dt_HBedehiKosor,"
        Str &= "Tb32.ID_TbHokms,"
        Str &= "Tb32.Mabna,"
        Str &= "Tb32.ID_Log_TbHBedehiKosor,"
        Str &= "Tb32.Sahm_Mostakhdem,"
        Str &= "Tb32.sal,"
        Str &= "Tb32.mah,"
        Str &= "Tb32.roz,"
        Str &= "Tb32.Type_Bedhi,"
        Str &= "Tb32.ID_Mantaghe_TbHBedhiKosor,"
        ' Of the three select lists, only this one reads TedadGhest and FiGhest into the columns
        ' of those names.
        Str &= "Tb32.TedadGhest,"
        Str &= "Tb32.FiGhest,"
        Str &= "Tb32.Status,"
        Str &= "Tb32.Serial,"
        ' The only item taken from Tb31. Its name matches the Type_For_Print column, so no alias
        ' is needed.
        Str &= "Tb31.Type_For_Print,"
        Str &= "Tb22.Name,"
        Str &= "Tb22.Family,"
        Str &= "Tb22.NFather,"
        Str &= "Tb22.Code,"
        Str &= "Tb22.CMeli,"
        Str &= "Tb22.ShMostakhdem,"
        Str &= "Tb22.ShSh,"
        Str &= "Tb22.MSodor,"
        Str &= "Tb22.DtBorn,"
        Str &= "Tb22.Mborn,"
        Str &= "Tb22.dtEstekhdam,"
        ' The last item, with no trailing comma, so the FROM clause can follow directly.
        Str &= "Tb22.ID_Mantaghe"
        Return Str
    End Function
    ''' <summary>
    ''' Has the same fields and defaults as ClsTbHBedehiKosor_Print.infoTable. _TypeEstekhdam has no
    ''' initializer and so starts at Integer's 0.
    ''' </summary>
    Public Class infoTable
        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TBPrs As Long = 0
        Public _ID_TbHokms As Integer = 0
        Public _Mabna As Long = 0
        Public _ID_Log_TbHBedehiKosor As Long = 0
        Public _Sahm_Mostakhdem As Long = 0
        Public _sal As Integer = 0
        Public _mah As Integer = 0
        Public _roz As Integer = 0
        Public _Type_Bedhi As Integer = 0
        Public _ID_Mantaghe As Integer = 0
        Public _Sn_HBedehiKosor As String = String.Empty
        Public _Dt_HBedehiKosor As String = String.Empty
        Public _DtSodor_HBedehiKosor As String = String.Empty
        Public _TedadGhest As Integer = 0
        ''' <summary>
        ''' Long here, with _TedadGhest an Integer, while both of their columns hold text, so values
        ''' need converting on the way in or out.
        ''' </summary>
        Public _FiGhest As Long = 0
        Public _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _DtEjra_TbHBedehiKosor As String = String.Empty

        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Code As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _TypeEstekhdam As Integer
        Public _dtEstekhdam As String = String.Empty

        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _SnHokm As String = String.Empty
        Public _Madrak As Integer = 0
        Public _Reshte_Madrak As String = String.Empty
        Public _Goroh As Integer = 0
        Public _Post As Integer = 0
        Public _RASTEH As Integer = 0
        Public _Reshteh_Shoghli As Integer = 0
        Public _Rotbe As Integer = 0
        Public _paye As Integer = 0
        Public _Taahol As Integer = 0

        ''' <summary>
        ''' Resolves to this class's own Selection enum, which is separate from the same-named enums
        ''' in the other two classes.
        ''' </summary>
        Public _Selection As Selection = Selection.None
        Public _Selected_Type As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
        Public _Update_Type_Bedhi As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
    ''' <summary>
    ''' None, which is 0, is the value infoTable gives _Selection at the start.
    ''' </summary>
    Public Enum Selection
        None = 0
        Logged = 1
        NotLogged = 2
    End Enum
End Class
