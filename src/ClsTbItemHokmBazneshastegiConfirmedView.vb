''' <summary>
''' Builds an empty DataTable named Tb62 for confirmed item rows and supplies the matching SQL
''' select list. The public constants hold the column names, and _GetSqlCommand uses the same names
''' as its aliases, so a result loaded by column name lands in the right columns. InfoTable carries
''' one row's values as typed fields, and the Type enum gives the item kind. The constructor calls
''' _BuildTable, so every new instance already has its seven columns.
''' </summary>
Public Class ClsTbItemHokmBazneshastegiConfirmedView
    Inherits DataTable
    ''' <summary>
    ''' Must stay equal to the Tb62 alias used in _GetSqlCommand, because it names both the table
    ''' and that SQL alias.
    ''' </summary>
    Public Const _TablesName As String = "Tb62"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _id_TbHokmBazneshastegiConfirmed_ForForm580 As String = "ID_TbHokmBazneshastegiConfirmed_ForForm580"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _Fi As String = "Fi"
    Public Const _Serials As String = "Serial"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
#Region " Sub New "
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
#End Region

#Region "Enum"
    ''' <summary>
    ''' The values are explicit and not contiguous. This enum is separate from
    ''' ClsTbItemHokmBazneshastegiTempView.Type: _FogholadeSakhtiKar is 4 here but 6 there, so
    ''' values must not be cast between the two.
    ''' </summary>
    Public Enum Type
        _shoghl = 86
        _shaghel = 88
        _FogholadeModiriat = 87
        _TafavotTatbigh = 90
        _FogholadeIsargari = 91
        _foghadeShoghl = 2
        _FogholadeSakhtiKar = 4
        _TafavotTatbighHedeaghlAfzayesh = 23
        _TafavotTatbighIsargaran = 32
        _TafavotTatbighModiriat = 52
        _AfzayeshJezeBBand11 = 22
        _TafavotTatbigh_J_1_B_Alef_T_12_1403 = 128
        _TafavotTatbigh_J_1_B_Alef_T_12_1402 = 127
        _TafavotTatbigh_J_1_B_Alef_T_12_1401 = 124
        _TafavotTatbigh_J_1_B_Alef_T_12_1400 = 122
        _TafavotTatbigh_J_1_B_Alef_T_12_1399 = 120
    End Enum
#End Region
    ''' <summary>
    ''' Builds the table.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        ' Columns.Add with only a name creates String columns, so numeric values such as Fi and
        ' Serial need parsing after they are read back.
        Me.Columns.Add(_id_TbHokmBazneshastegiConfirmed_ForForm580)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_DtEjra)
        Me.Columns.Add(_Fi)
        Me.Columns.Add(_Serials)
        Me.Columns.Add(_RotbehShoghli)
        Me.Columns.Add(_PerfectTalent)

    End Sub
#Region " xro High Class "
    ''' <summary>
    ''' Class Info Table.
    ''' </summary> 
    Public Class InfoTable
        Public _ID_TbPrs As Int64 = 0
        Public _id_TbHokmBazneshastegiConfirmed_ForForm580 As Int64 = 0
        Public _DtEjra As String = String.Empty
        Public _Fi As Int64 = 0
        Public _Serials As Int64 = 0
        ''' <summary>
        ''' This field holds the value of the RotbehShoghli column, even though its name differs
        ''' from that column's constant.
        ''' </summary>
        Public _Rotbe As String = String.Empty
        Public _PerfectTalent As String = String.Empty
        Public _Type As ClsTbItemHokmBazneshastegiConfirmedView.Type
    End Class


#End Region
    ''' <summary>
    ''' Gets the SQL command.
    ''' </summary>
    ''' <returns>System.String.</returns>
    Public Shared Function _GetSqlCommand() As String
        ' Returns only a comma-separated column list with no SELECT, FROM or trailing comma. The
        ' caller must supply a FROM clause that defines both Tb62 and Tb37. The last three
        ' aliases, RotbeHerfei, GradeRotbe and Rank, have no column created by _BuildTable.
        Dim _str As String = String.Empty

        _str &= "Tb62.Col674 as ID_TbPrs,"
        _str &= "Tb62.Col694 as ID_TbHokmBazneshastegiConfirmed_ForForm580,"
        _str &= "Tb37.Col378 as DtEjra,"
        _str &= "Tb37.Col379 as Fi,"
        _str &= "Tb37.Col606 as Serial,"
        _str &= "Tb37.Col604 as RotbehShoghli,"
        _str &= "Tb37.Col2137 as PerfectTalent,"
        _str &= "Tb37.Col832 as RotbeHerfei,"
        _str &= "Tb37.Col962 as GradeRotbe,"
        _str &= "Tb37.Col1058 as Rank"
        Return _str
    End Function
End Class
