' Describes two database tables, Tb71 and Tb58, as in-memory DataTable shapes. Each class also has
' helpers that convert readable field names to coded physical column names (ColNNN), and for Tb58
' back again, and that build the column lists of SQL statements. Each class pairs a set of logical
' name constants with a set of physical column constants. Its constructor creates DataTable
' columns under the logical names, _ColumnName converts between the two sets, and _GetSqlCommand
' builds comma separated lists that can alias physical columns to logical names so query results
' match the table. Nested infoTable classes hold one record's values together with per-field
' update flags, all starting at zero, empty or _No.
Option Explicit On
Imports Janus.Windows.GridEX.GridEX
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

#Region "Create _TbEbhagh"
''' <summary>
''' DataTable whose TableName is the physical table code Tb71 and whose columns use the logical
''' names below; a query built with _GetSqlCommand returns columns under those same names, so its
''' results match this table by name.
''' </summary>
Public Class ClsTbEblaghData
    Inherits DataTable
#Region "Field & Col Table "
    '============
    Public Const _TablesName As String = "Tb71"
    '-----------------
    '---- Table Field'--
    Public Const _ID_TbEblagh As String = "ID_TbEblagh"
    ''' <summary>
    ''' Logical field names, used as DataTable column names by the constructor and as keys of
    ''' _ColumnName. _GetSqlCommand writes the same names out as literal aliases instead of using
    ''' these constants, so renaming one means editing that alias string too.
    ''' </summary>
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _Sn_TbEblagh As String = "Sn_TbEblagh"
    Public Const _Dt_Register_TbEblagh As String = "Dt_Register_TbEblagh"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Hour As String = "Hour"
    Public Const _HourHesab As String = "HourHesab"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbPost As String = "ID_TbPost"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _Dt_TbEblagh As String = "Dt_TbEblagh"
    Public Const _Unit_TbEblagh As String = "Unit_TbEblagh"
    Public Const _Dt_Request_TbEblagh As String = "Dt_Request_TbEblagh"
    Public Const _Status_TbEblagh As String = "Status_TbEblagh"
    '----------------

    '---- Columns Field ---- 
    Public Const _Col_ID_TbEblagh As String = "Col856"
    ''' <summary>
    ''' Physical column codes in Tb71, one per logical field; _ColumnName returns these, and the
    ''' same codes appear as literals in _GetSqlCommand, so a renumbered column must be updated in
    ''' both places.
    ''' </summary>
    Public Const _Col_ID_TbHBedehiKosor As String = "Col857"
    Public Const _Col_Sn_TbEblagh As String = "Col858"
    Public Const _Col_Dt_Register_TbEblagh As String = "Col859"
    Public Const _Col_DtStart As String = "Col860"
    Public Const _Col_DtEnd As String = "Col861"
    Public Const _Col_Hour As String = "Col862"
    Public Const _Col_HourHesab As String = "Col863"
    Public Const _Col_ID_TbUser As String = "Col864"
    Public Const _Col_ID_TbPost As String = "Col865"
    Public Const _Col_ID_TbPrs As String = "Col866"
    Public Const _Col_Dt_TbEblagh As String = "Col867"
    Public Const _Col_Unit_TbEblagh As String = "Col868"
    ''' <summary>
    ''' Status is Col869 and the request date Col870, numbered in the reverse of the order in which
    ''' their logical constants are declared; mapping goes by name, so the numbering order has no
    ''' effect here.
    ''' </summary>
    Public Const _Col_Status_TbEblagh As String = "Col869"
    Public Const _Col_Dt_Request_TbEblagh As String = "Col870"
#End Region

