''' <summary>
''' Builds an empty DataTable for temporary item rows, with a column for each value and one Fi_
''' column per item kind, and supplies the SQL select list that fills them. _GetSqlCommand reads
''' identifying and descriptive columns from the Tb_Shoghl alias. It reads Col699 from eleven more
''' aliases, one per item kind, each into its own Fi_ column, which turns one row per kind into one
''' wide row. The _TablesName_ constants equal those aliases. InfoTable carries one row's values
''' plus a Selection that picks the operation.
''' </summary>
Public Class ClsTbItemHokmBazneshastegiTempView
    Inherits DataTable
    ''' <summary>
    ''' Each of these twelve values appears as a table alias in _GetSqlCommand, so renaming one
    ''' means editing the SQL string as well.
    ''' </summary>
    Public Const _TablesName_Shoghl As String = "Tb_Shoghl"
    Public Const _TablesName_Shaghel As String = "Tb_Shaghel"
    Public Const _TablesName_FogholadeModiriat As String = "Tb_FogholadeModiriat"
    Public Const _TablesName_Shakhti As String = "Tb_FogholadeSakhtiKar"
    Public Const _TablesName_TafavotTatbigh As String = "Tb_TafavotTatbigh"
    Public Const _TablesName_FogholadeShoghl As String = "Tb_FogholadeShoghl"
    Public Const _TablesName_FogholadeIsargari As String = "Tb_FogholadeIsargari"
    Public Const _TablesName_TafavotTatbighHedeaghlAfzayesh As String = "Tb_TafavotTatbighHedeaghlAfzayesh"
    Public Const _TablesName_TafavotTatbighIsargaran As String = "Tb_TafavotTatbighIsargaran"
    Public Const _TablesName_TafavotTatbighModiriat As String = "Tb_TafavotTatbighModiriat"
    Public Const _TablesName_AfzayeshJezeBBand11 As String = "Tb_AfzayeshJezeBBand11"
    Public Const _TablesName_Shoghlherfei As String = "Tb_Shoghlherfei"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbItemHokmBazneshastegiTemp As String = "ID_TbItemHokmBazneshastegiTemp"
    Public Const _DtStart As String = "Dtstart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Per As String = "Per"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Post As String = "Post"
    Public Const _Serial As String = "Serial"
    Public Const _Raste_TbItemHokmBazneshastegiTemp As String = "Raste_TbItemHokmBazneshastegiTemp"
    Public Const _TypeEstekhdam_TbItemHokmBazneshastegiTemp As String = "TypeEstekhdam_TbItemHokmBazneshastegiTemp"
    Public Const _TypeIsar_TbItemHokmBazneshastegiTemp As String = "TypeIsar_TbItemHokmBazneshastegiTemp"
    Public Const _RotbeHerfei_TbItemHokmBazneshastegiTemp As String = "RotbeHerfei_TbItemHokmBazneshastegiTemp"
    Public Const _Fi_Shoghl As String = "Fi_Shoghl"
    Public Const _Fi_FogholadeModiriat As String = "Fi_FogholadeModiriat"
    Public Const _Fi_Shaghel As String = "Fi_Shaghel"
    Public Const _Fi_TafavotTatbigh As String = "Fi_TafavotTatbigh"
    Public Const _Fi_FogholadeIsargari As String = "Fi_FogholadeIsargari"
    Public Const _Fi_KhGang As String = "Fi_KhGang"
    Public Const _Fi_Barjestegi As String = "Fi_Barjestegi"
    Public Const _Fi_FogholadeShoghl As String = "Fi_FogholadeShoghl"
    Public Const _Fi_FogholadeSakhtiKar As String = "Fi_FogholadeSakhtiKar"
    Public Const _Fi_Tadil As String = "Fi_Tadil"
    Public Const _Fi_FogholadeIsargari51 As String = "Fi_FogholadeIsargari51"
    Public Const _Fi_MabeoTefavoteT2BandZM87Isaragran As String = "Fi_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Fi_Vige As String = "Fi_Vige"
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh As String = "Fi_TafavotTatbighHedeaghlAfzayesh"
    Public Const _Fi_TafavotTatbighIsargaran As String = "Fi_TafavotTatbighIsargaran"
    Public Const _Fi_TafavotTatbighModiriat As String = "Fi_TafavotTatbighModiriat"
    Public Const _Fi_AfzayeshJezeBBand11 As String = "Fi_AfzayeshJezeBBand11"
    Public Const _Fi_ShoghlHerfei As String = "Fi_ShoghlHerfei"
