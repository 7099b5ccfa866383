''' <summary>
''' Defines an in-memory DataTable for item rows and the matching SQL select-list fragment, which
''' reads each item's amount (FiNew) and score (ScoreNew) from a set of joined aliases around Tb34.
''' The constructor builds the columns through _BuildTable; _GetSqlCommand is shared and needs no
''' instance. The query turns every null amount into 0, exposes most items individually, and derives
''' three totals. One of those totals depends on a global flag that is read each time the string is
''' built. The nested InfoTable carries identifiers plus one amount and score between callers.
''' </summary>
Public Class ClsTbItemHokmView
    Inherits DataTable

    ''' <summary>
    ''' Unlike the Tb118 view, this table is named after the class rather than after a database
    ''' alias.
    ''' </summary>
    Public Const _TablesName As String = "ClsTbItemHokmView"

    ''' <summary>
    ''' The alias of the grand total produced by _GetSqlCommand, exposed so callers can read that
    ''' column by name.
    ''' </summary>
    Public Const _Sum_Kosor As String = "Sum_Kosor"

    Sub New()
        _BuildTable()
    End Sub

    Sub _BuildTable()

        TableName = _TablesName

        ' Columns added without a type are String, so the identifiers, SnHokm, the two dates and
        ' Tabageh are carried as text and need explicit conversion for arithmetic or comparison.
        Columns.Add("Id_TbPrs")
        Columns.Add("ID_TbHBedehiKosor")
        Columns.Add("SnHokm")
        Columns.Add("DtSodor")
        Columns.Add("DtEjra")
        Columns.Add("Tabageh")
        Columns.Add("Id_TbHokm")

        Columns.Add("ID_TbItemHokm")
        Columns.Add("ID_TbItemHokm_Transfer")

        Columns.Add("Fi_Shoghl", GetType(Long))
        Columns.Add("Score_Shoghl", GetType(Double))

        Columns.Add("Fi_Shaghel", GetType(Long))
        Columns.Add("Score_Shaghel", GetType(Double))

        Columns.Add("Fi_FogholadeModiriat", GetType(Long))
        Columns.Add("Score_FogholadeModiriat", GetType(Double))

        Columns.Add("Fi_FogholadeSakhtiKar", GetType(Long))
        Columns.Add("Score_FogholadeSakhtiKar", GetType(Double))

        Columns.Add("Fi_TafavotTatbigh", GetType(Long))

        Columns.Add("Fi_FogholadeIsargari", GetType(Long))
        Columns.Add("Score_FogholadeIsargari", GetType(Double))

        Columns.Add("Fi_FogholadeShoghl", GetType(Long))
        Columns.Add("Score_FogholadeShoghl", GetType(Double))

        Columns.Add("Fi_TafavotTatbigh_Maghamat", GetType(Long))

        Columns.Add("Fi_Vige", GetType(Long))
        ' Zarib_Vige receives Tb_Vige.ScoreNew, so the Vige score is exposed under this name
        ' rather than under a Score_ name.
        Columns.Add("Zarib_Vige", GetType(Double))

        Columns.Add("Fi_FogholadeIsargari51", GetType(Long))

        Columns.Add("Fi_MabeoTefavoteT2BandZM87Isaragran", GetType(Long))

        Columns.Add("Fi_Tadil", GetType(Long))
        Columns.Add("Score_Tadil", GetType(Double))

        Columns.Add("Fi_KhGang", GetType(Long))
        Columns.Add("Score_KhGang", GetType(Double))

        Columns.Add("Fi_TafavotBandYe98", GetType(Long))
        Columns.Add("Score_TafavotBandYe98", GetType(Double))

        Columns.Add("Fi_HadeaghlDaryafti", GetType(Long))

        Columns.Add("Fi_FogholAdeNeshanhaiDolai", GetType(Long))
        Columns.Add("Score_FogholAdeNeshanhaiDolai", GetType(Double))

        Columns.Add("Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", GetType(Long))

        Columns.Add("Fi_FogholadeRotbeBandi", GetType(Long))

        Columns.Add("Score_Tarmim", GetType(Double))
        Columns.Add("Fi_Tarmim", GetType(Long))

        Columns.Add("Score_FogholadeTakhassosi", GetType(Double))
        Columns.Add("Fi_FogholadeTakhassosi", GetType(Long))

        Columns.Add("Score_FogholadeKhas", GetType(Double))
        Columns.Add("Fi_FogholadeKhas", GetType(Long))

        Columns.Add("Score_FogholadeMashaghelKhadamati", GetType(Double))
        Columns.Add("Fi_FogholadeMashaghelKhadamati", GetType(Long))

    End Sub

    ''' <summary>
    ''' Returns only a comma-separated select list with no SELECT or FROM. The caller's query must
    ''' alias the main table Tb34 and provide every Tb_ alias used below. Each alias must expose
    ''' FiNew and, where it is read, ScoreNew. The last column has no trailing comma.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String

        Dim Sql As String = String.Empty

        Sql += "Tb34.ID_TbHBedehiKosor,"
        Sql += "Tb34.SnHokm,"
        Sql += "Tb34.DtSodor,"
        Sql += "Tb34.DtEjra,"
        Sql += "Tb34.Tabageh,"

        ' Renamed from Id_TbHokms so that it lands in the table's Id_TbHokm column.
        Sql += "Tb34.Id_TbHokms as Id_TbHokm,"
        Sql += "Tb34.Id_TbPrs,"

        ' Every term is wrapped in COALESCE with 0 so that the sums below do not become null,
        ' since in SQL adding a null to any number yields null.
        Sql += "COALESCE( Tb_Shoghl.FiNew , 0 ) as Fi_Shoghl,"
        Sql += "COALESCE( Tb_Shoghl.ScoreNew , 0 ) as Score_Shoghl,"

        Sql += "COALESCE( Tb_Shaghel.FiNew , 0 ) as Fi_Shaghel,"
        Sql += "COALESCE( Tb_Shaghel.ScoreNew , 0 ) as Score_Shaghel,"

        Sql += "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) as Fi_FogholadeModiriat,"
        Sql += "COALESCE( Tb_FogholadeModiriat.ScoreNew , 0 ) as Score_FogholadeModiriat,"

        Sql += "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) as Fi_FogholadeSakhtiKar,"
        Sql += "COALESCE( Tb_FogholadeSakhtiKar.ScoreNew , 0 ) as Score_FogholadeSakhtiKar,"

        ' Five aliases fold into the single Fi_TafavotTatbigh column; for example, 100 + 50 + 0 +
        ' 0 + 20 gives 170.
        Sql += "COALESCE( Tb_TafavotTatbigh.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighModiriat.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighIsargaran.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighHedeaghlAfzayesh.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_AfzayeshJezeBBand11.FiNew , 0 ) as Fi_TafavotTatbigh,"

        Sql += "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) as Fi_FogholadeIsargari,"
        Sql += "COALESCE( Tb_FogholadeIsargari.ScoreNew , 0 ) as Score_FogholadeIsargari,"

        Sql += "COALESCE( Tb_FogholadeShoghl.FiNew , 0 ) as Fi_FogholadeShoghl,"
        Sql += "COALESCE( Tb_FogholadeShoghl.ScoreNew , 0 ) as Score_FogholadeShoghl,"

        'Tb_TafavotTatbighMaghamat
        Sql += "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) as Fi_TafavotTatbigh_Maghamat,"

        'Tb_Vige
        Sql += "COALESCE( Tb_Vige.FiNew  , 0 ) as Fi_Vige,"
        Sql += "COALESCE( Tb_Vige.ScoreNew  , 0 ) as Zarib_Vige,"

        Sql += "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) as Fi_FogholadeIsargari51,"

        'Tb_MabeoTefavoteT2BandZM87Isaragran
        Sql += "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) as Fi_MabeoTefavoteT2BandZM87Isaragran,"


        Sql += "COALESCE( Tb_Tadil.FiNew , 0 ) as Fi_Tadil,"
        Sql += "COALESCE( Tb_Tadil.ScoreNew , 0 ) as Score_Tadil,"

        'Tb_KhGang
        Sql += "COALESCE( Tb_KhGang.FiNew , 0 ) as Fi_KhGang,"
        Sql += "COALESCE( Tb_KhGang.ScoreNew , 0 ) as Score_KhGang,"

        Sql += "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) as Fi_TafavotBandYe98,"
        Sql += "COALESCE( Tb_TafavotBandYe98.ScoreNew , 0 ) as Score_TafavotBandYe98,"

        Sql += "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) as Fi_HadeaghlDaryafti,"

        Sql += "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) as Fi_FogholAdeNeshanhaiDolai,"
        Sql += "COALESCE( Tb_FogholAdeNeshanhaiDolai.ScoreNew , 0 ) as Score_FogholAdeNeshanhaiDolai,"

        Sql += "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
        Sql += "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ScoreNew , 0 ) as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"


        Sql += "COALESCE( Tb_FogholadeRotbeBandi.FiNew , 0 ) as Fi_FogholadeRotbeBandi,"

        Sql += "COALESCE( Tb_Tarmim.FiNew , 0 ) as Fi_Tarmim,"
        Sql += "COALESCE( Tb_Tarmim.ScoreNew , 0 ) as Score_Tarmim,"

        Sql += "COALESCE( Tb_FogholadeTakhassosi.FiNew , 0 ) as Fi_FogholadeTakhassosi,"
        Sql += "COALESCE( Tb_FogholadeTakhassosi.ScoreNew , 0 ) as Score_FogholadeTakhassosi,"

        Sql += "COALESCE( Tb_FogholadeKhas.FiNew , 0 ) as Fi_FogholadeKhas,"
        Sql += "COALESCE( Tb_FogholadeKhas.ScoreNew , 0 ) as Score_FogholadeKhas,"

        Sql += "COALESCE( Tb_FogholadeMashaghelKhadamati.FiNew , 0 ) as Fi_FogholadeMashaghelKhadamati,"
        Sql += "COALESCE( Tb_FogholadeMashaghelKhadamati.ScoreNew , 0 ) as Score_FogholadeMashaghelKhadamati,"



        ' Fi_Sayer_Mashmol_Kosor adds seventeen item amounts and subtracts the Kahesh amount. It
        ' leaves out Shoghl, Shaghel, FogholadeShoghl and the five parts of Fi_TafavotTatbigh. It
        ' always includes FogholadeIsargari51, whatever the global flag says.
        Sql += "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) + "
        Sql += "COALESCE( Tb_Vige.FiNew  , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) + "
        Sql += "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_Tadil.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_KhGang.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeRotbeBandi.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_Tarmim.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeTakhassosi.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeKhas.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeMashaghelKhadamati.FiNew , 0 ) + "
        ' The Kahesh term is the only subtraction, so the sign before the last term must stay " -
        ' " when terms are added or removed.
        Sql += "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) - "
        Sql += "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Fi_Sayer_Mashmol_Kosor,"


        ' Sum_Kosor equals Fi_Shoghl + Fi_Shaghel + Fi_FogholadeShoghl + Fi_TafavotTatbigh +
        ' Fi_Sayer_Mashmol_Kosor, minus FogholadeIsargari51 when the flag below is true. With
        ' 1000, 500, 200, 170 and 900, of which 100 is FogholadeIsargari51, the result is 2770
        ' with the flag false and 2670 with it true.
        Sql += "COALESCE( Tb_Shoghl.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_Shaghel.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeShoghl.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbigh.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighModiriat.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighIsargaran.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighHedeaghlAfzayesh.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_AfzayeshJezeBBand11.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeModiriat.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeSakhtiKar.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeIsargari.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotTatbighMaghamat.FiNew  , 0 ) + "
        Sql += "COALESCE( Tb_Vige.FiNew  , 0 ) + "

        ' The flag is read when the string is built, so a query string built before the flag
        ' changes keeps the old set of terms. The inserted term ends with " + " because more terms
        ' follow it.
        If ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
            Sql += "COALESCE( Tb_FogholadeIsargari51.FiNew  , 0 ) + "
        End If


        Sql += "COALESCE( Tb_MabeoTefavoteT2BandZM87Isaragran.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_Tadil.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_KhGang.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_TafavotBandYe98.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_HadeaghlDaryafti.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeRotbeBandi.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_Tarmim.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeTakhassosi.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeKhas.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholadeMashaghelKhadamati.FiNew , 0 ) + "
        Sql += "COALESCE( Tb_FogholAdeNeshanhaiDolai.FiNew , 0 ) - "
        ' This is the last select item and has no trailing comma.
        Sql += "COALESCE( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FiNew , 0 ) as Sum_Kosor"

        Return Sql

    End Function

    ''' <summary>
    ''' A plain holder, not bound to the DataTable; every field starts at 0.
    ''' </summary>
    Public Class InfoTable

        Public _CodePardakht As Long = 0

        Public _FiNew As Long = 0

        Public _ScoreNew As Long = 0

        Public _ID_TbHokm As Long = 0
        Public _ID_TbItemHokm As Long = 0
        Public _ID_TbItemHokm_Transfer As Long = 0

        Public _ID_TbHBedehiKosor As Long = 0


    End Class

End Class