#Region "Type Value "
    ''' <summary>
    ''' Selection kind stored on an infoTable record; infoTable starts it at _None.
    ''' </summary>
    Public Enum _Selected
        _None
        _Prs
        _Bedhi
        _Unit
    End Enum


    ''' <summary>
    ''' Carrier for one Tb71 record. Value fields mirror the table columns, and each _Update_ field
    ''' is a ClsGlobal._Updated flag paired with one value field; only seven value fields have such
    ''' a flag. Fields are public and unchecked.
    ''' </summary>
    Public Class infoTable
        '    '---- Variable ----
        Public _ID_TbEblagh As Long
        Public _ID_TbHBedehiKosor As Long
        Public _Sn_TbEblagh As String
        Public _Dt_Register_TbEblagh As String
        Public _DtStart As String
        Public _DtEnd As String
        ''' <summary>
        ''' _hour and _HourHesab are Integer while the matching DataTable columns hold strings, so
        ''' any copy between a record and a row needs a conversion.
        ''' </summary>
        Public _hour As Integer
        Public _HourHesab As Integer
        Public _ID_TBUser As Long
        Public _ID_TBPost As Long
        Public _ID_TbPrs As Long
        Public _Dt_TbEblagh As String
        Public _Unit_TbEblagh As String
        ''' <summary>
        ''' Status is typed by ClsGlobal._StateHokm here, but the DataTable column for it holds
        ''' text.
        ''' </summary>
        Public _Status_TbEblagh As ClsGlobal._StateHokm
        Public _Dt_Request_TbEblagh As String
        Public _Selected As _Selected
        '    '--- Variable Update ----

        Public _Update_Sn_TbEblagh As ClsGlobal._Updated
        Public _Update_Dt_Register_TbEblagh As ClsGlobal._Updated
        Public _Update_hour As ClsGlobal._Updated
        Public _Update_HourHesab As ClsGlobal._Updated
        Public _Update_ID_TBUser As ClsGlobal._Updated
        Public _Update_Dt_TbEblagh As ClsGlobal._Updated
        Public _Update_Unit_TbEblagh As ClsGlobal._Updated


        ''' <summary>
        ''' Sets every value to zero, an empty string or the _None member of its enum, and every
        ''' update flag to _No.
        ''' </summary>
        Public Sub New()
            '---- Variable ----

            _ID_TbEblagh = 0
            _ID_TbHBedehiKosor = 0
            _Sn_TbEblagh = String.Empty
            _Dt_Register_TbEblagh = String.Empty
            _DtStart = String.Empty
            _DtEnd = String.Empty
            _hour = 0
            _HourHesab = 0
            _ID_TBUser = 0
            _ID_TBPost = 0
            _ID_TbPrs = 0
            _Sn_TbEblagh = String.Empty
            _Dt_TbEblagh = String.Empty
            _Unit_TbEblagh = String.Empty
            _Status_TbEblagh = ClsGlobal._StateHokm._None
            _Dt_Request_TbEblagh = String.Empty
            _Selected = ClsTbEblaghData._Selected._None
            '--- Variable Update ----
            _Update_Sn_TbEblagh = ClsGlobal._Updated._No
            _Update_Dt_Register_TbEblagh = ClsGlobal._Updated._No
            _Update_hour = ClsGlobal._Updated._No
            _Update_HourHesab = ClsGlobal._Updated._No
            _Update_ID_TBUser = ClsGlobal._Updated._No
            _Update_Dt_TbEblagh = ClsGlobal._Updated._No
            _Update_Unit_TbEblagh = ClsGlobal._Updated._No

        End Sub
    End Class
