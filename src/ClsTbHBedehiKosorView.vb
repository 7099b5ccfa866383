''' <summary>
''' A DataTable whose columns take a row of TbHBedehiKosor fields together with fields read from the
''' Tb22 and Tb34 aliases. The constructor names the table and adds the columns. _GetSqlCommand
''' returns the select list whose item names match those columns, so values read under a name land
''' in the column with that name. The string constants link the two sides: a column name and its
''' select item must spell the same text. infoTable is a field holder for one such row, and the
''' nested Selection enum types its _Selection field.
''' </summary>
Public Class ClsTbHBedehiKosorView
    Inherits DataTable
    ''' <summary>
    ''' The constructor assigns this to TableName. ClsTbHBedehiKosor_Print uses the same string, and
    ''' a DataSet needs unique table names, so an instance of each can go into one DataSet only
    ''' after one of them is renamed.
    ''' </summary>
    Public Const _TablesName As String = "TbHBedehiKosorView"

    ''' <summary>
    ''' Each value is the exact column name used both by Columns.Add and by the matching select
    ''' item, so renaming it on one side alone breaks the match by name.
    ''' </summary>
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
    ''' <summary>
    ''' Listed with the Tb22 names, yet _GetSqlCommand reads TypeEstekhdam from Tb34. The alias in
    ''' the select list decides the source, not this grouping.
    ''' </summary>
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"

    'TB 34
    Public Const _DtEjra As String = "DtEjra"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _SnHokm As String = "SnHokm"
    Public Const _Madrak As String = "Madrak"
    Public Const _Reshte_Madrak As String = "Reshte_Madrak"
    Public Const _Goroh As String = "Goroh"
    Public Const _Post As String = "Post"
    Public Const _RASTEH As String = "RASTEH"
    Public Const _Reshteh_Shoghli As String = "Reshteh_Shoghli" 'ok
    ''' <summary>
    ''' The value differs from the constant's name: both the column and the select item are
    ''' RotbeShoghli. Code must reach the column through _Rotbe, not through the string Rotbe.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli" 'ok
    Public Const _Maghta As String = "Maghta"
    Public Const _Paye As String = "Paye"
    ''' <summary>
    ''' The value is the capitalised Taahol, matching Tb34.Taahol in the select list.
    ''' </summary>
    Public Const _taahol As String = "Taahol"
    Public Const _Type As String = "Type"

    ''' <summary>
    ''' Builds the schema. The order of the Add calls fixes each column's ordinal, so code that
    ''' reads by index depends on this order, not on the select list's order: ID_TbHBedehiKosor is
    ''' 0, DtEjra is 29 and TypeEstekhdam is 42. Columns.Add with only a name creates a String
    ''' column, so every value is stored as text unless code converts it.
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
        Columns.Add(_DtEjra)
        Columns.Add(_DtSodor)
        Columns.Add(_SnHokm)
        Columns.Add(_Madrak)
        Columns.Add(_Reshte_Madrak)
        Columns.Add(_Goroh)
        Columns.Add(_Post)
        Columns.Add(_RASTEH)
        Columns.Add(_Reshteh_Shoghli)
        Columns.Add(_Rotbe)
        Columns.Add(_Maghta)
        Columns.Add(_taahol)
        Columns.Add(_Paye)
        ' This is the only Add call that states a type. GetType(String) matches what the
        ' one-argument calls already give, so all 43 columns are String.
        Columns.Add(_TypeEstekhdam, GetType(String))
    End Sub

    ''' <summary>
    ''' Returns only the column list of a select, without SELECT, FROM or joins. The caller's FROM
    ''' clause must define the aliases Tb32, Tb22 and Tb34, or the query fails on the unknown
    ''' prefixes.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim Str As String = String.Empty
        ' Every item but the last ends in a comma. An item appended after Tb34.Paye needs a comma
        ' added to that line first.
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
        Str &= "Tb32.Status,"
        Str &= "Tb32.Serial,"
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
        Str &= "Tb22.ID_Mantaghe,"
        ' From here the items read Tb34. RotbeShoghli comes back under the name held by _Rotbe, so
        ' it lands in that column.
        Str &= "Tb34.DtEjra,"
        Str &= "Tb34.DtSodor,"
        Str &= "Tb34.SnHokm,"
        Str &= "Tb34.Goroh,"
        Str &= "Tb34.RotbeShoghli,"
        Str &= "Tb34.RASTEH,"
        Str &= "Tb34.Reshteh_Shoghli,"
        Str &= "Tb34.Reshte_Madrak,"
        Str &= "Tb34.TypeEstekhdam,"
        Str &= "Tb34.Madrak,"

        Str &= "Tb34.Post,"
        Str &= "Tb34.Maghta,"
        Str &= "Tb34.Taahol,"
        ' The last item has no trailing comma, so the caller's FROM clause can follow after a
        ' space.
        Str &= "Tb34.Paye"
        Return Str
    End Function
    ''' <summary>
    ''' A plain holder for one row's values, with public fields and no behaviour. Numbers start at
    ''' 0, strings at String.Empty, and enums at their None, _None or _No member, so an unset field
    ''' looks the same as a real zero or empty value.
    ''' </summary>
    Public Class infoTable
        ''' <summary>
        ''' Identifier fields are Long, except _ID_TbHokms and _ID_Mantaghe, which are Integer.
        ''' </summary>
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
        Public _FiGhest As Long = 0
        ''' <summary>
        ''' Typed as ClsGlobal._StateHokm, while the Status column holds text, so a value moving
        ''' between them needs a conversion.
        ''' </summary>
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
        ''' <summary>
        ''' Has no initializer, so it starts at Integer's default of 0 like the other numbers; the
        ''' matching column is String.
        ''' </summary>
        Public _TypeEstekhdam As Integer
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
        ''' Fully qualified, but it names the same type that the bare name Selection would resolve
        ''' to inside this class.
        ''' </summary>
        Public _Selection As ClsTbHBedehiKosorView.Selection = ClsTbHBedehiKosorView.Selection.None
        Public _Selected_Type As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
        Public _Update_Type_Bedhi As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
    ''' <summary>
    ''' The type of infoTable._Selection. None is 0, which is also that field's starting value.
    ''' </summary>
    Public Enum Selection
        None = 0
        Logged = 1
        NotLogged = 2
    End Enum
End Class
