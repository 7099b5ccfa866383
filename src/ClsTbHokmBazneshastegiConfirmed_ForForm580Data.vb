' Maps one stored table, Tb62, between physical column names such as Col674 and the logical names
' the rest of the program uses, and holds the in-memory shapes of that data. The constructor
' builds a DataTable with 82 columns that carry the logical names. _GetSqlCommand reads the
' physical columns back under those same names as aliases, so a loaded result fills the matching
' columns by name, and _ColumnName answers single lookups from a logical name to a physical one.
' InfoTable is a separate plain object for one row, with a change flag beside each field, and
' Selection picks the select-list mode. Nothing here opens a connection or runs a query: these
' members only produce names, a table shape and SQL text for other code.
Imports System.Data.SqlServerCe
''' <summary>
''' Column layout for table Tb62. Each field has a logical name and a stored column name. The
''' logical names name this DataTable's columns and serve as SQL aliases, while the Col names are
''' the physical columns. To add a field, change the constants, _BuildTable, _ColumnName,
''' _GetSqlCommand and InfoTable together, or it will be missing from one of them.
''' </summary>
Public Class ClsTbHokmBazneshastegiConfirmed_ForForm580Data
    Inherits DataTable

#Region "Declare Column Names"
    ''' <summary>
    ''' This one value is the DataTable's TableName and also the qualifier on every column in
    ''' _GetSqlCommand. The query that uses the select list must therefore refer to the table by
    ''' this exact name.
    ''' </summary>
    Public Const _TablesName As String = "Tb62"
    ''' <summary>
    ''' Logical names start here. Each is three things at once: a DataTable column name, an alias in
    ''' the select list, and a key for _ColumnName. Renaming one changes all three.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' This is the table's own row ID. Like _ID_TbPrs it has no prefix, and _ColumnName turns it
    ''' into Col694 while _ID_TbPrs becomes Col674, so the two IDs are not neighbours in the
    ''' physical numbering.
    ''' </summary>
    Public Const _ID_TbHokmBazneshastegiConfirmed_ForForm580 As String = "ID_TbHokmBazneshastegiConfirmed_ForForm580"
    ''' <summary>
    ''' The stored text is "Dtstart" with a lower-case s, not the constant's spelling. Pass the
    ''' constant, never a retyped literal, because _ColumnName compares the text itself.
    ''' </summary>
    Public Const _DtStart As String = "Dtstart"
    ''' <summary>
    ''' From here on the stored text is the constant name without its leading underscore. For
    ''' example, _DtEnd is "DtEnd" and maps to Col676. _DtStart above is the only member of this
    ''' group whose text differs, because of its lower-case s.
    ''' </summary>
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Per As String = "Per"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _RotbeHerfei As String = "RotbeHerfei"
    Public Const _Post As String = "Post"
    ''' <summary>
    ''' The three fields ending in _TbItemHokmBazneshastegiConfirmed map to Col809, Col810 and
    ''' Col811. They sit in the shared part of the select list, so a result in any Selection mode
    ''' returns them under these full names.
    ''' </summary>
    Public Const _Raste_TbItemHokmBazneshastegiConfirmed As String = "Raste_TbItemHokmBazneshastegiConfirmed"
    Public Const _TypeEstekhdam_TbItemHokmBazneshastegiConfirmed As String = "TypeEstekhdam_TbItemHokmBazneshastegiConfirmed"
    Public Const _TypeIsar_TbItemHokmBazneshastegiConfirmed As String = "TypeIsar_TbItemHokmBazneshastegiConfirmed"
    ''' <summary>
    ''' From here many logical names carry an Fi_ prefix that the constant names lack. Aliases in
    ''' query results use the prefixed text, such as "Fi_Shoghl", not "Shoghl".
    ''' </summary>
    Public Const _Shoghl As String = "Fi_Shoghl"
    Public Const _Shoghl_Herfei As String = "Fi_Shoghl_Herfei"
    Public Const _FogholadeModiriat As String = "Fi_FogholadeModiriat"
    Public Const _Shaghel As String = "Fi_Shaghel"
    Public Const _TafavotTatbigh As String = "Fi_TafavotTatbigh"
    ''' <summary>
    ''' These four year-suffixed names have no Fi_ prefix even though they sit among Fi_ names, so a
    ''' result column is looked up as "TafavotTatbigh_J_1_B_Alef_T_12_1402" and so on. Their
    ''' physical columns are Col1077, Col1186, Col1187 and Col1188, which are not one contiguous
    ''' run.
    ''' </summary>
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1399"
    Public Const _FogholadeIsargari As String = "Fi_FogholadeIsargari"
    Public Const _KhGang As String = "Fi_KhGang"
    Public Const _Barjestegi As String = "Fi_Barjestegi"
    Public Const _FogholadeShoghl As String = "Fi_FogholadeShoghl"
    Public Const _FogholadeSakhtiKar As String = "Fi_FogholadeSakhtiKar"
    Public Const _Tadil As String = "Fi_Tadil"
    Public Const _FogholadeIsargari51 As String = "Fi_FogholadeIsargari51"
    Public Const _MabeoTefavoteT2BandZM87Isaragran As String = "Fi_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Vige As String = "Fi_Vige"
    ''' <summary>
    ''' _Serial keeps the plain text "Serial" and maps to Col695, unlike the Fi_ names around it.
    ''' </summary>
    Public Const _Serial As String = "Serial"


    ''' <summary>
    ''' These four, together with _TafavotTatbigh, are the five amounts that _GetSqlCommand adds
    ''' together in _LastYears mode. None of these four names appears in a _LastYears result, so
    ''' code that reads such a result finds their total only under Fi_TafavotTatbigh.
    ''' </summary>
    Public Const _TafavotTatbighHedeaghlAfzayesh As String = "Fi_TafavotTatbighHedeaghlAfzayesh"
    Public Const _TafavotTatbighIsargaran As String = "Fi_TafavotTatbighIsargaran"
    Public Const _TafavotTatbighModiriat As String = "Fi_TafavotTatbighModiriat"
    Public Const _AfzayeshJezeBBand11 As String = "Fi_AfzayeshJezeBBand11"
    Public Const _FogholAdeNeshanhaiDolai As String = "Fi_FogholAdeNeshanhaiDolai"
    Public Const _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _HadeaghlDaryafti As String = "Fi_HadeaghlDaryafti"
    Public Const _TafavotBandYe98 As String = "Fi_TafavotBandYe98"
    ''' <summary>
    ''' Score_ names carry no Fi_ prefix, so an amount and its score differ by more than one word.
    ''' For example, _Tadil is "Fi_Tadil" while _Score_Tadil is "Score_Tadil", and each needs its
    ''' own Case in _ColumnName.
    ''' </summary>
    Public Const _Score_TafavotBandYe98 As String = "Score_TafavotBandYe98"
    Public Const _Score_Vige As String = "Score_Vige"
    Public Const _Score_Tadil As String = "Score_Tadil"
    Public Const _Aelemandi As String = "Fi_Aelemandi"
    Public Const _Olad As String = "Fi_Olad"
    Public Const _ToseaYafteh As String = "Fi_ToseaYafteh"
    Public Const _BadiAbohava As String = "Fi_BadiAbohava"

    ''' <summary>
    ''' _BuildTable makes these eight score names Double columns. When a result is loaded into the
    ''' table, a NULL in the stored column arrives as DBNull.Value rather than 0, so readers must
    ''' test for DBNull before converting to a number.
    ''' </summary>
    Public Const _Score_Shoghl As String = "Score_Shoghl"
    Public Const _Score_Shoghl_Herfei As String = "Score_Shoghl_Herfei"
    Public Const _Score_FogholadeModiriat As String = "Score_FogholadeModiriat"
    Public Const _Score_Shaghel As String = "Score_Shaghel"
    Public Const _Score_FogholadeIsargari As String = "Score_FogholadeIsargari"
    Public Const _Score_FogholadeShoghl As String = "Score_FogholadeShoghl"
    Public Const _Score_FogholadeSakhtiKar As String = "Score_FogholadeSakhtiKar"
    Public Const _Score_KhGang As String = "Score_KhGang"

    ''' <summary>
    ''' _Score_Olad maps to Col958, which ends the consecutive run Col947 to Col958 that starts with
    ''' _Score_Shoghl. The physical numbers are still read from the constants, never computed.
    ''' </summary>
    Public Const _Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Score_FogholAdeNeshanhaiDolai As String = "Score_FogholAdeNeshanhaiDolai"
    Public Const _Score_Aelemandi As String = "Score_Aelemandi"
    Public Const _Score_Olad As String = "Score_Olad"

    ''' <summary>
    ''' These four scores and the four amounts at the end of this block form pairs whose physical
    ''' columns alternate, amount then score. FogholadeTakhassosi uses Col2238 and Col2239, up to
    ''' FogholadeMashaghelKhadamati with Col2242 and Col2243. _Tarmim and _Score_Tarmim follow the
    ''' same pattern with Col1053 and Col1054.
    ''' </summary>
    Public Const _Score_Tarmim As String = "Score_Tarmim"
    Public Const _Score_FogholadeTakhassosi As String = "Score_FogholadeTakhassosi"
    Public Const _Score_FogholadeKhas As String = "Score_FogholadeKhas"
    Public Const _Score_FogholadeMashaghelKhadamati As String = "Score_FogholadeMashaghelKhadamati"
    ''' <summary>
    ''' The stored text is "Fi_FogholadeRotbeBandi" and its score is "Score_FogholadeRotbeBandi", so
    ''' the words differ from the constant names. A caller that types "Fi_Rotbebandi" gets Nothing
    ''' from _ColumnName, and a result column is found only under the longer text.
    ''' </summary>
    Public Const _Rotbebandi As String = "Fi_FogholadeRotbeBandi"
    Public Const _Score_RotbeBandi As String = "Score_FogholadeRotbeBandi"
    Public Const _Tarmim As String = "Fi_Tarmim"
    Public Const _FogholadeTakhassosi As String = "Fi_FogholadeTakhassosi"
    Public Const _FogholadeKhas As String = "Fi_FogholadeKhas"
    Public Const _FogholadeMashaghelKhadamati As String = "Fi_FogholadeMashaghelKhadamati"

    ''' <summary>
    ''' These names are plain text with no prefix. _TafavotTatbighMaghamat below is the exception:
    ''' its text, "Fi_TafavotTatbigh_Maghamat", has an underscore that the constant name lacks, and
    ''' it maps to Col961.
    ''' </summary>
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _Course As String = "Course"
    Public Const _TafavotTatbighMaghamat As String = "Fi_TafavotTatbigh_Maghamat"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _Rank As String = "Rank"
    Public Const _EventCode As String = "EventCode"
    Public Const _DtTimeModified As String = "DtTimeModified"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _NoSodor As String = "NoSodor"
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    ''' <summary>
    ''' This amount and its score are the last pair in the select list in every mode.
    ''' _Score_FogholadeHemayatGhazai, at Col2001, is the final item, the one written without a
    ''' trailing comma.
    ''' </summary>
    Public Const _FogholadeHemayatGhazai As String = "Fi_FogholadeHemayatGhazai"
    Public Const _Score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"


    ''' <summary>
    ''' Physical column names. Code reaches them only through these constants, via _ColumnName or
    ''' the select list. A change here must match the database table.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col674"
    ''' <summary>
    ''' The numbering does not follow the logical order. DtStart is Col675 while this table's own ID
    ''' is Col694, and later fields jump to Col2000 and beyond. Never derive a physical name by
    ''' arithmetic on a neighbour's number.
    ''' </summary>
    Public Const _Col_ID_TbHokmBazneshastegiConfirmed_ForForm580 As String = "Col694"
    Public Const _Col_DtStart As String = "Col675"
    Public Const _Col_DtEnd As String = "Col676"

    Public Const _Col_Per As String = "Col677"
    Public Const _Col_Tabaghe As String = "Col678"
    Public Const _Col_RotbehShoghli As String = "Col679"
    Public Const _Col_PerfectTalent As String = "Col2139"
    Public Const _Col_Post As String = "Col680"
    Public Const _Col_Shoghl As String = "Col681"
    Public Const _Col_FogholadeModiriat As String = "Col682"
    Public Const _Col_Shaghel As String = "Col683"
    Public Const _Col_TafavotTatbigh As String = "Col684"
    Public Const _Col_FogholadeIsargari As String = "Col685"
    Public Const _Col_KhGang As String = "Col686"
    Public Const _Col_Barjestegi As String = "Col687"
    Public Const _Col_FogholadeShoghl As String = "Col688"
    Public Const _Col_FogholadeSakhtiKar As String = "Col689"
    Public Const _Col_Tadil As String = "Col690"
    Public Const _Col_FogholadeIsargari51 As String = "Col691"
    Public Const _Col_MabeoTefavoteT2BandZM87Isaragran As String = "Col692"
    Public Const _Col_Vige As String = "Col693"
    Public Const _Col_Serial As String = "Col695"

    Public Const _Col_TafavotTatbighHedeaghlAfzayesh As String = "Col707"
    Public Const _Col_TafavotTatbighIsargaran As String = "Col708"
    Public Const _Col_TafavotTatbighModiriat As String = "Col709"
    Public Const _Col_AfzayeshJezeBBand11 As String = "Col710"
    ''' <summary>
    ''' RotbeHerfei is Col831 and Shoghl_Herfei is Col834. Col834 is read only inside the mode
    ''' branch of _GetSqlCommand, either as its own column or as part of the Fi_Shoghl sum, and
    ''' never in the shared list, while Col831 is in the shared list.
    ''' </summary>
    Public Const _Col_Raste_TbItemHokmBazneshastegiConfirmed As String = "Col809"
    Public Const _Col_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed As String = "Col810"
    Public Const _Col_TypeIsar_TbItemHokmBazneshastegiConfirmed As String = "Col811"
    Public Const _Col_Shoghl_Herfei As String = "Col834"
    Public Const _Col_RotbeHerfei As String = "Col831"

    Public Const _Col_FogholAdeNeshanhaiDolai As String = "Col896"
    Public Const _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Col897"
    Public Const _Col_HadeaghlDaryafti As String = "Col898"
    Public Const _Col_TafavotBandYe98 As String = "Col899"
    Public Const _Col_Score_TafavotBandYe98 As String = "Col901"
    Public Const _Col_Score_Vige As String = "Col934"
    Public Const _Col_Score_Tadil As String = "Col942"
    Public Const _Col_Aelemandi As String = "Col943"
    Public Const _Col_Olad As String = "Col944"
    Public Const _Col_ToseaYafteh As String = "Col945"
    Public Const _Col_BadiAbohava As String = "Col946"

    Public Const _Col_Score_Shoghl As String = "Col947"
    Public Const _Col_Score_Shoghl_Herfei As String = "Col948"
    Public Const _Col_Score_FogholadeModiriat As String = "Col949"
    Public Const _Col_Score_Shaghel As String = "Col950"
    Public Const _Col_Score_FogholadeIsargari As String = "Col951"
    Public Const _Col_Score_FogholadeShoghl As String = "Col952"
    Public Const _Col_Score_FogholadeSakhtiKar As String = "Col953"
    Public Const _Col_Score_KhGang As String = "Col954"

    Public Const _Col_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Col955"
    Public Const _Col_Score_FogholAdeNeshanhaiDolai As String = "Col956"
    Public Const _Col_Score_Aelemandi As String = "Col957"
    Public Const _Col_Score_Olad As String = "Col958"
    ''' <summary>
    ''' GradeRotbe, Course and TafavotTatbighMaghamat take Col959 to Col961, directly after the
    ''' score run that ends at Col958.
    ''' </summary>
    Public Const _Col_GradeRotbe As String = "Col959"
    Public Const _Col_Course As String = "Col960"
    Public Const _Col_TafavotTatbighMaghamat As String = "Col961"

    Public Const _Col_ChildNo As String = "Col964"
    Public Const _Col_Rank As String = "Col1052"

    Public Const _Col_Tarmim As String = "Col1053"
    Public Const _Col_Score_Tarmim As String = "Col1054"
    Public Const _Col_FogholadeTakhassosi As String = "Col2238"
    Public Const _Col_Score_FogholadeTakhassosi As String = "Col2239"
    Public Const _Col_FogholadeKhas As String = "Col2240"
    Public Const _Col_Score_FogholadeKhas As String = "Col2241"
    Public Const _Col_FogholadeMashaghelKhadamati As String = "Col2242"
    Public Const _Col_Score_FogholadeMashaghelKhadamati As String = "Col2243"

    Public Const _Col_Rotbebandi As String = "Col1056"
    Public Const _Col_Score_RotbeBandi As String = "Col1057"
    Public Const _Col_EventCode As String = "Col1062"
    Public Const _Col_DtTimeModified As String = "Col1067"
    Public Const _Col_DtSodor As String = "Col1071"
    Public Const _Col_NoSodor As String = "Col1072"
    Public Const _Col_Madrak As String = "Col1075"
    Public Const _Col_ReshteMadrak As String = "Col1076"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "Col1077"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "Col1186"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "Col1187"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "Col1188"
    Public Const _Col_FogholadeHemayatGhazai As String = "Col2000"
    Public Const _Col_Score_FogholadeHemayatGhazai As String = "Col2001"
    Public Const _Col_TafavotTatbigh_J_1_B_Alef_T_12_1403 As String = "Col2154"

#End Region


#Region "declare "

    ''' <summary>
    ''' Every new instance starts with the full column set and no rows.
    ''' </summary>
    Public Sub New()
        ' The columns exist as soon as the object is built. A later Load or Fill into it then
        ' matches result columns to these logical names by name and reuses the existing columns.
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Column order here sets the ordinals of this DataTable. The select list in _GetSqlCommand
    ''' uses a different order, so values must be matched to columns by name, never by position.
    ''' </summary>
    Sub _BuildTable()
        ' _BuildTable is public and adds columns without checking whether they already exist.
        ' Calling it a second time on the same instance makes the column collection throw
        ' DuplicateNameException at the first name that is already present.
        TableName = _TablesName

        ' Columns added without a type get the DataColumn default type, String. This covers IDs,
        ' dates and the Fi_ amounts, even though InfoTable holds most of these as Int64.
        Columns.Add(_ID_TbHokmBazneshastegiConfirmed_ForForm580)
        ' With the line above, this makes Columns(0) the row's own ID and Columns(1) the person
        ' ID. In the default select list the first result column is
        ' Fi_TafavotTatbighHedeaghlAfzayesh, so a copy by position would put that amount into the
        ' ID column.
        Columns.Add(_ID_TbPrs)
        Columns.Add(_DtStart)
        Columns.Add(_DtEnd)
        Columns.Add(_Per)
        Columns.Add(_Tabaghe)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_PerfectTalent)
        Columns.Add(_Post)
        ' The four decree-issue fields come early in the table but last in the select list. This
        ' is one more place where ordinals and result positions differ.
        Columns.Add(_NoSodor)
        Columns.Add(_DtSodor)
        Columns.Add(_Madrak)
        Columns.Add(_ReshteMadrak)
        ' In _LastYears mode this column receives the sum of Shoghl and Shoghl_Herfei rather than
        ' the stored Shoghl alone. For example, 300 and 50 load here as 350.
        Columns.Add(_Shoghl)
        Columns.Add(_FogholadeModiriat)
        Columns.Add(_Shaghel)
        ' In _LastYears mode this column holds the five-part sum. In every other mode it holds
        ' only the value stored in Col684.
        Columns.Add(_TafavotTatbigh)
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1402)
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1401)
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1400)
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1399)
        Columns.Add(_FogholadeIsargari)
        Columns.Add(_KhGang)
        Columns.Add(_Barjestegi)
        Columns.Add(_FogholadeShoghl)
        Columns.Add(_FogholadeSakhtiKar)
        Columns.Add(_Tadil)
        Columns.Add(_FogholadeIsargari51)
        Columns.Add(_MabeoTefavoteT2BandZM87Isaragran)
        Columns.Add(_Vige)
        Columns.Add(_Serial)
        ' A _LastYears result has no columns under these four names, so rows loaded from it leave
        ' these four columns without a value, as DBNull.
        Columns.Add(_TafavotTatbighHedeaghlAfzayesh)
        Columns.Add(_TafavotTatbighIsargaran)
        Columns.Add(_TafavotTatbighModiriat)
        Columns.Add(_AfzayeshJezeBBand11)
        Columns.Add(_Raste_TbItemHokmBazneshastegiConfirmed)
        Columns.Add(_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed)
        Columns.Add(_TypeIsar_TbItemHokmBazneshastegiConfirmed)
        Columns.Add(_RotbeHerfei)
        ' Rows loaded from a _LastYears result leave this column without a value, because its
        ' amount is folded into Fi_Shoghl.
        Columns.Add(_Shoghl_Herfei)

        Columns.Add(_FogholAdeNeshanhaiDolai)
        Columns.Add(_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        ' This score column is untyped, so it stores text, while the other Score columns below are
        ' Double. InfoTable holds this one as Double.
        Columns.Add(_Score_TafavotBandYe98)
        Columns.Add(_HadeaghlDaryafti)
        Columns.Add(_TafavotBandYe98)
        ' Also untyped (String), although InfoTable holds it as Double.
        Columns.Add(_Score_Tadil)
        Columns.Add(_Aelemandi)
        Columns.Add(_Olad)
        Columns.Add(_Tarmim)

        Columns.Add(_FogholadeTakhassosi)
        Columns.Add(_FogholadeKhas)
        Columns.Add(_FogholadeMashaghelKhadamati)

        Columns.Add(_ToseaYafteh)
        Columns.Add(_BadiAbohava)
        ' The column is named by its text, "Fi_FogholadeRotbeBandi", which is the same alias the
        ' select list gives Col1056. That shared text is how the loaded value lands in this
        ' column.
        Columns.Add(_Rotbebandi)
        Columns.Add(_FogholadeHemayatGhazai)

        ' Untyped as well, unlike the Double scores that follow. InfoTable keeps it as Int64.
        Columns.Add(_Score_RotbeBandi)

        ' These scores are typed Double, so a stored value must convert to a number when a row is
        ' loaded. Text that does not parse raises an error instead of being kept as text.
        Columns.Add(_Score_Shoghl, GetType(Double))
        Columns.Add(_Score_Shoghl_Herfei, GetType(Double))
        Columns.Add(_Score_FogholadeModiriat, GetType(Double))
        Columns.Add(_Score_Shaghel, GetType(Double))
        Columns.Add(_Score_FogholadeIsargari, GetType(Double))
        Columns.Add(_Score_FogholadeShoghl, GetType(Double))
        Columns.Add(_Score_FogholadeSakhtiKar, GetType(Double))
        Columns.Add(_Score_KhGang, GetType(Double))

        Columns.Add(_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, GetType(Double))
        Columns.Add(_Score_FogholAdeNeshanhaiDolai, GetType(Double))
        Columns.Add(_Score_Aelemandi, GetType(Double))
        Columns.Add(_Score_Olad, GetType(Double))
        ' Tarmim and the three Fogholade scores join the Double scores, while their amounts, added
        ' further up, are untyped text. Each amount and its score in these pairs are held in
        ' different types.
        Columns.Add(_Score_Tarmim, GetType(Double))
        Columns.Add(_Score_FogholadeTakhassosi, GetType(Double))
        Columns.Add(_Score_FogholadeKhas, GetType(Double))
        Columns.Add(_Score_FogholadeMashaghelKhadamati, GetType(Double))

        ' The HemayatGhazai score is Double even though its amount, added earlier, is text.
        Columns.Add(_Score_FogholadeHemayatGhazai, GetType(Double))

        ' These last columns are untyped text. InfoTable holds _DtTimeModified as Int64 and
        ' _EventCode as Int32, so moving a value between the two needs a conversion.
        Columns.Add(_GradeRotbe)
        Columns.Add(_Course)
        Columns.Add(_TafavotTatbighMaghamat)
        Columns.Add(_ChildNo)
        Columns.Add(_Rank)
        Columns.Add(_EventCode)
        Columns.Add(_DtTimeModified)
        ' Untyped (String). InfoTable has no field for this value.
        Columns.Add(_Score_Vige)

    End Sub
    ''' <summary>
    ''' Maps a logical name to its physical column, for example _Shoghl ("Fi_Shoghl") to "Col681".
    ''' The input must be the logical text exactly. Any other string, including a physical name or
    ''' Nothing, matches no Case, and the function then returns Nothing because no value was
    ''' assigned.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String

        ' Each logical constant must appear in one Case only. A second Case with the same text
        ' could never be reached, since the first match wins.
        Select Case _str
            ' The Case order follows neither _BuildTable nor the select list. Order has no effect
            ' on results because no two labels share a text. Each matched Case assigns the
            ' function's own name, and that assignment is the value returned.
            Case _Barjestegi
                _ColumnName = _Col_Barjestegi
                Exit Function
            Case _DtEnd
                _ColumnName = _Col_DtEnd
                Exit Function
            Case _DtStart
                _ColumnName = _Col_DtStart
                Exit Function
            Case _FogholadeSakhtiKar
                _ColumnName = _Col_FogholadeSakhtiKar
                Exit Function
            Case _FogholadeShoghl
                _ColumnName = _Col_FogholadeShoghl
                Exit Function
            Case _FogholadeIsargari
                _ColumnName = _Col_FogholadeIsargari
                Exit Function
            Case _KhGang
                _ColumnName = _Col_KhGang
                Exit Function
            Case _FogholadeModiriat
                _ColumnName = _Col_FogholadeModiriat
                Exit Function
            ' For example, _ColumnName("Per") returns "Col677", while _ColumnName("Col677")
            ' returns Nothing, because physical names are never used as Case labels.
            Case _Per

                _ColumnName = _Col_Per
                Exit Function
            Case _Post

                _ColumnName = _Col_Post
                Exit Function

            Case _RotbehShoghli

                _ColumnName = _Col_RotbehShoghli
                Exit Function
            Case _PerfectTalent

                _ColumnName = _Col_PerfectTalent
                Exit Function
            Case _FogholadeIsargari51

                _ColumnName = _Col_FogholadeIsargari51
                Exit Function

            Case _MabeoTefavoteT2BandZM87Isaragran
                _ColumnName = _Col_MabeoTefavoteT2BandZM87Isaragran
                Exit Function

            Case _Shaghel
                _ColumnName = _Col_Shaghel
                Exit Function
            ' The label is the text "Fi_Shoghl", so _ColumnName("Fi_Shoghl") returns "Col681"
            ' while _ColumnName("Shoghl") matches nothing and returns Nothing.
            Case _Shoghl
                _ColumnName = _Col_Shoghl
                Exit Function
            Case _Tabaghe
                _ColumnName = _Col_Tabaghe
                Exit Function
            Case _Tadil
                _ColumnName = _Col_Tadil
                Exit Function
            Case _TafavotTatbigh
                _ColumnName = _Col_TafavotTatbigh
                Exit Function
            ' The four year variants map one to one: 1402 to Col1077, 1401 to Col1186, 1400 to
            ' Col1187 and 1399 to Col1188.
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1402
                _ColumnName = _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402
                Exit Function
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1401
                _ColumnName = _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401
                Exit Function
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1400
                _ColumnName = _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400
                Exit Function
            Case _TafavotTatbigh_J_1_B_Alef_T_12_1399
                _ColumnName = _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399
                Exit Function

            Case _Vige
                _ColumnName = _Col_Vige
                Exit Function
            Case _Serial
                _ColumnName = _Col_Serial
                Exit Function
            Case _ID_TbPrs
                _ColumnName = _Col_ID_TbPrs
                Exit Function
            Case _TafavotTatbighHedeaghlAfzayesh
                _ColumnName = _Col_TafavotTatbighHedeaghlAfzayesh
                Exit Function
            Case _TafavotTatbighIsargaran
                _ColumnName = _Col_TafavotTatbighIsargaran
                Exit Function
            Case _TafavotTatbighModiriat
                _ColumnName = _Col_TafavotTatbighModiriat
                Exit Function
            Case _AfzayeshJezeBBand11
                _ColumnName = _Col_AfzayeshJezeBBand11
                Exit Function
            ' The row's own ID maps to Col694, which lies far from _ID_TbPrs at Col674.
            Case _ID_TbHokmBazneshastegiConfirmed_ForForm580
                _ColumnName = _Col_ID_TbHokmBazneshastegiConfirmed_ForForm580
                Exit Function
            Case _Raste_TbItemHokmBazneshastegiConfirmed
                _ColumnName = _Col_Raste_TbItemHokmBazneshastegiConfirmed
                Exit Function
            Case _TypeEstekhdam_TbItemHokmBazneshastegiConfirmed
                _ColumnName = _Col_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed
                Exit Function
            Case _TypeIsar_TbItemHokmBazneshastegiConfirmed
                _ColumnName = _Col_TypeIsar_TbItemHokmBazneshastegiConfirmed
                Exit Function
            Case _RotbeHerfei
                _ColumnName = _Col_RotbeHerfei
                Exit Function
            Case _Shoghl_Herfei
                _ColumnName = _Col_Shoghl_Herfei
                Exit Function
            Case _FogholAdeNeshanhaiDolai
                _ColumnName = _Col_FogholAdeNeshanhaiDolai
                Exit Function
            Case _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                _ColumnName = _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Exit Function
            Case _Score_TafavotBandYe98
                _ColumnName = _Col_Score_TafavotBandYe98
                Exit Function
            Case _HadeaghlDaryafti
                _ColumnName = _Col_HadeaghlDaryafti
                Exit Function
            Case _TafavotBandYe98
                _ColumnName = _Col_TafavotBandYe98
                Exit Function
            Case _Score_Tadil
                _ColumnName = _Col_Score_Tadil
                Exit Function

            Case _Aelemandi
                _ColumnName = _Col_Aelemandi
                Exit Function
            Case _Olad
                _ColumnName = _Col_Olad
                Exit Function
            Case _BadiAbohava
                _ColumnName = _Col_BadiAbohava
                Exit Function
            Case _ToseaYafteh
                _ColumnName = _Col_ToseaYafteh
                Exit Function
            ' The score cases in this stretch map onto the consecutive run from Col947 to Col958.
            ' For example, _Score_KhGang gives Col954.
            Case _Score_Shoghl
                _ColumnName = _Col_Score_Shoghl
                Exit Function
            Case _Score_Shoghl_Herfei
                _ColumnName = _Col_Score_Shoghl_Herfei
                Exit Function
            Case _Score_FogholadeModiriat
                _ColumnName = _Col_Score_FogholadeModiriat
                Exit Function
            Case _Score_Shaghel
                _ColumnName = _Col_Score_Shaghel
                Exit Function
            Case _Score_FogholadeIsargari
                _ColumnName = _Col_Score_FogholadeIsargari
                Exit Function

            Case _Score_FogholadeShoghl
                _ColumnName = _Col_Score_FogholadeShoghl
                Exit Function

            Case _Score_FogholadeSakhtiKar
                _ColumnName = _Col_Score_FogholadeSakhtiKar
                Exit Function
            Case _Score_KhGang
                _ColumnName = _Col_Score_KhGang
                Exit Function
            Case _Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                _ColumnName = _Col_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Exit Function
            Case _Score_FogholAdeNeshanhaiDolai
                _ColumnName = _Col_Score_FogholAdeNeshanhaiDolai
                Exit Function
            Case _Score_Aelemandi
                _ColumnName = _Col_Score_Aelemandi
                Exit Function
            Case _Score_Olad
                _ColumnName = _Col_Score_Olad
                Exit Function
            ' ChildNo gives Col964, just after the Col959 to Col961 trio handled below.
            Case _ChildNo
                _ColumnName = _Col_ChildNo
                Exit Function

            Case _GradeRotbe
                _ColumnName = _Col_GradeRotbe
                Exit Function
            Case _Course
                _ColumnName = _Col_Course
                Exit Function
            Case _TafavotTatbighMaghamat
                _ColumnName = _Col_TafavotTatbighMaghamat
                Exit Function

            ' A score Case may come before its amount Case, as here, because each label matches
            ' only its own exact text.
            Case _Score_Tarmim
                _ColumnName = _Col_Score_Tarmim
                Exit Function
            Case _Tarmim
                _ColumnName = _Col_Tarmim
                Exit Function

            Case _Score_FogholadeTakhassosi
                _ColumnName = _Col_Score_FogholadeTakhassosi
                Exit Function

            Case _FogholadeTakhassosi
                _ColumnName = _Col_FogholadeTakhassosi
                Exit Function
            Case _Score_FogholadeKhas
                _ColumnName = _Col_Score_FogholadeKhas
                Exit Function

            Case _FogholadeKhas
                _ColumnName = _Col_FogholadeKhas
                Exit Function


            Case _Score_FogholadeMashaghelKhadamati
                _ColumnName = _Col_Score_FogholadeMashaghelKhadamati
                Exit Function

            Case _FogholadeMashaghelKhadamati
                _ColumnName = _Col_FogholadeMashaghelKhadamati
                Exit Function


            ' This label matches "Fi_FogholadeRotbeBandi" and returns Col1056. The next Case
            ' matches "Score_FogholadeRotbeBandi" and returns Col1057.
            Case _Rotbebandi
                _ColumnName = _Col_Rotbebandi
                Exit Function

            Case _Score_RotbeBandi
                _ColumnName = _Col_Score_RotbeBandi
                Exit Function

            Case _Rank
                _ColumnName = _Col_Rank
                Exit Function
            Case _EventCode
                _ColumnName = _Col_EventCode
                Exit Function
            Case _DtTimeModified
                _ColumnName = _Col_DtTimeModified
                Exit Function
            Case _DtSodor
                _ColumnName = _Col_DtSodor
                Exit Function
            Case _NoSodor
                _ColumnName = _Col_NoSodor
                Exit Function
            Case _Madrak
                _ColumnName = _Col_Madrak
                Exit Function
            Case _ReshteMadrak
                _ColumnName = _Col_ReshteMadrak
                Exit Function
            ' _Score_Vige still maps to Col934 even though InfoTable has no field to hold it.
            Case _Score_Vige
                _ColumnName = _Col_Score_Vige
                Exit Function

            Case _FogholadeHemayatGhazai
                _ColumnName = _Col_FogholadeHemayatGhazai
                Exit Function
            ' A new field needs its Case here. Without one, _ColumnName returns Nothing for that
            ' name while _BuildTable and the select list still handle it, so the gap shows only
            ' when a caller asks for that name.
            Case _Score_FogholadeHemayatGhazai
                _ColumnName = _Col_Score_FogholadeHemayatGhazai
                Exit Function

        End Select
    End Function
    ''' <summary>
    ''' One decree row in memory. Each value field has a matching _Update_ flag that starts at _No,
    ''' marking which fields were changed and should be written. Numeric fields default to 0 and
    ''' text fields to String.Empty, not Nothing.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Every member of InfoTable is a plain public field with no property logic. Assigning a
        ''' value never changes its _Update_ flag, so a caller that changes a value must also set
        ''' the matching flag itself.
        ''' </summary>
        Public _FogholAdeNeshanhaiDolai As Int64 = 0
        Public _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Int64 = 0
        ''' <summary>
        ''' The score is held as Double here, while its DataTable column is untyped text, so the
        ''' caller converts between the two.
        ''' </summary>
        Public _Score_TafavotBandYe98 As Double = 0
        Public _HadeaghlDaryafti As Int64 = 0
        Public _TafavotBandYe98 As Int64 = 0
        ''' <summary>
        ''' Update flags for the fields just above. _Score_TafavotBandYe98 has two flags, this _Hokm
        ''' one and _Update_Score_TafavotBandYe98 further down. Setting one does not set the other.
        ''' </summary>
        Public _Update_FogholAdeNeshanhaiDolai As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_TafavotBandYe98_Hokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_HadeaghlDaryafti As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotBandYe98 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' IDs and most amounts are Int64, while Raste, TypeEstekhdam, TypeIsar and _EventCode are
        ''' Int32. Reading a larger stored number into the Int32 fields overflows.
        ''' </summary>
        Public _ID_TbPrs As Int64 = 0
        Public _ID_TbHokmBazneshastegiConfirmed_ForForm580 As Int64 = 0
        ''' <summary>
        ''' The dates are kept as text, as in the untyped DataTable columns, and are not parsed
        ''' here.
        ''' </summary>
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Per As Int64 = 0
        Public _Tabaghe As Int64 = 0
        ''' <summary>
        ''' This field has no initializer but still starts at 0, since an Int64 field defaults to
        ''' zero.
        ''' </summary>
        Public _RotbehShoghli As Int64
        Public _PerfectTalent As Int64 = 0
        ''' <summary>
        ''' These text fields start as String.Empty, so on this object an unset text field looks the
        ''' same as an empty stored string.
        ''' </summary>
        Public _Post As String = String.Empty
        Public _NoSodor As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Shoghl As Int64 = 0
        Public _FogholadeModiriat As Int64 = 0
        Public _Shaghel As Int64 = 0
        Public _TafavotTatbigh As Int64 = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1402 As Int64 = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1401 As Int64 = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1400 As Int64 = 0
        Public _TafavotTatbigh_J_1_B_Alef_T_12_1399 As Int64 = 0
        Public _FogholadeIsargari As Int64 = 0
        Public _KhGang As Int64 = 0
        Public _Barjestegi As Int64 = 0
        Public _FogholadeShoghl As Int64 = 0
        Public _FogholadeSakhtiKar As Int64 = 0
        Public _Tadil As Int64 = 0
        Public _FogholadeIsargari51 As Int64 = 0
        Public _MabeoTefavoteT2BandZM87Isaragran As Int64 = 0
        Public _Vige As Int64 = 0
        Public _Shoghl_Herfei As Int64 = 0
        Public _TafavotTatbighHedeaghlAfzayesh As Int64 = 0
        Public _TafavotTatbighIsargaran As Int64 = 0
        Public _TafavotTatbighModiriat As Int64 = 0
        Public _AfzayeshJezeBBand11 As Int64 = 0
        Public _Serial As Int64 = 0
        Public _Raste_TbItemHokmBazneshastegiConfirmed As Int32 = 0
        Public _TypeEstekhdam_TbItemHokmBazneshastegiConfirmed As Int32 = 0
        Public _TypeIsar_TbItemHokmBazneshastegiConfirmed As Int32 = 0
        Public _RotbeHerfei As Int64 = 0
        ''' <summary>
        ''' Defaults to _None. In _GetSqlCommand, _None selects every field as its own column.
        ''' </summary>
        Public _selection As Selection = Selection._None
        Public _Score_Tadil As Double = 0
        Public _Aelemandi As Int64 = 0
        Public _Olad As Int64 = 0
        Public _ToseaYafteh As Int64 = 0
        Public _BadiAbohava As Int64 = 0
        ''' <summary>
        ''' These four amounts have no initializer, yet each starts at 0 by the Int64 default.
        ''' </summary>
        Public _Tarmim As Int64
        Public _FogholadeTakhassosi As Int64
        Public _FogholadeKhas As Int64
        Public _FogholadeMashaghelKhadamati As Int64
        Public _Score_Shoghl As Double = 0
        Public _Score_Shoghl_Herfei As Double = 0
        Public _Score_FogholadeModiriat As Double = 0
        Public _Score_Shaghel As Double = 0
        Public _Score_FogholadeIsargari As Double = 0
        Public _Score_FogholadeShoghl As Double = 0
        Public _Score_FogholadeSakhtiKar As Double = 0
        Public _Score_KhGang As Double = 0

        Public _Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Double = 0
        Public _Score_FogholAdeNeshanhaiDolai As Double = 0
        Public _Score_Aelemandi As Double = 0
        Public _Score_Olad As Double = 0
        ''' <summary>
        ''' These four scores have no initializer, yet each starts at 0.0 by the Double default.
        ''' </summary>
        Public _Score_Tarmim As Double
        Public _Score_FogholadeTakhassosi As Double
        Public _Score_FogholadeKhas As Double
        Public _Score_FogholadeMashaghelKhadamati As Double

        Public _GradeRotbe As Int64 = 0
        Public _Course As Int64 = 0
        ''' <summary>
        ''' This field has no initializer, yet it starts at 0 by the Int64 default.
        ''' </summary>
        Public _TafavotTatbighMaghamat As Int64
        Public _ChildNo As Int64 = 0
        Public _Rotbebandi As Int64 = 0
        ''' <summary>
        ''' Unlike the other Score fields, this one is Int64, so it holds whole numbers only.
        ''' </summary>
        Public _Score_RotbeBandi As Int64 = 0
        Public _Rank As Int64 = 0
        Public _EventCode As Int32 = 0
        ''' <summary>
        ''' It is a number here but untyped text in the DataTable, and the date fields above are
        ''' held as text.
        ''' </summary>
        Public _DtTimeModified As Int64 = 0


        ''' <summary>
        ''' These four values and their flags have no column constant. They do not appear in
        ''' _BuildTable, _ColumnName or the select list, so they exist only on this object.
        ''' </summary>
        Public _Last_Fi_Tadil As Int64 = 0
        Public _Last_Fi_TafavotBandYe98 As Int64 = 0
        Public _Max_Score_Tadil As Double = 0
        Public _Max_Score_TafavotBandYe98 As Double = 0

        ''' <summary>
        ''' The amount is Int64 and the score is Double. Only the score's type matches its DataTable
        ''' column, which is typed Double.
        ''' </summary>
        Public _FogholadeHemayatGhazai As Int64 = 0
        Public _Score_FogholadeHemayatGhazai As Double = 0

        ''' <summary>
        ''' Flags for the main fields start here. The row's own ID and _DtTimeModified have no flag
        ''' anywhere in this class.
        ''' </summary>
        Public _Update_ID_TbPrs As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtStart As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEnd As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Per As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tabaghe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbehShoghli As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' This flag has no initializer, so it starts at the member of ClsGlobal._Updated whose
        ''' value is 0.
        ''' </summary>
        Public _Update_PerfectTalent As ClsGlobal._Updated

        Public _Update_Post As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NoSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shaghel As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_KhGang As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Barjestegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeShoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeSakhtiKar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tadil As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeIsargari51 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MabeoTefavoteT2BandZM87Isaragran As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Vige As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighHedeaghlAfzayesh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighIsargaran As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_AfzayeshJezeBBand11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste_TbItemHokmBazneshastegiConfirmed As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsar_TbItemHokmBazneshastegiConfirmed As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_RotbeHerfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shoghl_Herfei As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_Tadil As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_TafavotBandYe98 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Aelemandi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Olad As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tarmim As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_FogholadeTakhassosi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeKhas As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeMashaghelKhadamati As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_ToseaYafteh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BadiAbohava As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_Shoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Shoghl_Herfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Shaghel As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeShoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeSakhtiKar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_KhGang As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholAdeNeshanhaiDolai As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Aelemandi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Olad As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Tarmim As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeTakhassosi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeKhas As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeMashaghelKhadamati As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighMaghamat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rotbebandi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_RotbeBandi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_EventCode As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ReshteMadrak As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The four object-only values have flags too, even though no column or select-list item
        ''' exists for them.
        ''' </summary>
        Public _Update_Last_Fi_Tadil As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Last_Fi_TafavotBandYe98 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Max_Score_Tadil As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Max_Score_TafavotBandYe98 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_FogholadeHemayatGhazai As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeHemayatGhazai As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
    ''' <summary>
    ''' Only _LastYears changes the SQL built in this class. Every other value, _None included,
    ''' produces the same select list.
    ''' </summary>
    Public Enum Selection As Int32
        ''' <summary>
        ''' This is the default for both InfoTable._selection and the parameter of _GetSqlCommand.
        ''' With it the select list has 82 items, one for each DataTable column.
        ''' </summary>
        _None = 0
        _update_DateEnd = 1
        _SortedByDtStart = 2
        ''' <summary>
        ''' With this mode the select list has 77 items: two computed sums and the 75-item shared
        ''' list. The four part amounts and Fi_Shoghl_Herfei are missing from it.
        ''' </summary>
        _LastYears = 3
        ''' <summary>
        ''' This member and the ones after it reach the Case Else branch, so they yield the same
        ''' 82-item list as _None.
        ''' </summary>
        _Form580 = 4
        _ThreeTypeHokm = 5
        _Header_ThreeTypeHokm = 6
        _Header_Form580 = 7
    End Enum
    ''' <summary>
    ''' These members carry fixed numeric codes, not a sequence. Each value must stay as written, so
    ''' do not renumber or reorder them.
    ''' </summary>
    Public Enum [Type] As Int32
        ''' <summary>
        ''' The members are declared out of numeric order, for example 88 before 87. Converting a
        ''' stored number to this enum depends only on the values, not on the declaration order.
        ''' </summary>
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
    End Enum
#End Region

    ''' <summary>
    ''' Builds only the comma-separated column list, without the SELECT keyword, a FROM clause or a
    ''' trailing comma. Every item is aliased to its logical name so result columns line up by name
    ''' with this DataTable. The default, _None, gives the full separate list.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal _Select As Selection = Selection._None) As String
        ' The list grows by plain concatenation, one item per statement, with the mode branch
        ' written first and the shared items after it.
        Dim _sql As String = String.Empty

        ' This branch decides only the first few items. Every mode then appends the same shared
        ' list below it.
        Select Case _Select
            Case Selection._LastYears
                ' In _LastYears mode the five amounts become one value aliased as _TafavotTatbigh.
                ' For example, 100 + NULL + 20 + 0 + 5 yields 125. COALESCE turns a NULL into 0 so
                ' one empty column does not make the whole sum NULL. The four part columns are
                ' then absent from the result under their own names.
                _sql = _sql & "COALESCE(" & _TablesName & "." & _Col_TafavotTatbighHedeaghlAfzayesh & " , 0 ) + "
                _sql = _sql & "COALESCE(" & _TablesName & "." & _Col_TafavotTatbighIsargaran & " , 0 ) + "
                _sql = _sql & "COALESCE(" & _TablesName & "." & _Col_TafavotTatbighModiriat & " , 0 )+ "
                _sql = _sql & "COALESCE(" & _TablesName & "." & _Col_AfzayeshJezeBBand11 & " , 0 ) + "
                ' The sum takes the alias "Fi_TafavotTatbigh", the same name the non-summed mode
                ' uses for Col684 alone. The loaded column therefore has the same name in both
                ' modes but holds different content.
                _sql = _sql & "COALESCE(" & _TablesName & "." & _Col_TafavotTatbigh & " , 0 )  as " & _TafavotTatbigh & ","
                ' In this mode Shoghl and Shoghl_Herfei are also summed into the _Shoghl alias,
                ' for example 300 + NULL gives 300. No _Shoghl_Herfei column is returned, so
                ' readers of a _LastYears result cannot look it up by name.
                _sql = _sql & "COALESCE(" & _TablesName & "." & _Col_Shoghl & " , 0 ) + "
                ' This also ends with a comma, which the shared list needs. The _LastYears result
                ' thus has two computed columns followed by the 75 shared ones.
                _sql = _sql & "COALESCE(" & _TablesName & "." & _Col_Shoghl_Herfei & " , 0 )  as " & _Shoghl & ","

            ' Each of the seven columns comes back as it is stored, NULL included, with no
            ' COALESCE. The sums appear only in _LastYears mode.
            Case Else
                ' These seven items plus the 75 shared ones give 82 result columns, matching the
                ' 82 columns that _BuildTable creates.
                _sql = _sql & _TablesName & "." & _Col_TafavotTatbighHedeaghlAfzayesh & " as " & _TafavotTatbighHedeaghlAfzayesh & ","
                _sql = _sql & _TablesName & "." & _Col_TafavotTatbighIsargaran & " as " & _TafavotTatbighIsargaran & ","
                _sql = _sql & _TablesName & "." & _Col_TafavotTatbighModiriat & " as " & _TafavotTatbighModiriat & ","
                _sql = _sql & _TablesName & "." & _Col_AfzayeshJezeBBand11 & " as " & _AfzayeshJezeBBand11 & ","
                _sql = _sql & _TablesName & "." & _Col_TafavotTatbigh & " as " & _TafavotTatbigh & ","
                ' Col681 and Col834 appear only inside this Select Case, and the shared list never
                ' repeats them. Each physical column is therefore read once, whatever the mode.
                _sql = _sql & _TablesName & "." & _Col_Shoghl & " as " & _Shoghl & ","
                _sql = _sql & _TablesName & "." & _Col_Shoghl_Herfei & " as " & _Shoghl_Herfei & ","

        End Select

        ' This shared list follows either branch. Both branches end their own text with a comma,
        ' so this first item is always separated correctly.
        _sql = _sql & _TablesName & "." & _Col_Barjestegi & " as " & _Barjestegi & ","
        ' Dates come back exactly as stored, with no conversion in SQL, which fits the untyped
        ' DataTable columns they load into.
        _sql = _sql & _TablesName & "." & _Col_DtEnd & " as " & _DtEnd & ","
        _sql = _sql & _TablesName & "." & _Col_DtStart & " as " & _DtStart & ","
        _sql = _sql & _TablesName & "." & _Col_FogholadeSakhtiKar & " as " & _FogholadeSakhtiKar & ","
        _sql = _sql & _TablesName & "." & _Col_FogholadeShoghl & " as " & _FogholadeShoghl & ","
        _sql = _sql & _TablesName & "." & _Col_FogholadeIsargari & " as " & _FogholadeIsargari & ","
        _sql = _sql & _TablesName & "." & _Col_KhGang & " as " & _KhGang & ","
        _sql = _sql & _TablesName & "." & _Col_FogholadeModiriat & " as " & _FogholadeModiriat & ","

        _sql = _sql & _TablesName & "." & _Col_Per & " as " & _Per & ","
        _sql = _sql & _TablesName & "." & _Col_Post & " as " & _Post & ","
        _sql = _sql & _TablesName & "." & _Col_RotbehShoghli & " as " & _RotbehShoghli & ","
        _sql = _sql & _TablesName & "." & _Col_PerfectTalent & " as " & _PerfectTalent & ","


        _sql = _sql & _TablesName & "." & _Col_FogholadeIsargari51 & " as " & _FogholadeIsargari51 & ","
        ' The two IDs sit in the middle of the list. Loading works because the aliases match the
        ' column names, not because of where the items are placed.
        _sql = _sql & _TablesName & "." & _Col_ID_TbHokmBazneshastegiConfirmed_ForForm580 & " as " & _ID_TbHokmBazneshastegiConfirmed_ForForm580 & ","
        _sql = _sql & _TablesName & "." & _Col_ID_TbPrs & " as " & _ID_TbPrs & ","
        _sql = _sql & _TablesName & "." & _Col_MabeoTefavoteT2BandZM87Isaragran & " as " & _MabeoTefavoteT2BandZM87Isaragran & ","

        _sql = _sql & _TablesName & "." & _Col_Shaghel & " as " & _Shaghel & ","
        _sql = _sql & _TablesName & "." & _Col_Tadil & " as " & _Tadil & ","
        _sql = _sql & _TablesName & "." & _Col_Tabaghe & " as " & _Tabaghe & ","
        _sql = _sql & _TablesName & "." & _Col_RotbeHerfei & " as " & _RotbeHerfei & ","

        _sql = _sql & _TablesName & "." & _Col_Serial & " as " & _Serial & ","
        _sql = _sql & _TablesName & "." & _Col_Raste_TbItemHokmBazneshastegiConfirmed & " as " & _Raste_TbItemHokmBazneshastegiConfirmed & ","
        _sql = _sql & _TablesName & "." & _Col_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed & " as " & _TypeEstekhdam_TbItemHokmBazneshastegiConfirmed & ","
        _sql = _sql & _TablesName & "." & _Col_TypeIsar_TbItemHokmBazneshastegiConfirmed & " as " & _TypeIsar_TbItemHokmBazneshastegiConfirmed & ","
        _sql = _sql & _TablesName & "." & _Col_Vige & " as " & _Vige & ","
        _sql = _sql & _TablesName & "." & _Col_FogholAdeNeshanhaiDolai & " as " & _FogholAdeNeshanhaiDolai & ","
        _sql = _sql & _TablesName & "." & _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 & " as " & _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 & ","
        ' Col901 loads into an untyped column, so this score arrives as text, unlike the Double
        ' scores further down.
        _sql = _sql & _TablesName & "." & _Col_Score_TafavotBandYe98 & " as " & _Score_TafavotBandYe98 & ","
        _sql = _sql & _TablesName & "." & _Col_HadeaghlDaryafti & " as " & _HadeaghlDaryafti & ","
        _sql = _sql & _TablesName & "." & _Col_TafavotBandYe98 & " as " & _TafavotBandYe98 & ","
        _sql = _sql & _TablesName & "." & _Col_Score_Tadil & " as " & _Score_Tadil & ","
        _sql = _sql & _TablesName & "." & _Col_Aelemandi & " as " & _Aelemandi & ","
        _sql = _sql & _TablesName & "." & _Col_Olad & " as " & _Olad & ","
        _sql = _sql & _TablesName & "." & _Col_Tarmim & " as " & _Tarmim & ","

        _sql = _sql & _TablesName & "." & _Col_FogholadeTakhassosi & " as " & _FogholadeTakhassosi & ","
        _sql = _sql & _TablesName & "." & _Col_FogholadeKhas & " as " & _FogholadeKhas & ","
        _sql = _sql & _TablesName & "." & _Col_FogholadeMashaghelKhadamati & " as " & _FogholadeMashaghelKhadamati & ","

        ' Col1056 is aliased "Fi_FogholadeRotbeBandi", the same text as the DataTable column, not
        ' "Fi_Rotbebandi".
        _sql = _sql & _TablesName & "." & _Col_Rotbebandi & " as " & _Rotbebandi & ","
        _sql = _sql & _TablesName & "." & _Col_BadiAbohava & " as " & _BadiAbohava & ","


        _sql = _sql & _TablesName & "." & _Col_ToseaYafteh & " as " & _ToseaYafteh & ","

        ' This run of scores loads into Double columns. A stored value that does not convert to a
        ' number makes the load fail, and a NULL arrives as DBNull.
        _sql = _sql & _TablesName & "." & _Col_Score_Shoghl & " as " & _Score_Shoghl & ","
        _sql = _sql & _TablesName & "." & _Col_Score_Shoghl_Herfei & " as " & _Score_Shoghl_Herfei & ","
        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeModiriat & " as " & _Score_FogholadeModiriat & ","
        _sql = _sql & _TablesName & "." & _Col_Score_Shaghel & " as " & _Score_Shaghel & ","
        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeIsargari & " as " & _Score_FogholadeIsargari & ","

        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeShoghl & " as " & _Score_FogholadeShoghl & ","

        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeSakhtiKar & " as " & _Score_FogholadeSakhtiKar & ","
        _sql = _sql & _TablesName & "." & _Col_Score_KhGang & " as " & _Score_KhGang & ","
        _sql = _sql & _TablesName & "." & _Col_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 & " as " & _Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 & ","
        _sql = _sql & _TablesName & "." & _Col_Score_FogholAdeNeshanhaiDolai & " as " & _Score_FogholAdeNeshanhaiDolai & ","
        _sql = _sql & _TablesName & "." & _Col_Score_Aelemandi & " as " & _Score_Aelemandi & ","
        _sql = _sql & _TablesName & "." & _Col_Score_Olad & " as " & _Score_Olad & ","

        _sql = _sql & _TablesName & "." & _Col_Score_Tarmim & " as " & _Score_Tarmim & ","
        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeTakhassosi & " as " & _Score_FogholadeTakhassosi & ","
        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeKhas & " as " & _Score_FogholadeKhas & ","
        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeMashaghelKhadamati & " as " & _Score_FogholadeMashaghelKhadamati & ","


        ' Both scores load into untyped columns, so they arrive as text.
        _sql = _sql & _TablesName & "." & _Col_Score_RotbeBandi & " as " & _Score_RotbeBandi & ","
        _sql = _sql & _TablesName & "." & _Col_Score_Vige & " as " & _Score_Vige & ","
        _sql = _sql & _TablesName & "." & _Col_GradeRotbe & " as " & _GradeRotbe & ","
        _sql = _sql & _TablesName & "." & _Col_Course & " as " & _Course & ","
        _sql = _sql & _TablesName & "." & _Col_TafavotTatbighMaghamat & " as " & _TafavotTatbighMaghamat & ","
        _sql = _sql & _TablesName & "." & _Col_ChildNo & " as " & _ChildNo & ","
        _sql = _sql & _TablesName & "." & _Col_Rank & " as " & _Rank & ","
        _sql = _sql & _TablesName & "." & _Col_EventCode & " as " & _EventCode & ","
        ' DtTimeModified loads as text even though InfoTable holds it as Int64.
        _sql = _sql & _TablesName & "." & _Col_DtTimeModified & " as " & _DtTimeModified & ","
        _sql = _sql & _TablesName & "." & _Col_NoSodor & " as " & _NoSodor & ","
        _sql = _sql & _TablesName & "." & _Col_DtSodor & " as " & _DtSodor & ","
        _sql = _sql & _TablesName & "." & _Col_Madrak & " as " & _Madrak & ","
        _sql = _sql & _TablesName & "." & _Col_ReshteMadrak & " as " & _ReshteMadrak & ","
        ' The four year variants read Col1077, Col1186, Col1187 and Col1188 under their unprefixed
        ' names.
        _sql = _sql & _TablesName & "." & _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402 & " as " & _TafavotTatbigh_J_1_B_Alef_T_12_1402 & ","
        _sql = _sql & _TablesName & "." & _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401 & " as " & _TafavotTatbigh_J_1_B_Alef_T_12_1401 & ","
        _sql = _sql & _TablesName & "." & _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400 & " as " & _TafavotTatbigh_J_1_B_Alef_T_12_1400 & ","
        _sql = _sql & _TablesName & "." & _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399 & " as " & _TafavotTatbigh_J_1_B_Alef_T_12_1399 & ","
        ' This is the second-to-last item, so it still ends with a comma. The final item on the
        ' next line has none.
        _sql = _sql & _TablesName & "." & _Col_FogholadeHemayatGhazai & " as " & _FogholadeHemayatGhazai & ","
        ' The last item has no trailing comma. When appending a field after it, put a comma on
        ' this line and leave none on the new last line, or the statement will not parse.
        _sql = _sql & _TablesName & "." & _Col_Score_FogholadeHemayatGhazai & " as " & _Score_FogholadeHemayatGhazai

        ' The text is plain concatenation of constants and contains no caller input.
        Return _sql
    End Function


End Class