#End Region
    ''' <summary>
    ''' Names the table Tb71 and adds fifteen columns under logical names. Columns.Add with only a
    ''' name gives each column the String type, so numeric and date values are stored as text unless
    ''' converted. This order is the positional order of a new row's ItemArray.
    ''' </summary>
    Public Sub New()
        TableName = _TablesName
        Columns.Add(_ID_TbEblagh)
        Columns.Add(_ID_TbHBedehiKosor)
        Columns.Add(_Sn_TbEblagh)
        Columns.Add(_Dt_Register_TbEblagh)
        Columns.Add(_DtStart)
        Columns.Add(_DtEnd)
        Columns.Add(_Hour)
        Columns.Add(_HourHesab)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbPost)
        Columns.Add(_ID_TbPrs)
        Columns.Add(_Dt_TbEblagh)
        Columns.Add(_Unit_TbEblagh)
        Columns.Add(_Status_TbEblagh)
        Columns.Add(_Dt_Request_TbEblagh)

    End Sub
    ''' <summary>
    ''' Converts a logical field name to its physical column code; for example "DtStart" gives
    ''' "Col860". Matching is exact and case-sensitive under the default binary string comparison.
    ''' Any other input, including a physical code or Nothing, reaches the final Return Nothing, so
    ''' callers building SQL from the result must check for Nothing.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _Dt_Register_TbEblagh
                Return _Col_Dt_Register_TbEblagh
            Case _DtEnd
                Return _Col_DtEnd
            Case _DtStart
                Return _Col_DtStart
            Case _Hour
                Return _Col_Hour
            Case _HourHesab
                Return _Col_HourHesab
            Case _Sn_TbEblagh
                Return _Col_Sn_TbEblagh
            Case _ID_TbHBedehiKosor
                Return _Col_ID_TbHBedehiKosor
            Case _ID_TbEblagh
                Return _Col_ID_TbEblagh
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbPost
                Return _Col_ID_TbPost
            Case _ID_TbPrs
                Return _Col_ID_TbPrs
            Case _Sn_TbEblagh
                Return _Col_Sn_TbEblagh
            Case _Dt_TbEblagh
                Return _Col_Dt_TbEblagh
            Case _Unit_TbEblagh
                Return _Col_Unit_TbEblagh
            Case _Dt_Request_TbEblagh
                Return _Col_Dt_Request_TbEblagh
            Case _Status_TbEblagh
                Return _Col_Status_TbEblagh
            ' Unmatched names fall through to the Return Nothing below.
            Case Else
                '        '--- Empty ----
        End Select
        '------ Empty -----
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds the SELECT column list for Tb71: each physical column is qualified by the table code
    ''' and aliased to its logical name, so a reader sees the same names the constructor uses. The
    ''' list has no SELECT keyword and no trailing comma, so the caller wraps it, e.g. "SELECT "
    ''' &amp; list &amp; " FROM Tb71", and the FROM clause must expose the table as Tb71 for the
    ''' qualifiers to resolve.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _str As String = String.Empty
        _str = _str + "Tb71.Col856 as ID_TbEblagh,"
        _str = _str + "Tb71.Col857 as ID_TbHBedehiKosor,"
        _str = _str + "Tb71.Col858 as Sn_TbEblagh,"
        _str = _str + "Tb71.Col859 as Dt_Register_TbEblagh,"
        _str = _str + "Tb71.Col860 as DtStart,"
        _str = _str + "Tb71.Col861 as DtEnd,"
        _str = _str + "Tb71.Col862 as Hour,"
        _str = _str + "Tb71.Col863 as HourHesab,"
        _str = _str + "Tb71.Col864 as ID_TbUser,"
        _str = _str + "Tb71.Col865 as ID_TbPost,"
        _str = _str + "Tb71.Col866 as ID_TbPrs,"
        _str = _str + "Tb71.Col867 as Dt_TbEblagh,"
        _str = _str + "Tb71.Col868 as Unit_TbEblagh,"
        ' Dt_Request (Col870) comes before Status (Col869) here, the reverse of the constructor's
        ' order; readers that go by position must follow this order rather than the DataTable's.
        _str = _str + "Tb71.Col870 as Dt_Request_TbEblagh,"
        ' The last item has no comma, so the list ends directly before whatever the caller
        ' appends.
        _str = _str + "Tb71.Col869 as Status_TbEblagh"

        Return _str
    End Function
End Class
#End Region

#Region "Create _TbFiBedehiKosor"
''' <summary>
''' Same pattern for Tb58: a DataTable with logical column names, a two-way name converter and a SQL
''' list builder whose output depends on a ClsGlobal._Type_Value_Return mode. Five constructor
''' columns (Majmo, Majmo_H, Sumi, Sumi_H, Sahm_Karfarma_H) have no physical code here and appear in
''' no generated list.
''' </summary>
Public Class ClsTbFiBedehiKosorData
    Inherits DataTable