#Region " Sub New "
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
#End Region
#Region "Enum"
    ''' <summary>
    ''' Implicit numbering starts at 0: _shoghl 0, _shaghel 1, and so on up to _FogholadeSakhtiKar 6
    ''' and _All 7. These numbers differ from the Confirmed view's explicit Type values.
    ''' </summary>
    Public Enum Type
        _shoghl = 0
        _shaghel
        _FogholadeModiriat
        _TafavotTatbigh
        _FogholadeIsargari
        _foghadeShoghl
        _FogholadeSakhtiKar
        _All
    End Enum
    ''' <summary>
    ''' _update_DateEnd is 1 and _NumPrs follows as 2, so the value 0 matches no member.
    ''' </summary>
    Public Enum Selection
        _update_DateEnd = 1
        _NumPrs
    End Enum
#End Region
    Public Sub _BuildTable()
        ' The table takes the name of the primary alias Tb_Shoghl. Columns.Add with only a name
        ' creates each of the 31 columns as a String column.
        Me.TableName = _TablesName_Shoghl
        Me.Columns.Add(_ID_TbItemHokmBazneshastegiTemp)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_DtStart)
        ' Nine columns get no alias from _GetSqlCommand: DtEnd, Per, RotbeHerfei, Fi_KhGang,
        ' Fi_Barjestegi, Fi_Tadil, Fi_FogholadeIsargari51, Fi_MabeoTefavoteT2BandZM87Isaragran and
        ' Fi_Vige. Loading that query by column name leaves them empty.
        Me.Columns.Add(_DtEnd)
        Me.Columns.Add(_Per)
        Me.Columns.Add(_Tabaghe)
        Me.Columns.Add(_Rotbe)
        Me.Columns.Add(_Post)
        Me.Columns.Add(_Serial)
        Me.Columns.Add(_Raste_TbItemHokmBazneshastegiTemp)
        Me.Columns.Add(_TypeEstekhdam_TbItemHokmBazneshastegiTemp)
        Me.Columns.Add(_TypeIsar_TbItemHokmBazneshastegiTemp)
        Me.Columns.Add(_RotbeHerfei_TbItemHokmBazneshastegiTemp)
        Me.Columns.Add(_Fi_Shoghl)
        Me.Columns.Add(_Fi_FogholadeModiriat)
        Me.Columns.Add(_Fi_Shaghel)
        Me.Columns.Add(_Fi_TafavotTatbigh)
        Me.Columns.Add(_Fi_FogholadeIsargari)
        Me.Columns.Add(_Fi_KhGang)
        Me.Columns.Add(_Fi_Barjestegi)
        Me.Columns.Add(_Fi_FogholadeShoghl)
        Me.Columns.Add(_Fi_FogholadeSakhtiKar)
        Me.Columns.Add(_Fi_Tadil)
        Me.Columns.Add(_Fi_FogholadeIsargari51)
        Me.Columns.Add(_Fi_MabeoTefavoteT2BandZM87Isaragran)
        Me.Columns.Add(_Fi_Vige)
        Me.Columns.Add(_Fi_TafavotTatbighHedeaghlAfzayesh)
        Me.Columns.Add(_Fi_TafavotTatbighIsargaran)
        Me.Columns.Add(_Fi_TafavotTatbighModiriat)
        Me.Columns.Add(_Fi_AfzayeshJezeBBand11)
        Me.Columns.Add(_Fi_ShoghlHerfei)
    End Sub
#Region " xro High Class "
    ''' <summary>
    ''' Class Info Table.
    ''' </summary> 
    Public Class InfoTable
        Public _ID_TbPrs As Int64 = 0
        Public _ID_TbItemHokmBazneshastegiTemp As Int64 = 0
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Per As String = String.Empty
        Public _Tabaghe As String = String.Empty
        Public _Rotbe As String = String.Empty
        Public _Post As String = String.Empty
        Public _Serial As Int64 = 0
        ''' <summary>
        ''' Nothing converts to 0 for an enum. Since 0 is no Selection member, an instance that
        ''' never had _selection set matches neither operation.
        ''' </summary>
        Public _selection As ClsTbItemHokmBazneshastegiTempView.Selection = Nothing
        ''' <summary>
        ''' Nothing on an Integer gives 0, so for these four fields an unset value cannot be told
        ''' apart from an explicit zero.
        ''' </summary>
        Public _RotbeHerfei_TbItemHokmBazneshastegiTemp As Integer = Nothing
        Public _Raste_TbItemHokmBazneshastegiTemp As Integer = Nothing
        Public _TypeEstekhdam_TbItemHokmBazneshastegiTemp As Integer = Nothing
        Public _TypeIsar_TbItemHokmBazneshastegiTemp As Integer = Nothing
    End Class
