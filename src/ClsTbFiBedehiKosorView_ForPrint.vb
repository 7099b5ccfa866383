' Defines an in-memory table named Tb58 for printing amount rows, and the SQL column lists that
' fill it. _GetSqlCommand returns one of three lists chosen by its mode argument. The header list
' reads already-named columns from Tb58 and Tb31 and computes the total Majmo and the day count
' Per. The caption list aliases Tb58's coded columns, and the third list runs each coded column
' through the decryption helper. infoTable holds one row's values with change flags for some of
' them.
Imports misarel.ClsGlobal

Public Class ClsTbFiBedehiKosorView_ForPrint
    Inherits DataTable

    Public Sub New()
        MyBase.New()
        TableName = _TablesName
        ' Columns added without a type are String columns. The amounts are Long, Nerkh is Double,
        ' and the _H and Sumi columns are text.
        Columns.Add(_ID_TbHBedehiKosor)
        Columns.Add(_ID_TbFiBedehiKosor)
        Columns.Add(_Sahm_Mostakhdem, GetType(Long))
        Columns.Add(_FiGhest, GetType(Long))
        Columns.Add(_TedadGhest, GetType(Long))
        Columns.Add(_Priority, GetType(Long))
        Columns.Add(_Nerkh, GetType(Double))
        Columns.Add(_Sahm_Mostakhdem_H, GetType(String))
        Columns.Add(_Mabna, GetType(Long))
        Columns.Add(_Sharh_TbFiBedehiKosor)
        Columns.Add(_Majmo, GetType(Long))
        Columns.Add(_Majmo_H, GetType(String))
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbFiBedehiKosor_Transfer)
        Columns.Add(_ID_TbHokms)
        Columns.Add(_Sahm_Karfarma, GetType(Long))
        Columns.Add(_Sahm_Karfarma_H, GetType(String))
        Columns.Add(_Sumi, GetType(String))
        Columns.Add(_Sumi_H, GetType(String))
        Columns.Add(_ID_TbDBedehiKosor)
        ' Per has no constant, so its name must stay equal to the alias the header list gives the
        ' computed day count.
        Columns.Add("Per", GetType(Long))
    End Sub

    Public Const _TablesName As String = "Tb58"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TbFiBedehiKosor As String = "ID_TbFiBedehiKosor"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _Priority As String = "Priority"
    Public Const _Nerkh As String = "Nerkh"
    Public Const _Sahm_Mostakhdem_H As String = "Sahm_Mostakhdem_H"
    Public Const _Mabna As String = "Mabna"
    Public Const _Sharh_TbFiBedehiKosor As String = "Sharh_TbFiBedehiKosor"
    Public Const _Majmo As String = "Majmo"
    Public Const _Majmo_H As String = "Majmo_H"
    Public Const _Sumi As String = "Sumi"
    Public Const _Sumi_H As String = "Sumi_H"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbFiBedehiKosor_Transfer As String = "ID_TbFiBedehiKosor_Transfer"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _Sahm_Karfarma As String = "Sahm_Karfarma"
    Public Const _Sahm_Karfarma_H As String = "Sahm_Karfarma_H"
    Public Const _ID_TbDBedehiKosor As String = "ID_TbDBedehiKosor"
    Public Const _Type As String = "Type"


    ''' <summary>
    ''' Returns only the column part of a SELECT. A mode value other than the three cases handled
    ''' returns an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String

        Dim sb As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            Case _Type_Value_Return._Select_Header

                ' The header list names columns such as Tb58.Sahm_Mostakhdem and Tb31.DtStart
                ' rather than ColNNN, so the sources the query aliases as Tb58 and Tb31 must
                ' already expose those names.
                sb &= "Tb58.ID_TbHBedehiKosor,"
                sb &= "Tb58.ID_TbFiBedehiKosor,"
                ' coalesce turns NULL into 0 for the amounts and counts, so the Long columns of
                ' this table receive numbers. Nerkh, the text columns and the IDs pass through
                ' unchanged and may be NULL.
                sb &= "coalesce(Tb58.Sahm_Mostakhdem,0) as Sahm_Mostakhdem,"
                sb &= "coalesce(Tb58.FiGhest,0) as FiGhest,"
                sb &= "coalesce(Tb58.TedadGhest,0) as TedadGhest,"
                sb &= "coalesce(Tb58.Priority,0) as Priority,"
                sb &= "Tb58.Nerkh,"
                sb &= "Tb58.Sahm_Mostakhdem_H,"
                sb &= "Tb58.Sharh_TbFiBedehiKosor,"
                sb &= "Tb58.ID_TbUser,"
                sb &= "Tb58.ID_TbFiBedehiKosor_Transfer,"
                sb &= "coalesce(Tb58.Mabna,0) as Mabna,"
                sb &= "coalesce(Tb58.Sahm_Karfarma,0) as Sahm_Karfarma,"
                sb &= "Tb58.ID_TbDBedehiKosor,"
                ' Majmo is the sum of the two shares with NULL read as 0; without coalesce, one
                ' NULL share would make the whole sum NULL. For example, 1200 and NULL give 1200.
                sb &= " coalesce(Tb58.Sahm_Mostakhdem,0)"
                sb &= " + coalesce(Tb58.Sahm_Karfarma,0) as Majmo"

                ' The Majmo item has no trailing comma, so each Tb31 item from here on starts with
                ' one.
                sb &= ",Tb31.ID_TbHokms"
                sb &= ",Tb31.DtStart"
                sb &= ",Tb31.DtEnd"
                sb &= ",coalesce(Tb31.sal_TbDBedehiKosor,0) as sal_TbDBedehiKosor"
                sb &= ",coalesce(Tb31.mah_TbDBedehiKosor,0) as mah_TbDBedehiKosor"
                sb &= ",coalesce(Tb31.roz_TbDBedehiKosor,0) as roz_TbDBedehiKosor"
                sb &= ",coalesce(Tb31.Type,0) as Type"

                ' Per is a day count using a 360-day year and a 30-day month. The split strings
                ' join into coalesce(sal,0)*360+coalesce(mah,0)*30+coalesce(roz,0), so 1 year, 2
                ' months and 5 days give 360 + 60 + 5 = 425.
                sb &= ",coalesce(Tb31.sal_TbDBedehiKosor"
                sb &= ",0)*360+coalesce(Tb31.mah_TbDBedehiKosor"
                sb &= ",0)*30+coalesce(Tb31.roz_TbDBedehiKosor"
                sb &= ",0) as Per "
            ' The caption list maps each coded column of Tb58 to the name the table and the header
            ' list use, with Priority and ID_TbDBedehiKosor taken from Col2290 and Col2288. The
            ' last item has no trailing comma.
            Case _Type_Value_Return._Select_Source_By_Caption
                sb &= "Tb58.Col618 as ID_TbHBedehiKosor,"
                sb &= "Tb58.Col619 as ID_TbFiBedehiKosor,"
                sb &= "Tb58.Col620 as Sahm_Mostakhdem,"
                sb &= "Tb58.Col621 as FiGhest,"
                sb &= "Tb58.Col622 as TedadGhest,"
                sb &= "Tb58.Col2290 as Priority,"
                sb &= "Tb58.Col623 as Nerkh,"
                sb &= "Tb58.Col624 as Sahm_Mostakhdem_H,"
                sb &= "Tb58.Col626 as Sharh_TbFiBedehiKosor,"
                sb &= "Tb58.Col841 as ID_TbUser,"
                sb &= "Tb58.Col853 as ID_TbFiBedehiKosor_Transfer,"
                sb &= "Tb58.Col625 as Mabna,"

                sb &= "Tb58.Col1078 as Sahm_Karfarma,"
                sb &= "Tb58.Col2288 as ID_TbDBedehiKosor"

            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                sb &= _GetString_DecryptByPassPhrase("Tb58.Col618", _ID_TbHBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                ' ID_TbFiBedehiKosor is aliased directly, as in the caption list. Every other
                ' column in this mode goes to the decryption helper with its constant as alias,
                ' and the final item ends without a comma.
                sb &= "Tb58.Col619 as ID_TbFiBedehiKosor,"
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col620", _Sahm_Mostakhdem, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col621", _FiGhest, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col622", _TedadGhest, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col2290", _Priority, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col623", _Nerkh, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col624", _Sahm_Mostakhdem_H, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col626", _Sharh_TbFiBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col841", _ID_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col853", _ID_TbFiBedehiKosor_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col625", _Mabna, _TypeItem._Select_Hedear, False, "", False) & ","

                sb &= _GetString_DecryptByPassPhrase("Tb58.Col1078", _Sahm_Karfarma, _TypeItem._Select_Hedear, False, "", False) & ","
                sb &= _GetString_DecryptByPassPhrase("Tb58.Col2288", _ID_TbDBedehiKosor, _TypeItem._Select_Hedear, False, "", False)

        End Select

        Return sb
    End Function

    Public Class infoTable
        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TbFiBedehiKosor As Long = 0
        Public _Sahm_Mostakhdem As Long = 0
        Public _Sahm_Karfarma As Long = 0
        Public _FiGhest As Long = 0
        Public _Priority As Long = 0
        Public _TedadGhest As Long = 0
        ''' <summary>
        ''' Nerkh is a Double here, matching the Double column in the table, while the other amounts
        ''' are Long.
        ''' </summary>
        Public _Nerkh As Double = 0
        Public _Mabna As Long = 0
        Public _Sharh_TbFiBedehiKosor As String = String.Empty
        Public _Sahm_Mostakhdem_H As String = String.Empty
        Public _ID_TbDBedehiKosor As Integer = 0
        Public _ID_TbUser As Long = 0
        Public _ID_TbFiBedehiKosor_Transfer As Long = 0
        Public _ID_TbHokms As Long = 0

        ''' <summary>
        ''' The print selection starts at _None and every change flag at _Updated._No.
        ''' </summary>
        Public _Selected_BedehiKosor_For_Print As _Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._None
        Public _Update_Sahm_Karfarma As _Updated = _Updated._No
        Public _Update_Sharh_TbFiBedehiKosor As _Updated = _Updated._No
        Public _Update_Sahm_Mostakhdem_H As _Updated = _Updated._No
        Public _Update_ID_TbDBedehiKosor As _Updated = _Updated._No
        Public _Update_FiGhest As _Updated = _Updated._No
        Public _Update_Sahm_Mostakhdem As _Updated = _Updated._No

    End Class

End Class