#Region "Field & Col Table "
    '============
    Public Const _TablesName As String = "Tb58"
    '-----------------
    '---- Table Field'--
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TbFiBedehiKosor As String = "ID_TbFiBedehiKosor"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _Nerkh As String = "Nerkh"
    Public Const _Sahm_Mostakhdem_H As String = "Sahm_Mostakhdem_H"
    Public Const _Mabna As String = "Mabna"
    Public Const _Sharh_TbFiBedehiKosor As String = "Sharh_TbFiBedehiKosor"
    ''' <summary>
    ''' Majmo, Majmo_H, Sumi and Sumi_H, like Sahm_Karfarma_H below, exist only as DataTable
    ''' columns; _ColumnName returns Nothing for them.
    ''' </summary>
    Public Const _Majmo As String = "Majmo"
    Public Const _Majmo_H As String = "Majmo_H"
    Public Const _Sumi As String = "Sumi"
    Public Const _Sumi_H As String = "Sumi_H"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbFiBedehiKosor_Transfer As String = "ID_TbFiBedehiKosor_Transfer"
    Public Const _Sahm_Karfarma As String = "Sahm_Karfarma"
    Public Const _Sahm_Karfarma_H As String = "Sahm_Karfarma_H"
    Public Const _ID_TbDBedehiKosor As String = "ID_TbDBedehiKosor"
    Public Const _Priority As String = "Priority"
    '----------------

    '---- Columns Field ---- 
    Public Const _Col_ID_TbHBedehiKosor As String = "Col618"
    ''' <summary>
    ''' The physical codes are not consecutive (Col618 to Col626, then Col841, Col853, Col1078,
    ''' Col2288, Col2290), so none can be derived from another and each must stay a literal.
    ''' </summary>
    Public Const _Col_ID_TbFiBedehiKosor As String = "Col619"
    Public Const _Col_Sahm_Mostakhdem As String = "Col620"
    Public Const _Col_FiGhest As String = "Col621"
    Public Const _Col_TedadGhest As String = "Col622"
    Public Const _Col_Nerkh As String = "Col623"
    Public Const _Col_Sahm_Mostakhdem_H As String = "Col624"
    Public Const _Col_Mabna As String = "Col625"
    Public Const _Col_Sharh_TbFiBedehiKosor As String = "Col626"
    Public Const _Col_ID_TbUser As String = "Col841"
    Public Const _Col_ID_TbFiBedehiKosor_Transfer As String = "Col853"
    Public Const _Col_Sahm_Karfarma As String = "Col1078"
    Public Const _Col_ID_TbDBedehiKosor As String = "Col2288"
    Public Const _Col_Priority As String = "Col2290"
#End Region

#Region "Type Value "
    ''' <summary>
    ''' Carrier for one Tb58 record; it has no fields for the five DataTable-only columns. Seven
    ''' fields have a ClsGlobal._Updated flag, each paired with the value field of the same name.
    ''' </summary>
    Public Class infoTable
        '---- Variable ----
        Public _ID_TbHBedehiKosor As Long
        Public _ID_TbFiBedehiKosor As Long
        Public _Sahm_Mostakhdem As Long
        Public _Sahm_Karfarma As Long
        Public _FiGhest As Long
        Public _TedadGhest As Long
        ''' <summary>
        ''' _Nerkh is the only floating-point value; the others are whole numbers or text.
        ''' </summary>
        Public _Nerkh As Double
        Public _Mabna As Long
        Public _Sharh_TbFiBedehiKosor As String
        Public _Sahm_Mostakhdem_H As String
        Public _ID_TbDBedehiKosor As Long
        Public _Priority As Integer
        Public _ID_TbUser As Long
        Public _ID_TbFiBedehiKosor_Transfer As Long
        Public _Update_Sahm_Karfarma As ClsGlobal._Updated
        Public _Update_Sharh_TbFiBedehiKosor As ClsGlobal._Updated
        Public _Update_Sahm_Mostakhdem_H As ClsGlobal._Updated
        Public _Update_ID_TbDBedehiKosor As ClsGlobal._Updated
        Public _Update_FiGhest As ClsGlobal._Updated
        Public _Update_Sahm_Mostakhdem As ClsGlobal._Updated
        Public _Update_Priority As ClsGlobal._Updated
        '--------------
        Public Sub New()

            '---- Variable ----
            _ID_TbHBedehiKosor = 0
            _ID_TbFiBedehiKosor = 0
            _Sahm_Mostakhdem = 0
            _Sahm_Karfarma = 0
            _FiGhest = 0
            _TedadGhest = 0
            _Nerkh = 0
            _Mabna = 0
            _Sharh_TbFiBedehiKosor = String.Empty
            _Sahm_Mostakhdem_H = String.Empty
            _ID_TbUser = 0
            _ID_TbFiBedehiKosor_Transfer = 0
            _ID_TbDBedehiKosor = 0
            _Priority = 0

            '--- Variable Update ----

            _Update_Sahm_Karfarma = ClsGlobal._Updated._No
            _Update_Sharh_TbFiBedehiKosor = ClsGlobal._Updated._No
            _Update_Sahm_Mostakhdem_H = ClsGlobal._Updated._No
            _Update_ID_TbDBedehiKosor = ClsGlobal._Updated._No
            _Update_FiGhest = ClsGlobal._Updated._No
            _Update_Sahm_Mostakhdem = ClsGlobal._Updated._No
            _Update_Priority = ClsGlobal._Updated._No

        End Sub
    End Class
#End Region
    ''' <summary>
    ''' Adds nineteen String-typed columns under logical names. The order here differs from every
    ''' list in _GetSqlCommand, so query results should be matched to these columns by name.
    ''' </summary>
    Public Sub New()
        TableName = _TablesName
        Columns.Add(_ID_TbHBedehiKosor)
        Columns.Add(_ID_TbFiBedehiKosor)
        Columns.Add(_Sahm_Mostakhdem)
        Columns.Add(_FiGhest)
        Columns.Add(_TedadGhest)
        Columns.Add(_Nerkh)
        Columns.Add(_Sahm_Mostakhdem_H)
        Columns.Add(_Mabna)
        Columns.Add(_Sharh_TbFiBedehiKosor)
        Columns.Add(_Majmo)
        Columns.Add(_Majmo_H)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbFiBedehiKosor_Transfer)
        Columns.Add(_Sahm_Karfarma)
        Columns.Add(_Sahm_Karfarma_H)
        Columns.Add(_Sumi)
        Columns.Add(_Sumi_H)
        Columns.Add(_ID_TbDBedehiKosor)
        Columns.Add(_Priority)

    End Sub
    ''' <summary>
    ''' Converts in both directions: a logical name returns its physical code, and a physical code
    ''' returns its logical name. Example: "Nerkh" matches in the first block and gives "Col623";
    ''' "Col623" misses the first block, matches in the second and gives "Nerkh". This works because
    ''' no logical name equals any ColNNN code. Unknown input, including the five unmapped columns,
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str
            Case _ID_TbHBedehiKosor
                Return _Col_ID_TbHBedehiKosor
            Case _ID_TbFiBedehiKosor
                Return _Col_ID_TbFiBedehiKosor
            Case _Sahm_Mostakhdem
                Return _Col_Sahm_Mostakhdem
            Case _FiGhest
                Return _Col_FiGhest
            Case _TedadGhest
                Return _Col_TedadGhest
            Case _Nerkh
                Return _Col_Nerkh
            Case _Sahm_Mostakhdem_H
                Return _Col_Sahm_Mostakhdem_H
            Case _Mabna
                Return _Col_Mabna
            Case _Sharh_TbFiBedehiKosor
                Return _Col_Sharh_TbFiBedehiKosor
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbFiBedehiKosor_Transfer
                Return _Col_ID_TbFiBedehiKosor_Transfer
            Case _Sahm_Karfarma
                Return _Col_Sahm_Karfarma
            Case _ID_TbDBedehiKosor
                Return _Col_ID_TbDBedehiKosor
            Case _Priority
                Return _Col_Priority

                '------Column Name **************************=======================================================

            Case _Col_ID_TbHBedehiKosor
                ' Physical-to-logical half: each code mapped in the first half has a reverse case
                ' here, so adding a column means adding a case in both halves.
                Return _ID_TbHBedehiKosor
            Case _Col_ID_TbFiBedehiKosor
                Return _ID_TbFiBedehiKosor
            Case _Col_Sahm_Mostakhdem
                Return _Sahm_Mostakhdem
            Case _Col_FiGhest
                Return _FiGhest
            Case _Col_TedadGhest
                Return _TedadGhest
            Case _Col_Nerkh
                Return _Nerkh
            Case _Col_Sahm_Mostakhdem_H
                Return _Sahm_Mostakhdem_H
            Case _Col_Mabna
                Return _Mabna
            Case _Col_Sharh_TbFiBedehiKosor
                Return _Sharh_TbFiBedehiKosor
            Case _Col_ID_TbUser
                Return _ID_TbUser
            Case _Col_ID_TbFiBedehiKosor_Transfer
                Return _ID_TbFiBedehiKosor_Transfer
            Case _Col_Sahm_Karfarma
                Return _Sahm_Karfarma
            Case _Col_ID_TbDBedehiKosor
                Return _ID_TbDBedehiKosor
            Case _Col_Priority
                Return _Priority
            Case Else
                '--- Empty ----
        End Select
        '------ Empty -----
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns a comma separated column list chosen by mode, without SELECT, INSERT or FROM. A mode
    ''' not handled here returns an empty string, which callers must not insert into a statement
    ''' unchanged.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _sql As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Insert list: twelve physical columns, leaving out ID_TbHBedehiKosor and
            ' ID_TbFiBedehiKosor, so the caller's values must supply twelve items in this order,
            ' from Sahm_Mostakhdem to Priority.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                '    '---- Table Field'--
                _sql = _sql + _Col_Sahm_Mostakhdem & ","
                _sql = _sql + _Col_FiGhest & ","
                _sql = _sql + _Col_TedadGhest & ","
                _sql = _sql + _Col_Nerkh & ","
                _sql = _sql + _Col_Sahm_Mostakhdem_H & ","
                _sql = _sql + _Col_Sharh_TbFiBedehiKosor & ","
                _sql = _sql + _Col_ID_TbUser & ","
                _sql = _sql + _Col_ID_TbFiBedehiKosor_Transfer & ","
                _sql = _sql + _Col_Mabna & ","
                _sql = _sql + _Col_Sahm_Karfarma & ","
                _sql = _sql + _Col_ID_TbDBedehiKosor & ","
                _sql = _sql + _Col_Priority

            ' Copy list: nine physical columns, the insert list without ID_TbUser,
            ' ID_TbFiBedehiKosor_Transfer and ID_TbDBedehiKosor, keeping the same relative order
            ' for the columns that remain.
            Case ClsGlobal._Type_Value_Return._Copy
                '    '---- Table Field'--
                _sql = _sql + _Col_Sahm_Mostakhdem & ","
                _sql = _sql + _Col_FiGhest & ","
                _sql = _sql + _Col_TedadGhest & ","
                _sql = _sql + _Col_Nerkh & ","
                _sql = _sql + _Col_Sahm_Mostakhdem_H & ","
                _sql = _sql + _Col_Sharh_TbFiBedehiKosor & ","
                _sql = _sql + _Col_Mabna & ","
                _sql = _sql + _Col_Sahm_Karfarma & ","
                _sql = _sql + _Col_Priority
            ' Header select: columns are named by their logical names under the Tb58 qualifier, so
            ' whatever the caller calls Tb58 must already expose those names, for example a
            ' derived table built with _Select_Source_By_Caption.
            Case ClsGlobal._Type_Value_Return._Select_Header
                '    ' ---- Table Field Select Norma  ------
                _sql = _sql + "Tb58.ID_TbHBedehiKosor,"
                _sql = _sql + "Tb58.ID_TbFiBedehiKosor,"
                _sql = _sql + "Tb58.Sahm_Mostakhdem,"
                _sql = _sql + "Tb58.FiGhest,"
                _sql = _sql + "Tb58.TedadGhest,"
                _sql = _sql + "Tb58.Nerkh,"
                _sql = _sql + "Tb58.Sahm_Mostakhdem_H,"
                _sql = _sql + "Tb58.Sharh_TbFiBedehiKosor,"
                _sql = _sql + "Tb58.ID_TbUser,"
                _sql = _sql + "Tb58.ID_TbFiBedehiKosor_Transfer,"
                _sql = _sql + "Tb58.Mabna,"
                _sql = _sql + "Tb58.Sahm_Karfarma,"
                _sql = _sql + "Tb58.ID_TbDBedehiKosor,"
                _sql = _sql + "Tb58.Priority"

            ' Same header list, but each column except ID_TbFiBedehiKosor comes from
            ' ClsGlobal._GetString_DecryptByPassPhrase. That call receives the qualified column
            ' text, the logical name constant as second argument, the _Select_Hedear item type and
            ' the fixed options False, "" and False.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' ---- Table Field Select By Decript  -----
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.ID_TbHBedehiKosor", _ID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                ' ID_TbFiBedehiKosor is passed through unwrapped in this mode.
                _sql = _sql + "Tb58.ID_TbFiBedehiKosor,"
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Sahm_Mostakhdem", _Sahm_Mostakhdem, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.FiGhest", _FiGhest, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.TedadGhest", _TedadGhest, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Nerkh", _Nerkh, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Sahm_Mostakhdem_H", _Sahm_Mostakhdem_H, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Sharh_TbFiBedehiKosor", _Sharh_TbFiBedehiKosor, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.ID_TbUser", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.ID_TbFiBedehiKosor_Transfer", _ID_TbFiBedehiKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Mabna", _Mabna, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Sahm_Karfarma", _Sahm_Karfarma, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.ID_TbDBedehiKosor", _ID_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Priority", _Priority, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False)
            ' Physical columns without aliases: Col618 and Col619 first, then the same sequence as
            ' _Insert_Header, so the last twelve items match that list position by position.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                '    '---- Table Field '--
                _sql = _sql + "Tb58.Col618,"
                _sql = _sql + "Tb58.Col619,"
                _sql = _sql + "Tb58.Col620,"
                _sql = _sql + "Tb58.Col621,"
                _sql = _sql + "Tb58.Col622,"
                _sql = _sql + "Tb58.Col623,"
                _sql = _sql + "Tb58.Col624,"
                _sql = _sql + "Tb58.Col626,"
                _sql = _sql + "Tb58.Col841,"
                _sql = _sql + "Tb58.Col853,"
                _sql = _sql + "Tb58.Col625,"
                _sql = _sql + "Tb58.Col1078,"
                _sql = _sql + "Tb58.Col2288,"
                _sql = _sql + "Tb58.Col2290"
            ' Same physical columns and order, aliased to logical names so results match the
            ' DataTable columns by name and can serve as the Tb58 source for the header modes.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                '    '---- Table Field '--

                _sql = _sql + "Tb58.Col618 as ID_TbHBedehiKosor,"
                _sql = _sql + "Tb58.Col619 as ID_TbFiBedehiKosor,"
                _sql = _sql + "Tb58.Col620 as Sahm_Mostakhdem,"
                _sql = _sql + "Tb58.Col621 as FiGhest,"
                _sql = _sql + "Tb58.Col622 as TedadGhest,"
                _sql = _sql + "Tb58.Col623 as Nerkh,"
                _sql = _sql + "Tb58.Col624 as Sahm_Mostakhdem_H,"
                _sql = _sql + "Tb58.Col626 as Sharh_TbFiBedehiKosor,"
                _sql = _sql + "Tb58.Col841 as ID_TbUser,"
                _sql = _sql + "Tb58.Col853 as ID_TbFiBedehiKosor_Transfer,"
                _sql = _sql + "Tb58.Col625 as Mabna,"
                _sql = _sql + "Tb58.Col1078 as Sahm_Karfarma,"
                _sql = _sql + "Tb58.Col2288 as ID_TbDBedehiKosor,"
                _sql = _sql + "Tb58.Col2290 as Priority"
            ' Physical columns passed through the same helper as the header decrypt mode, each
            ' with its logical name constant as second argument. Unlike that mode,
            ' ID_TbFiBedehiKosor is aliased directly with its own "as" clause.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                '    '---- Table Field '--
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col618", _ID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + "Tb58.Col619 as ID_TbFiBedehiKosor,"
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col620", _Sahm_Mostakhdem, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col621", _FiGhest, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col622", _TedadGhest, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col623", _Nerkh, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col624", _Sahm_Mostakhdem_H, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col626", _Sharh_TbFiBedehiKosor, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col841", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col853", _ID_TbFiBedehiKosor_Transfer, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col625", _Mabna, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col1078", _Sahm_Karfarma, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col2288", _ID_TbDBedehiKosor, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False) + ","
                _sql = _sql + ClsGlobal._GetString_DecryptByPassPhrase("Tb58.Col2290", _Priority, ClsGlobal._TypeItem._Select_Hedear,
                                                             False, "", False)
        End Select
        ' Empty when the mode matched no case.
        Return _sql
    End Function

End Class
#End Region
