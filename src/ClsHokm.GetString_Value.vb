' Maps each member of the _Columns_HokmLastTwoYear enum to one of two strings through a single
' shared function, so no table instance or shared state is involved. With the default index of
' zero the result is a literal of the form "ColNNN as Alias", shaped as one item of a SQL select
' list that gives a numbered column a readable alias. With any other index the result is the _Col_
' member named by the matching Case, returned as the function's String result. Two parallel Select
' Case tables supply these answers and list the same enum members, and a member missing from the
' chosen table yields Nothing.
Imports misarel.ClsGlobal
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class ClsHokm
    Inherits System.Data.DataTable

#Region "Getting Columns Value as String"

    ''' <summary>
    ''' Shared, so it reads no row or column of the DataTable that ClsHokm inherits from, and the
    ''' result depends only on the two arguments. The If on the index picks a table, a Select Case
    ''' over the enum then picks the entry, and each Case returns at once, so nothing after a
    ''' matching Case runs.
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Columns_HokmLastTwoYear As _Columns_HokmLastTwoYear, _
                                                   Optional ByVal _Var_Index As Integer = 0) As String
        If _Var_Index = 0 Then
            ' Each Case returns a fixed literal in which both the number after Col and the alias
            ' after "as" are hard-coded. Renaming an enum member changes neither of them, and
            ' changing a column number or alias means editing this literal by hand.
            Select Case _Var_Columns_HokmLastTwoYear
                ' Worked case: _Barjestegi with the index left at 0 returns "Col123 as
                ' Barjestegi". The same member with index 1 skips this table and returns
                ' _Col_Barjestegi from the Else branch.
                Case _Columns_HokmLastTwoYear._Barjestegi
                    Return "Col123 as Barjestegi"
                Case _Columns_HokmLastTwoYear._DtEnd
                    Return "Col112 as DtEnd"
                ' The alias here is spelled Dtstart with a lower-case s, unlike the member
                ' _DtStart and the constant _Col_DtStart returned in the Else branch. Any
                ' case-sensitive comparison of the alias sees "Dtstart", not "DtStart".
                Case _Columns_HokmLastTwoYear._DtStart
                    Return "Col111 as Dtstart"
                Case _Columns_HokmLastTwoYear._FogholadeSakhtiKar
                    Return "Col125 as FogholadeSakhtiKar"
                Case _Columns_HokmLastTwoYear._FogholadeShoghl
                    Return "Col124 as FogholadeShoghl"
                ' The alias capitalises the G as FogholadeIsarGari while the member is
                ' _FogholadeIsargari. The same spelling recurs in the aliases for
                ' _FogholadeIsargari51 (Col127), _FogholadeIsargari_Hokm (Col908) and
                ' _FogholadeIsargari51_Hokm (Col913).
                Case _Columns_HokmLastTwoYear._FogholadeIsargari
                    Return "Col121 as FogholadeIsarGari"
                Case _Columns_HokmLastTwoYear._KhGang
                    Return "Col122 as KhGang"
                Case _Columns_HokmLastTwoYear._FogholadeModiriat
                    Return "Col118 as FogholadeModiriat"
                ' Paired members share no numbering rule: _MSum reads Col130 while its _Hokm
                ' partner on the next Case reads Col2496. A partner's column number therefore
                ' cannot be derived from the other and must be taken from this table.
                Case _Columns_HokmLastTwoYear._MSum
                    Return "Col130 as MSum"
                Case _Columns_HokmLastTwoYear._MSum_Hokm
                    Return "Col2496 as MSum_Hokm"
                Case _Columns_HokmLastTwoYear._Per
                    Return "Col113 as Per"
                Case _Columns_HokmLastTwoYear._Post
                    Return "Col116 as Post"
                Case _Columns_HokmLastTwoYear._ID_TbPost_Hokm
                    Return "Col2127 as ID_TbPost"
                ' The alias RotbeShoghli differs from the member name _Rotbe, while _Rotbe_Hokm
                ' further down keeps its own name as alias (Col903 as Rotbe_Hokm). Text that looks
                ' this value up by alias has to use RotbeShoghli.
                Case _Columns_HokmLastTwoYear._Rotbe
                    Return "Col115 as RotbeShoghli"
                ' The alias PerfectTalent drops the _Hokm suffix of the member name, as the alias
                ' ID_TbPost does for _ID_TbPost_Hokm just above.
                Case _Columns_HokmLastTwoYear._PerfectTalent_Hokm
                    Return "Col2135 as PerfectTalent"
                Case _Columns_HokmLastTwoYear._Sal
                    Return "Col133 as Sal"
                Case _Columns_HokmLastTwoYear._FogholadeIsargari51
                    Return "Col127 as FogholadeIsarGari51"
                Case _Columns_HokmLastTwoYear._MabeoTefavoteT2BandZM87Isaragran
                    Return "Col128 as MabeoTefavoteT2BandZM87Isaragran"
                Case _Columns_HokmLastTwoYear._Shaghel
                    Return "Col119 as Shaghel"
                Case _Columns_HokmLastTwoYear._Shoghl
                    Return "Col117 as Shoghl"
                Case _Columns_HokmLastTwoYear._Raste
                    Return "Col134 as Raste"
                Case _Columns_HokmLastTwoYear._Tabaghe
                    Return "Col114 as Tabaghe"
                Case _Columns_HokmLastTwoYear._Tadil
                    Return "Col126 as Tadil"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh
                    Return "Col120 as TafavotTatbigh"
                Case _Columns_HokmLastTwoYear._Type
                    Return "Col723 as Type"
                Case _Columns_HokmLastTwoYear._Vige
                    Return "Col129 as Vige"
                Case _Columns_HokmLastTwoYear._TypeEstekhdam_Hokm
                    Return "Col801 as TypeEstekhdam_Hokm"
                Case _Columns_HokmLastTwoYear._TypeIsar_Hokm
                    Return "Col802 as TypeIsar_Hokm"
                Case _Columns_HokmLastTwoYear._RotbeHerfei
                    Return "Col830 as RotbeHerfei"
                Case _Columns_HokmLastTwoYear._Score
                    Return "Col849 as Score"
                Case _Columns_HokmLastTwoYear._TafavotBandYe98
                    Return "Col871 as TafavotBandYe98"
                Case _Columns_HokmLastTwoYear._Aelemandi
                    Return "Col872 as Aelemandi"
                Case _Columns_HokmLastTwoYear._Olad
                    Return "Col873 as Olad"
                ' Column numbers do not follow the order of the Cases: _BadiAbohava returns Col875
                ' and the next Case, _ToseaYafteh, returns Col874. The order of the Cases carries
                ' no meaning, and a new Case can be placed anywhere in the table.
                Case _Columns_HokmLastTwoYear._BadiAbohava
                    Return "Col875 as BadiAbohava"
                Case _Columns_HokmLastTwoYear._ToseaYafteh
                    Return "Col874 as ToseaYafteh"
                Case _Columns_HokmLastTwoYear._GradeRotbe
                    Return "Col876 as GradeRotbe"
                Case _Columns_HokmLastTwoYear._ChildNo
                    Return "Col877 as ChildNo"
                ' The alias is just Show, much shorter than the member name _Show_None_Calc. Text
                ' that reads the value back by alias must use Show.
                Case _Columns_HokmLastTwoYear._Show_None_Calc
                    Return "Col878 as Show"
                Case _Columns_HokmLastTwoYear._Course
                    Return "Col879 as Course"
                Case _Columns_HokmLastTwoYear._Score_Tadil_Hokm
                    Return "Col885 as Score_Tadil_Hokm"
                Case _Columns_HokmLastTwoYear._Fi_Tadil_Calc
                    Return "Col886 as Fi_Tadil_Calc"
                Case _Columns_HokmLastTwoYear._FogholAdeNeshanhaiDolai
                    Return "Col894 as FogholAdeNeshanhaiDolai"
                Case _Columns_HokmLastTwoYear._HadeaghlDaryafti
                    Return "Col893 as HadeaghlDaryafti"
                ' The whole year suffix is kept in the alias. This member has no _Hokm partner in
                ' either table.
                Case _Columns_HokmLastTwoYear._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                    Return "Col895 as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                Case _Columns_HokmLastTwoYear._Score_TafavotBandYe98_Hokm
                    Return "Col900 as Score_TafavotBandYe98_Hokm"
                Case _Columns_HokmLastTwoYear._Tabaghe_Hokm
                    Return "Col902 as Tabaghe_Hokm"
                Case _Columns_HokmLastTwoYear._Rotbe_Hokm
                    Return "Col903 as Rotbe_Hokm"
                Case _Columns_HokmLastTwoYear._Shoghl_Hokm
                    Return "Col904 as Shoghl_Hokm"
                Case _Columns_HokmLastTwoYear._FogholadeModiriat_Hokm
                    Return "Col905 as FogholadeModiriat_Hokm"
                Case _Columns_HokmLastTwoYear._Shaghel_Hokm
                    Return "Col906 as Shaghel_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_Hokm
                    Return "Col907 as TafavotTatbigh_Hokm"
                Case _Columns_HokmLastTwoYear._FogholadeIsargari_Hokm
                    Return "Col908 as FogholadeIsarGari_Hokm"
                Case _Columns_HokmLastTwoYear._KhGang_Hokm
                    Return "Col909 as KhGang_Hokm"
                Case _Columns_HokmLastTwoYear._Barjestegi_Hokm
                    Return "Col910 as Barjestegi_Hokm"
                Case _Columns_HokmLastTwoYear._FogholadeShoghl_Hokm
                    Return "Col911 as FogholadeShoghl_Hokm"
                Case _Columns_HokmLastTwoYear._FogholadeSakhtiKar_Hokm
                    Return "Col912 as FogholadeSakhtiKar_Hokm"
                Case _Columns_HokmLastTwoYear._FogholadeIsargari51_Hokm
                    Return "Col913 as FogholadeIsarGari51_Hokm"
                Case _Columns_HokmLastTwoYear._MabeoTefavoteT2BandZM87Isaragran_Hokm
                    Return "Col914 as MabeoTefavoteT2BandZM87Isaragran_Hokm"
                Case _Columns_HokmLastTwoYear._Vige_Hokm
                    Return "Col915 as Vige_Hokm"
                Case _Columns_HokmLastTwoYear._RotbeHerfei_Hokm
                    Return "Col916 as RotbeHerfei_Hokm"
                Case _Columns_HokmLastTwoYear._Course_Hokm
                    Return "Col922 as Course_Hokm"
                Case _Columns_HokmLastTwoYear._Raste_Hokm
                    Return "Col923 as Raste_Hokm"
                Case _Columns_HokmLastTwoYear._Aelemandi_Hokm
                    Return "Col924 as Aelemandi_Hokm"
                Case _Columns_HokmLastTwoYear._Olad_Hokm
                    Return "Col925 as Olad_Hokm"
                Case _Columns_HokmLastTwoYear._ToseaYafteh_Hokm
                    Return "Col926 as ToseaYafteh_Hokm"
                Case _Columns_HokmLastTwoYear._BadiAbohava_Hokm
                    Return "Col927 as BadiAbohava_Hokm"
                ' For each of the five year-suffixed TafavotTatbigh members, the _Hokm column is
                ' one above the plain one: 1403 is Col2152 and Col2153, 1402 is Col968 and Col969,
                ' 1401 is Col1180 and Col1181, 1400 is Col1182 and Col1183, and 1399 is Col1184
                ' and Col1185. The _Hokm members are listed first here, and the plain ones come
                ' further down.
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm
                    Return "Col2153 as TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
                    Return "Col969 as TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
                    Return "Col1181 as TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
                    Return "Col1183 as TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
                    Return "Col1185 as TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm"
                ' The alias gains a Fogholade prefix, FogholadeRotbeBandi, that the member
                ' _RotbeBandi lacks. The aliases for _RotbeBandi_Hokm and _Score_RotbeBandi carry
                ' the same prefix.
                Case _Columns_HokmLastTwoYear._RotbeBandi
                    Return "Col970 as FogholadeRotbeBandi"
                Case _Columns_HokmLastTwoYear._RotbeBandi_Hokm
                    Return "Col971 as FogholadeRotbeBandi_Hokm"
                Case _Columns_HokmLastTwoYear._Load_From_Personli
                    Return "Col928 as Load_From_Personli"
                Case _Columns_HokmLastTwoYear._Post_Maghamat
                    Return "Col929 as Post_Maghamat"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_Maghamat
                    Return "Col930 as TafavotTatbigh_Maghamat"
                Case _Columns_HokmLastTwoYear._Post_Maghamat_Hokm
                    Return "Col931 as Post_Maghamat_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_Maghamat_Hokm
                    Return "Col932 as TafavotTatbigh_Maghamat_Hokm"
                ' _Score_Vige reads Col933, while the Score_ entry for RotbeBandi two Cases below
                ' reads Col1055. Each Score_ member has its own column, unrelated to the column of
                ' its base member.
                Case _Columns_HokmLastTwoYear._Score_Vige
                    Return "Col933 as Score_Vige"
                Case _Columns_HokmLastTwoYear._Score_RotbeBandi
                    Return "Col1055 as Score_FogholadeRotbeBandi"
                Case _Columns_HokmLastTwoYear._Calculated_Parameter
                    Return "Col938 as Calculated_Parameter"
                Case _Columns_HokmLastTwoYear._Current_Parameter
                    Return "Col939 as Current_Parameter"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1403
                    Return "Col2152 as TafavotTatbigh_J_1_B_Alef_T_12_1403"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1402
                    Return "Col968 as TafavotTatbigh_J_1_B_Alef_T_12_1402"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1401
                    Return "Col1180 as TafavotTatbigh_J_1_B_Alef_T_12_1401"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1400
                    Return "Col1182 as TafavotTatbigh_J_1_B_Alef_T_12_1400"
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1399
                    Return "Col1184 as TafavotTatbigh_J_1_B_Alef_T_12_1399"
                Case _Columns_HokmLastTwoYear._TafavotTatbighSal90
                    Return "Col972 as TafavotTatbighSal90"
                Case _Columns_HokmLastTwoYear._TafavotTatbighKalanshahr
                    Return "Col973 as TafavotTatbighKalanshahr"
                Case _Columns_HokmLastTwoYear._TafavotTatbighSal90_Hokm
                    Return "Col975 as TafavotTatbighSal90_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotTatbighKalanshahr_Hokm
                    Return "Col976 as TafavotTatbighKalanshahr_Hokm"
                ' The six columns Col972 to Col977 run Sal90, Kalanshahr and HemayatGhazai, then
                ' their _Hokm partners in the same order. The Cases list them in a different
                ' order, which has no effect on the result.
                Case _Columns_HokmLastTwoYear._FogholadeHemayatGhazai
                    Return "Col974 as FogholadeHemayatGhazai"
                Case _Columns_HokmLastTwoYear._FogholadeHemayatGhazai_Hokm
                    Return "Col977 as FogholadeHemayatGhazai_Hokm"
                Case _Columns_HokmLastTwoYear._Rank
                    Return "Col1048 as Rank"
                Case _Columns_HokmLastTwoYear._Rank_Hokm
                    Return "Col1049 as Rank_Hokm"
                ' The member name carries 1400, and its partner's name ends in a lower-case hokm,
                ' but both aliases drop the year and read Tarmim and Tarmim_Hokm. Their columns,
                ' Col1050 and Col1051, are adjacent.
                Case _Columns_HokmLastTwoYear._Tarmim1400
                    Return "Col1050 as Tarmim"
                Case _Columns_HokmLastTwoYear._Tarmim1400_hokm
                    Return "Col1051 as Tarmim_Hokm"
                Case _Columns_HokmLastTwoYear._Tadil_Hokm
                    Return "Col1173 as Tadil_Hokm"
                Case _Columns_HokmLastTwoYear._TafavotBandYe98_Hokm
                    Return "Col1174 as TafavotBandYe98_Hokm"
                Case _Columns_HokmLastTwoYear._Last_Tadil_Hokm
                    Return "Col1175 as Last_Tadil_Hokm"
                Case _Columns_HokmLastTwoYear._Last_TafavotBandYe98_Hokm
                    Return "Col1176 as Last_TafavotBandYe98_Hokm"
                ' Here the _Hokm maxima carry the lower numbers, Col1177 and Col1178, and the
                ' plain maxima on the next Cases carry Col2140 and Col2141. This is the reverse of
                ' _MSum, whose plain column is the lower one.
                Case _Columns_HokmLastTwoYear._Max_Score_Tadil_Hokm
                    Return "Col1177 as Max_Score_Tadil_Hokm"
                Case _Columns_HokmLastTwoYear._Max_Score_TafavotBandYe98_Hokm
                    Return "Col1178 as Max_Score_TafavotBandYe98_Hokm"
                Case _Columns_HokmLastTwoYear._Max_Score_Tadil
                    Return "Col2140 as Max_Score_Tadil"
                Case _Columns_HokmLastTwoYear._Max_Score_TafavotBandYe98
                    Return "Col2141 as Max_Score_TafavotBandYe98"
                Case _Columns_HokmLastTwoYear._CodePostHokm_Calrorio
                    ' _CodePostHokm_Calrorio is aliased CodePost_Calrorio, without the Hokm part.
                    Return "Col2121 as CodePost_Calrorio"
                ' The last three families come in groups of four consecutive columns, always in
                ' this order: the plain value, its Score_ entry, the _Hokm value, then its
                ' Score_..._Hokm entry. The groups are Col2148 to Col2151 here, and Col2215 to
                ' Col2218 and Col2225 to Col2228 below.
                Case _Columns_HokmLastTwoYear._FogholadeTakhassosi
                    Return "Col2148 as FogholadeTakhassosi"
                Case _Columns_HokmLastTwoYear._Score_FogholadeTakhassosi
                    Return "Col2149 as Score_FogholadeTakhassosi"
                Case _Columns_HokmLastTwoYear._FogholadeTakhassosi_Hokm
                    Return "Col2150 as FogholadeTakhassosi_Hokm"
                Case _Columns_HokmLastTwoYear._Score_FogholadeTakhassosi_Hokm
                    Return "Col2151 as Score_FogholadeTakhassosi_Hokm"
                ' _Type_For_Form_Hokm stands alone between the groups of four and has no plain
                ' partner in either table.
                Case _Columns_HokmLastTwoYear._Type_For_Form_Hokm
                    Return "Col2172 as Type_For_Form_Hokm"
                Case _Columns_HokmLastTwoYear._FogholadeKhas
                    Return "Col2215 as FogholadeKhas"
                Case _Columns_HokmLastTwoYear._Score_FogholadeKhas
                    Return "Col2216 as Score_FogholadeKhas"
                Case _Columns_HokmLastTwoYear._FogholadeKhas_Hokm
                    Return "Col2217 as FogholadeKhas_Hokm"
                Case _Columns_HokmLastTwoYear._Score_FogholadeKhas_Hokm
                    Return "Col2218 as Score_FogholadeKhas_Hokm"
                Case _Columns_HokmLastTwoYear._FogholadeMashaghelKhadamati
                    Return "Col2225 as FogholadeMashaghelKhadamati"
                Case _Columns_HokmLastTwoYear._Score_FogholadeMashaghelKhadamati
                    Return "Col2226 as Score_FogholadeMashaghelKhadamati"
                Case _Columns_HokmLastTwoYear._FogholadeMashaghelKhadamati_Hokm
                    Return "Col2227 as FogholadeMashaghelKhadamati_Hokm"
                Case _Columns_HokmLastTwoYear._Score_FogholadeMashaghelKhadamati_Hokm
                    ' This is the last Case of the first table. A member added to the enum needs a
                    ' Case here and a matching Case in the Else branch, or one of the two index
                    ' choices returns Nothing for it.
                    Return "Col2228 as Score_FogholadeMashaghelKhadamati_Hokm"

            End Select

            ' Reached only when the member matches no Case, for example an integer cast to the
            ' enum that names no listed member. Nothing is returned rather than an empty string:
            ' in VB, joining it with & yields just the other operand, while calling a String
            ' method on it raises NullReferenceException.
            Return Nothing
        Else
            ' This second table returns, for each member, a _Col_ member whose name follows either
            ' the enum member or its alias, and that value becomes the String result. It lists the
            ' same enum members as the first table, so both index choices cover the same inputs.
            Select Case _Var_Columns_HokmLastTwoYear

                ' Worked case: _Barjestegi with index 1 returns _Col_Barjestegi. Nothing here ties
                ' that value to the Col123 literal in the first table, so editing only one table
                ' lets the two answers for a member disagree.
                Case _Columns_HokmLastTwoYear._Barjestegi
                    Return _Col_Barjestegi
                Case _Columns_HokmLastTwoYear._DtEnd
                    Return _Col_DtEnd
                Case _Columns_HokmLastTwoYear._DtStart
                    Return _Col_DtStart
                Case _Columns_HokmLastTwoYear._FogholadeSakhtiKar
                    Return _Col_FogholadeSakhtiKar
                Case _Columns_HokmLastTwoYear._FogholadeShoghl
                    Return _Col_FogholadeShoghl
                Case _Columns_HokmLastTwoYear._FogholadeIsargari
                    Return _Col_FogholadeIsargari
                Case _Columns_HokmLastTwoYear._KhGang
                    Return _Col_KhGang
                Case _Columns_HokmLastTwoYear._FogholadeModiriat
                    Return _Col_FogholadeModiriat
                Case _Columns_HokmLastTwoYear._MSum
                    Return _Col_MSum
                Case _Columns_HokmLastTwoYear._MSum_Hokm
                    Return _Col_MSum_Hokm
                Case _Columns_HokmLastTwoYear._Per
                    Return _Col_Per
                Case _Columns_HokmLastTwoYear._Post
                    Return _Col_Post
                Case _Columns_HokmLastTwoYear._ID_TbPost_Hokm
                    ' The constant follows the alias, not the member, so _ID_TbPost_Hokm maps to
                    ' _Col_ID_TbPost. The same holds below for _PerfectTalent_Hokm, _Tarmim1400,
                    ' _Tarmim1400_hokm and _CodePostHokm_Calrorio.
                    Return _Col_ID_TbPost
                ' _Rotbe returns _Col_Rotbe, named after the member and not after its alias
                ' RotbeShoghli. Neither the member name nor the alias reliably predicts the
                ' constant, so check the Case itself when reading or adding one.
                Case _Columns_HokmLastTwoYear._Rotbe
                    Return _Col_Rotbe
                Case _Columns_HokmLastTwoYear._PerfectTalent_Hokm
                    Return _Col_PerfectTalent
                Case _Columns_HokmLastTwoYear._Sal
                    Return _Col_Sal
                Case _Columns_HokmLastTwoYear._FogholadeIsargari51
                    Return _Col_FogholadeIsargari51
                Case _Columns_HokmLastTwoYear._MabeoTefavoteT2BandZM87Isaragran
                    Return _Col_MabeoTefavoteT2BandZM87Isaragran
                Case _Columns_HokmLastTwoYear._Shaghel
                    Return _Col_Shaghel
                Case _Columns_HokmLastTwoYear._Shoghl
                    Return _Col_Shoghl
                Case _Columns_HokmLastTwoYear._Raste
                    Return _Col_Raste
                Case _Columns_HokmLastTwoYear._Tabaghe
                    Return _Col_Tabaghe
                Case _Columns_HokmLastTwoYear._Tadil
                    Return _Col_Tadil
                Case _Columns_HokmLastTwoYear._TafavotTatbigh
                    Return _Col_TafavotTatbigh
                Case _Columns_HokmLastTwoYear._Type
                    Return _Col_Type
                Case _Columns_HokmLastTwoYear._Vige
                    Return _Col_Vige
                Case _Columns_HokmLastTwoYear._TypeEstekhdam_Hokm
                    Return _Col_TypeEstekhdam_Hokm
                Case _Columns_HokmLastTwoYear._TypeIsar_Hokm
                    Return _Col_TypeIsar_Hokm
                Case _Columns_HokmLastTwoYear._RotbeHerfei
                    Return _Col_RotbeHerfei
                Case _Columns_HokmLastTwoYear._Score
                    Return _Col_Score
                Case _Columns_HokmLastTwoYear._TafavotBandYe98
                    Return _Col_TafavotBandYe98
                Case _Columns_HokmLastTwoYear._Aelemandi
                    Return _Col_Aelemandi
                Case _Columns_HokmLastTwoYear._Olad
                    Return _Col_Olad
                Case _Columns_HokmLastTwoYear._BadiAbohava
                    Return _Col_BadiAbohava
                Case _Columns_HokmLastTwoYear._ToseaYafteh
                    Return _Col_ToseaYafteh
                Case _Columns_HokmLastTwoYear._GradeRotbe
                    Return _Col_GradeRotbe
                Case _Columns_HokmLastTwoYear._ChildNo
                    Return _Col_ChildNo
                ' _Show_None_Calc likewise returns the constant named after the member, not after
                ' its alias Show.
                Case _Columns_HokmLastTwoYear._Show_None_Calc
                    Return _Col_Show_None_Calc
                Case _Columns_HokmLastTwoYear._Course
                    Return _Col_Course
                Case _Columns_HokmLastTwoYear._Score_Tadil_Hokm
                    Return _Col_Score_Tadil_Hokm
                Case _Columns_HokmLastTwoYear._Fi_Tadil_Calc
                    Return _Col_Fi_Tadil_Calc
                Case _Columns_HokmLastTwoYear._FogholAdeNeshanhaiDolai
                    Return _Col_FogholAdeNeshanhaiDolai
                Case _Columns_HokmLastTwoYear._HadeaghlDaryafti
                    Return _Col_HadeaghlDaryafti
                Case _Columns_HokmLastTwoYear._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                    Return _Col_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                Case _Columns_HokmLastTwoYear._Score_TafavotBandYe98_Hokm
                    Return _Col_Score_TafavotBandYe98_Hokm
                Case _Columns_HokmLastTwoYear._Tabaghe_Hokm
                    Return _Col_Tabaghe_Hokm
                Case _Columns_HokmLastTwoYear._Rotbe_Hokm
                    Return _Col_Rotbe_Hokm
                Case _Columns_HokmLastTwoYear._Shoghl_Hokm
                    Return _Col_Shoghl_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeModiriat_Hokm
                    Return _Col_FogholadeModiriat_Hokm
                Case _Columns_HokmLastTwoYear._Shaghel_Hokm
                    Return _Col_Shaghel_Hokm
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_Hokm
                    Return _Col_TafavotTatbigh_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeIsargari_Hokm
                    Return _Col_FogholadeIsargari_Hokm
                Case _Columns_HokmLastTwoYear._KhGang_Hokm
                    Return _Col_KhGang_Hokm
                Case _Columns_HokmLastTwoYear._Barjestegi_Hokm
                    Return _Col_Barjestegi_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeShoghl_Hokm
                    Return _Col_FogholadeShoghl_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeSakhtiKar_Hokm
                    Return _Col_FogholadeSakhtiKar_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeIsargari51_Hokm
                    Return _Col_FogholadeIsargari51_Hokm
                Case _Columns_HokmLastTwoYear._MabeoTefavoteT2BandZM87Isaragran_Hokm
                    Return _Col_MabeoTefavoteT2BandZM87Isaragran_Hokm
                Case _Columns_HokmLastTwoYear._Vige_Hokm
                    Return _Col_Vige_Hokm
                Case _Columns_HokmLastTwoYear._RotbeHerfei_Hokm
                    Return _Col_RotbeHerfei_Hokm
                Case _Columns_HokmLastTwoYear._Course_Hokm
                    Return _Col_Course_Hokm
                Case _Columns_HokmLastTwoYear._Raste_Hokm
                    Return _Col_Raste_Hokm
                Case _Columns_HokmLastTwoYear._Aelemandi_Hokm
                    Return _Col_Aelemandi_Hokm
                Case _Columns_HokmLastTwoYear._Olad_Hokm
                    Return _Col_Olad_Hokm
                Case _Columns_HokmLastTwoYear._ToseaYafteh_Hokm
                    Return _Col_ToseaYafteh_Hokm
                Case _Columns_HokmLastTwoYear._BadiAbohava_Hokm
                    Return _Col_BadiAbohava_Hokm
                ' Here 1402_Hokm comes before 1403_Hokm, the reverse of the first table. Select
                ' Case tests Cases from top to bottom and stops at the first match, so their order
                ' only matters if two enum members share one underlying value.
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
                ' _RotbeBandi, _RotbeBandi_Hokm and, below, _Score_RotbeBandi return constants
                ' named after the members, without the Fogholade prefix that their aliases carry.
                Case _Columns_HokmLastTwoYear._RotbeBandi
                    Return _Col_RotbeBandi
                Case _Columns_HokmLastTwoYear._RotbeBandi_Hokm
                    Return _Col_RotbeBandi_Hokm
                Case _Columns_HokmLastTwoYear._Load_From_Personli
                    Return _Col_Load_From_Personli
                Case _Columns_HokmLastTwoYear._Post_Maghamat
                    Return _Col_Post_Maghamat
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_Maghamat
                    Return _Col_TafavotTatbigh_Maghamat
                Case _Columns_HokmLastTwoYear._Post_Maghamat_Hokm
                    Return _Col_Post_Maghamat_Hokm
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_Maghamat_Hokm
                    Return _Col_TafavotTatbigh_Maghamat_Hokm
                Case _Columns_HokmLastTwoYear._Score_Vige
                    Return _Col_Score_Vige
                Case _Columns_HokmLastTwoYear._Score_RotbeBandi
                    Return _Col_Score_RotbeBandi
                Case _Columns_HokmLastTwoYear._Calculated_Parameter
                    Return _Col_Calculated_Parameter
                Case _Columns_HokmLastTwoYear._Current_Parameter
                    Return _Col_Current_Parameter
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1403
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1403
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1402
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1402
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1401
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1401
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1400
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1400
                Case _Columns_HokmLastTwoYear._TafavotTatbigh_J_1_B_Alef_T_12_1399
                    Return _Col_TafavotTatbigh_J_1_B_Alef_T_12_1399
                Case _Columns_HokmLastTwoYear._TafavotTatbighSal90
                    Return _Col_TafavotTatbighSal90
                Case _Columns_HokmLastTwoYear._TafavotTatbighKalanshahr
                    Return _Col_TafavotTatbighKalanshahr
                Case _Columns_HokmLastTwoYear._TafavotTatbighSal90_Hokm
                    Return _Col_TafavotTatbighSal90_Hokm
                Case _Columns_HokmLastTwoYear._TafavotTatbighKalanshahr_Hokm
                    Return _Col_TafavotTatbighKalanshahr_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeHemayatGhazai
                    Return _Col_FogholadeHemayatGhazai
                Case _Columns_HokmLastTwoYear._FogholadeHemayatGhazai_Hokm
                    Return _Col_FogholadeHemayatGhazai_Hokm
                Case _Columns_HokmLastTwoYear._Rank
                    Return _Col_Rank
                Case _Columns_HokmLastTwoYear._Rank_Hokm
                    Return _Col_Rank_Hokm
                Case _Columns_HokmLastTwoYear._Tarmim1400
                    Return _Col_Tarmim
                Case _Columns_HokmLastTwoYear._Tarmim1400_hokm
                    Return _Col_Tarmim_Hokm
                Case _Columns_HokmLastTwoYear._Tadil_Hokm
                    Return _Col_Tadil_Hokm
                Case _Columns_HokmLastTwoYear._TafavotBandYe98_Hokm
                    Return _Col_TafavotBandYe98_Hokm
                Case _Columns_HokmLastTwoYear._Last_Tadil_Hokm
                    Return _Col_Last_Tadil_Hokm
                Case _Columns_HokmLastTwoYear._Last_TafavotBandYe98_Hokm
                    Return _Col_Last_TafavotBandYe98_Hokm
                Case _Columns_HokmLastTwoYear._Max_Score_Tadil_Hokm
                    Return _Col_Max_Score_Tadil_Hokm
                Case _Columns_HokmLastTwoYear._Max_Score_TafavotBandYe98_Hokm
                    Return _Col_Max_Score_TafavotBandYe98_Hokm
                Case _Columns_HokmLastTwoYear._Max_Score_Tadil
                    Return _Col_Max_Score_Tadil
                Case _Columns_HokmLastTwoYear._Max_Score_TafavotBandYe98
                    Return _Col_Max_Score_TafavotBandYe98
                Case _Columns_HokmLastTwoYear._CodePostHokm_Calrorio
                    Return _Col_CodePost_Calrorio
                ' Each of the groups of four maps one to one onto a _Col_ member with the same
                ' name as its enum member. Unlike the renamed cases above, no alias difference
                ' needs tracking here.
                Case _Columns_HokmLastTwoYear._FogholadeTakhassosi
                    Return _Col_FogholadeTakhassosi
                Case _Columns_HokmLastTwoYear._Score_FogholadeTakhassosi
                    Return _Col_Score_FogholadeTakhassosi
                Case _Columns_HokmLastTwoYear._FogholadeTakhassosi_Hokm
                    Return _Col_FogholadeTakhassosi_Hokm
                Case _Columns_HokmLastTwoYear._Score_FogholadeTakhassosi_Hokm
                    Return _Col_Score_FogholadeTakhassosi_Hokm
                Case _Columns_HokmLastTwoYear._Type_For_Form_Hokm
                    Return _Col_Type_For_Form_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeKhas
                    Return _Col_FogholadeKhas
                Case _Columns_HokmLastTwoYear._Score_FogholadeKhas
                    Return _Col_Score_FogholadeKhas
                Case _Columns_HokmLastTwoYear._FogholadeKhas_Hokm
                    Return _Col_FogholadeKhas_Hokm
                Case _Columns_HokmLastTwoYear._Score_FogholadeKhas_Hokm
                    Return _Col_Score_FogholadeKhas_Hokm
                Case _Columns_HokmLastTwoYear._FogholadeMashaghelKhadamati
                    Return _Col_FogholadeMashaghelKhadamati
                Case _Columns_HokmLastTwoYear._Score_FogholadeMashaghelKhadamati
                    Return _Col_Score_FogholadeMashaghelKhadamati
                Case _Columns_HokmLastTwoYear._FogholadeMashaghelKhadamati_Hokm
                    Return _Col_FogholadeMashaghelKhadamati_Hokm
                Case _Columns_HokmLastTwoYear._Score_FogholadeMashaghelKhadamati_Hokm
                    Return _Col_Score_FogholadeMashaghelKhadamati_Hokm
            End Select
            ' Reached when the member matches no Case in this table. Together with the Nothing in
            ' the first branch, this is the only result that is not a table entry, so a Nothing
            ' result means the member is missing from the table chosen by the index.
            Return Nothing
        End If
    End Function


#End Region
End Class