#End Region
    ''' <summary>
    ''' Returns a bare comma-joined column list with no keywords and no trailing comma. The caller's
    ''' FROM clause must define all twelve aliases, or the query fails on the missing one.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _str As String = String.Empty
        _str &= "Tb_Shoghl.Col705 as ID_TbItemHokmBazneshastegiTemp,"
        _str &= "Tb_Shoghl.Col704 as ID_TbPrs,"
        _str &= "Tb_Shoghl.Col701 as Post,"
        _str &= "Tb_Shoghl.Col72 as RotbeShoghli,"
        _str &= "Tb_Shoghl.Col703 as Tabaghe,"
        _str &= "Tb_Shoghl.Col698 as Dtstart,"
        _str &= "Tb_Shoghl.Col699 as Fi_Shoghl,"
        _str &= "Tb_Shoghl.Col706 as Serial,"
        _str &= "Tb_Shoghl.Col806 as Raste_TbItemHokmBazneshastegiTemp,"
        _str &= "Tb_Shoghl.Col807 as TypeEstekhdam_TbItemHokmBazneshastegiTemp,"
        _str &= "Tb_Shoghl.Col808 as TypeIsar_TbItemHokmBazneshastegiTemp,"

        ' The same source column, Col699, is read from each remaining alias, and only the alias
        ' name decides which Fi_ column receives it. For example, Tb_Shaghel.Col699 becomes
        ' Fi_Shaghel.
        _str &= "Tb_Shoghlherfei.Col699 as Fi_ShoghlHerfei,"
        _str &= "Tb_Shaghel.Col699 as Fi_Shaghel,"
        _str &= "Tb_FogholadeModiriat.Col699 as Fi_FogholadeModiriat,"
        _str &= "Tb_FogholadeSakhtiKar.Col699 as Fi_FogholadeSakhtiKar,"
        _str &= "Tb_TafavotTatbigh.Col699 as Fi_TafavotTatbigh,"
        _str &= "Tb_FogholadeIsargari.Col699 as Fi_FogholadeIsargari,"
        _str &= "Tb_FogholadeShoghl.Col699 as Fi_FogholadeShoghl,"
        _str &= "Tb_TafavotTatbighHedeaghlAfzayesh.Col699 as Fi_TafavotTatbighHedeaghlAfzayesh,"
        _str &= "Tb_TafavotTatbighIsargaran.Col699 as Fi_TafavotTatbighIsargaran,"
        _str &= "Tb_TafavotTatbighModiriat.Col699 as Fi_TafavotTatbighModiriat,"
        ' As the last entry, this line has no trailing comma, so any column appended after it must
        ' add a comma here first.
        _str &= "Tb_AfzayeshJezeBBand11.Col699 as Fi_AfzayeshJezeBBand11"
        Return _str
    End Function
End Class
