' Builds comma-separated SQL column lists for the Tb21 hokm record, and the requested
' ClsGlobal._Type_Value_Return value picks one of seven layouts. The two insert layouts name the
' physical ColNNN columns. Two select layouts list either the logical Tb21 names or the physical
' names as they are. The caption layout renames each physical column to its logical alias with
' COALESCE defaults, and the two DecryptByPassPhrase layouts build each item through
' ClsGlobal._GetString_DecryptByPassPhrase. The function keeps no state between calls, and its
' only inputs are the enum value, ClsGlobal._Double_Seplator and the class members handed to the
' helper; the caller wraps the returned text in its own SELECT or INSERT.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Partial Public Class ClsHokm
    Inherits DataTable

    ''' <summary>
    ''' Returns the column list for one layout by appending literal items, or helper output, to a
    ''' single string in a fixed order. An enum value that no Case handles falls through End Select
    ''' and returns an empty string, so the caller gets no columns and no error. The order of lines
    ''' inside a Case is the order of the result columns, so moving a line changes what any consumer
    ''' reading by position receives. Each Case except the insert ones ends its last item without a
    ''' comma, and the insert ones end on a class member.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' Starting from String.Empty lets every Case build with += alone. The same empty value is
        ' returned when no Case matches.
        Dim _Var_strSQL As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Insert column list of physical names only, with no Tb21 prefix. Every literal
            ' carries its own trailing comma, so something must follow the last literal; here that
            ' is the member appended at the end. Col131, which the source layouts return as
            ' Id_TbHokm, is not named in this list. The trailing labels on some lines give logical
            ' names; the full ColNNN-to-name mapping is the alias list in the
            ' _Select_Source_By_Caption case.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                ' Col123, Col112 and Col111 come first. The caption layout names them Barjestegi,
                ' DtEnd and Dtstart, and the next five are the FogholadeSakhtiKar,
                ' FogholadeShoghl, FogholadeIsarGari, KhGang and FogholadeModiriat amounts.
                _Var_strSQL += "Col123,"
                _Var_strSQL += "Col112,"
                _Var_strSQL += "Col111,"
                _Var_strSQL += "Col125,"
                _Var_strSQL += "Col124,"
                _Var_strSQL += "Col121,"
                _Var_strSQL += "Col122,"
                _Var_strSQL += "Col118,"
                ' Col100, Col99, Col97, Col98 and Col95 are the score counterparts of the five
                ' amounts just listed, in the same order. Col130 after them is MSum, the
                ' counterpart of the Col2496 MSum_Hokm labelled on the next line.
                _Var_strSQL += "Col100,"
                _Var_strSQL += "Col99,"
                _Var_strSQL += "Col97,"
                _Var_strSQL += "Col98,"
                _Var_strSQL += "Col95,"
                _Var_strSQL += "Col130,"
                ' The labels on these lines match the caption aliases, except that Col2496 is
                ' aliased MSum_Hokm there. They are a quick cross-check when editing, but the
                ' alias list in the caption case is the one that takes effect.
                _Var_strSQL += "Col2496," 'M_Sum_Hokm
                ' Col113 to Col2135 hold the position data. In the caption layout only Col113
                ' (Per) gets a zero default. Post, ID_TbPost, RotbeShoghli and PerfectTalent are
                ' read bare there, so a NULL in them reaches the caller as NULL.
                _Var_strSQL += "Col113," 'per
                _Var_strSQL += "Col116," 'post
                _Var_strSQL += "Col2127," 'id_tbpost
                _Var_strSQL += "Col115," 'rotbe
                _Var_strSQL += "Col2135," 'PerfectTalent
                ' Col127 is FogholadeIsarGari51 and Col132 is Id_TbPrs. Col128, Col119 and Col117
                ' are MabeoTefavoteT2BandZM87Isaragran, Shaghel and Shoghl in the caption layout.
                _Var_strSQL += "Col127,"
                _Var_strSQL += "Col132,"
                _Var_strSQL += "Col128,"
                _Var_strSQL += "Col119,"
                _Var_strSQL += "Col117,"
                ' Col96 and Col94 are the Score_Shaghel and Score_Shoghl values. They sit here
                ' beside their base columns and not with the other scores higher up.
                _Var_strSQL += "Col96,"
                _Var_strSQL += "Col94,"
                _Var_strSQL += "Col126,"
                _Var_strSQL += "Col2002," 'Score_Tadil
                ' Col120, Col114, Col133, Col134 and Col129 become TafavotTatbigh, Tabaghe, Sal,
                ' Raste and Vige in the caption layout. Each is read there with a zero default.
                _Var_strSQL += "Col120,"
                _Var_strSQL += "Col114,"
                _Var_strSQL += "Col133,"
                _Var_strSQL += "Col134,"
                _Var_strSQL += "Col129,"
                ' Col723, Col801 and Col802 are the Type, TypeEstekhdam_Hokm and TypeIsar_Hokm
                ' codes. Col830 is RotbeHerfei, Col833 is ID_TbUser, Col846 is ID_TbHokm_Transfer
                ' and Col849 is the overall Score.
                _Var_strSQL += "Col723,"
                _Var_strSQL += "Col801,"
                _Var_strSQL += "Col802,"
                _Var_strSQL += "Col830,"
                _Var_strSQL += "Col833,"
                _Var_strSQL += "Col846,"
                _Var_strSQL += "Col849,"
                ' Col871 to Col879 cover TafavotBandYe98, Aelemandi, Olad, ToseaYafteh,
                ' BadiAbohava, GradeRotbe, ChildNo, Show and Course. The labelled score columns
                ' are placed right beside their base values.
                _Var_strSQL += "Col871,"
                _Var_strSQL += "Col2003," 'Score_TafavotBandYe98
                _Var_strSQL += "Col872,"
                _Var_strSQL += "Col873,"
                _Var_strSQL += "Col385," 'Score_Aelemandi
                _Var_strSQL += "Col386," 'Score_Olad
                _Var_strSQL += "Col874,"
                _Var_strSQL += "Col875,"
                _Var_strSQL += "Col876,"
                _Var_strSQL += "Col877,"
                _Var_strSQL += "Col878,"
                _Var_strSQL += "Col879,"
                ' From Col885 the _Hokm copies begin to appear. Col886 is Fi_Tadil_Calc, Col894
                ' FogholAdeNeshanhaiDolai, Col893 HadeaghlDaryafti and Col895 the
                ' KaheshNashiazAjraie 1400 amount.
                _Var_strSQL += "Col885," 'Score_Tadil_Hokm
                _Var_strSQL += "Col886,"
                _Var_strSQL += "Col894,"
                _Var_strSQL += "Col387," 'Score_FogholAdeNeshanhaiDolai
                _Var_strSQL += "Col893,"
                _Var_strSQL += "Col895,"
                ' In both insert layouts Col900 comes before Col972. The physical source layout
                ' places it after Col422, so the two lists cannot be lined up by position.
                _Var_strSQL += "Col900," 'Score_TafavotBandYe98_H
                ' Col972, Col973 and Col974 are TafavotTatbighSal90, TafavotTatbighKalanshahr and
                ' FogholadeHemayatGhazai. Col422 is the score of the last one.
                _Var_strSQL += "Col972,"
                _Var_strSQL += "Col973,"
                _Var_strSQL += "Col974,"
                _Var_strSQL += "Col422,"
                ' Col902 to Col906 are the _Hokm copies of Tabaghe, Rotbe, Shoghl,
                ' FogholadeModiriat and Shaghel. Col2136 (PerfectTalent_Hokm) sits between them in
                ' the same relative place PerfectTalent holds among the originals.
                _Var_strSQL += "Col902,"
                _Var_strSQL += "Col903,"
                _Var_strSQL += "Col2136,"
                _Var_strSQL += "Col904,"
                _Var_strSQL += "Col905,"
                _Var_strSQL += "Col906,"
                _Var_strSQL += "Col388," 'Score_Shoghl_Hokm
                _Var_strSQL += "Col384," 'Score_FogholadeModiriat_Hokm
                _Var_strSQL += "Col399," 'Score_Shaghel_Hokm
                ' Col907, Col908 and Col909 are TafavotTatbigh_Hokm, FogholadeIsarGari_Hokm and
                ' KhGang_Hokm. Col910 to Col912 further down are Barjestegi_Hokm,
                ' FogholadeShoghl_Hokm and FogholadeSakhtiKar_Hokm.
                _Var_strSQL += "Col907,"
                _Var_strSQL += "Col908,"
                _Var_strSQL += "Col909,"
                _Var_strSQL += "Col400," 'Score_FogholadeIsarGari_Hokm
                _Var_strSQL += "Col2004," 'Score_KhGang_Hokm
                _Var_strSQL += "Col910,"
                _Var_strSQL += "Col911,"
                _Var_strSQL += "Col912,"
                _Var_strSQL += "Col401," 'Score_FogholadeShoghl_Hokm
                _Var_strSQL += "Col415," 'Score_FogholadeSakhtiKar_Hokm
                ' Col913 to Col927 continue the _Hokm copies, from FogholadeIsarGari51_Hokm to
                ' BadiAbohava_Hokm. Col921 is DarsadZarib and has no base counterpart.
                _Var_strSQL += "Col913,"
                _Var_strSQL += "Col914,"
                _Var_strSQL += "Col915,"
                _Var_strSQL += "Col916,"
                _Var_strSQL += "Col917,"
                _Var_strSQL += "Col918,"
                _Var_strSQL += "Col919,"
                _Var_strSQL += "Col417," 'Score_FogholAdeNeshanhaiDolai_Hokm
                _Var_strSQL += "Col920,"
                _Var_strSQL += "Col921,"
                _Var_strSQL += "Col922,"
                _Var_strSQL += "Col923,"
                _Var_strSQL += "Col924,"
                _Var_strSQL += "Col925,"
                _Var_strSQL += "Col418," 'Score_Aelemandi_Hokm
                _Var_strSQL += "Col419," 'Score_Olad_Hokm
                _Var_strSQL += "Col926,"
                _Var_strSQL += "Col927,"
                ' Col2153, Col969, Col1181, Col1183 and Col1185 are the
                ' TafavotTatbigh_J_1_B_Alef_T_12 _Hokm amounts for 1403 down to 1399. The caption
                ' layout sums the first three of them into the T_12_Hokm alias.
                _Var_strSQL += "Col2153,"
                _Var_strSQL += "Col969,"
                _Var_strSQL += "Col1181,"
                _Var_strSQL += "Col1183,"
                _Var_strSQL += "Col1185,"
                ' Col970 and Col971 are FogholadeRotbeBandi and its _Hokm copy. Col1048 to Col1051
                ' are Rank, Rank_Hokm, Tarmim and Tarmim_Hokm.
                _Var_strSQL += "Col970,"
                _Var_strSQL += "Col971,"
                _Var_strSQL += "Col1048,"
                _Var_strSQL += "Col1049,"
                _Var_strSQL += "Col1050,"
                _Var_strSQL += "Col1051,"
                _Var_strSQL += "Col423," 'Score_Tarmim
                _Var_strSQL += "Col424," 'Score_Tarmim_Hokm
                ' Col928 is Load_From_Personli and the caption layout reads it bare. Col929 to
                ' Col932 are Post_Maghamat and TafavotTatbigh_Maghamat with their _Hokm copies,
                ' and Col975 to Col977 are _Hokm copies of Sal90, Kalanshahr and HemayatGhazai.
                _Var_strSQL += "Col928,"
                _Var_strSQL += "Col929,"
                _Var_strSQL += "Col930,"
                _Var_strSQL += "Col931,"
                _Var_strSQL += "Col932,"
                _Var_strSQL += "Col975,"
                _Var_strSQL += "Col976,"
                _Var_strSQL += "Col977,"
                _Var_strSQL += "Col933," 'Score_Vige
                _Var_strSQL += "Col416," 'Score_Vige_Hokm
                _Var_strSQL += "Col1055," 'Score_RotbeBandi
                _Var_strSQL += "Col421," 'Score_RotbeBandi_Hokm
                ' Col938 and Col939 are Calculated_Parameter and Current_Parameter, both read bare
                ' elsewhere. Col2152, Col968, Col1180, Col1182 and Col1184 are the non-_Hokm T_12
                ' amounts for 1403 down to 1399.
                _Var_strSQL += "Col938,"
                _Var_strSQL += "Col939,"
                _Var_strSQL += "Col2152,"
                _Var_strSQL += "Col968,"
                _Var_strSQL += "Col1180,"
                _Var_strSQL += "Col1182,"
                _Var_strSQL += "Col1184,"
                ' Col1173 to Col1176 are Tadil_Hokm, TafavotBandYe98_Hokm and their Last_ values.
                ' Col1177, Col1178, Col2140 and Col2141 are the four Max_Score values, which the
                ' caption layout treats as scores.
                _Var_strSQL += "Col1173,"
                _Var_strSQL += "Col1174,"
                _Var_strSQL += "Col1175,"
                _Var_strSQL += "Col1176,"
                _Var_strSQL += "Col1177,"
                _Var_strSQL += "Col1178,"
                _Var_strSQL += "Col2140,"
                _Var_strSQL += "Col2141,"
                ' Col2121 is CodePost_Calrorio. Col2148 to Col2151 are FogholadeTakhassosi, its
                ' score, its _Hokm copy and that copy's score. Col2215 to Col2218 and Col2225 to
                ' Col2228 follow the same four-part pattern for FogholadeKhas and
                ' FogholadeMashaghelKhadamati.
                _Var_strSQL += "Col2121,"
                _Var_strSQL += "Col2148,"
                _Var_strSQL += "Col2149,"
                _Var_strSQL += "Col2150,"
                _Var_strSQL += "Col2151,"
                _Var_strSQL += "Col2215,"
                _Var_strSQL += "Col2216,"
                _Var_strSQL += "Col2217,"
                _Var_strSQL += "Col2218,"
                _Var_strSQL += "Col2225,"
                _Var_strSQL += "Col2226,"
                _Var_strSQL += "Col2227,"
                _Var_strSQL += "Col2228,"
                ' Col2161 and Col2162 are the Year_Last_Fi years. Col2163/Col2164 and
                ' Col2166/Col2167 are FogholadeModiriat_BandZ score and amount, then their _Hokm
                ' copies, and Col2168 to Col2171 do the same for FogholadeShoghl_BandZ.
                _Var_strSQL += "Col2161,"
                _Var_strSQL += "Col2162,"
                _Var_strSQL += "Col2163,"
                _Var_strSQL += "Col2164,"
                _Var_strSQL += "Col2166,"
                _Var_strSQL += "Col2167,"
                _Var_strSQL += "Col2168,"
                _Var_strSQL += "Col2169,"
                _Var_strSQL += "Col2170,"
                _Var_strSQL += "Col2171,"
                ' Col2179 (BandZ) comes before Col2172 (Type_For_Form_Hokm) in every layout that
                ' lists both physical columns. Keep that order when adding columns nearby.
                _Var_strSQL += "Col2179,"
                _Var_strSQL += "Col2172,"
                ' The list ends with the member _Col_ID_TbH580 rather than a literal. The last
                ' column named is whatever text that member holds, and it is what follows the
                ' final literal comma.
                _Var_strSQL += _Col_ID_TbH580
            ' Emits exactly the same sequence as _Insert_Header, item for item, ending with the
            ' same member. An INSERT matches its column list to its value list by position. Any
            ' column added, removed or moved in one of these two cases must be changed the same
            ' way in the other.
            Case ClsGlobal._Type_Value_Return._insert_Value
                _Var_strSQL += "Col123,"
                _Var_strSQL += "Col112,"
                _Var_strSQL += "Col111,"
                _Var_strSQL += "Col125,"
                _Var_strSQL += "Col124,"
                _Var_strSQL += "Col121,"
                _Var_strSQL += "Col122,"
                _Var_strSQL += "Col118,"
                _Var_strSQL += "Col100,"
                _Var_strSQL += "Col99,"
                _Var_strSQL += "Col97,"
                _Var_strSQL += "Col98,"
                _Var_strSQL += "Col95,"
                _Var_strSQL += "Col130,"
                ' Same labelled columns as in the header case. The two cases stay identical only
                ' while these lines are kept in step by hand.
                _Var_strSQL += "Col2496," 'M_Sum_Hokm
                _Var_strSQL += "Col113," 'per
                _Var_strSQL += "Col116," 'post
                _Var_strSQL += "Col2127," 'id_tbpost
                _Var_strSQL += "Col115," 'rotbe
                _Var_strSQL += "Col2135," 'PerfectTalent
                _Var_strSQL += "Col127,"
                _Var_strSQL += "Col132,"
                _Var_strSQL += "Col128,"
                _Var_strSQL += "Col119,"
                _Var_strSQL += "Col117,"
                _Var_strSQL += "Col96,"
                _Var_strSQL += "Col94,"
                _Var_strSQL += "Col126,"
                _Var_strSQL += "Col2002," 'Score_Tadil
                _Var_strSQL += "Col120,"
                _Var_strSQL += "Col114,"
                _Var_strSQL += "Col133,"
                _Var_strSQL += "Col134,"
                _Var_strSQL += "Col129,"
                _Var_strSQL += "Col723,"
                _Var_strSQL += "Col801,"
                _Var_strSQL += "Col802,"
                _Var_strSQL += "Col830,"
                _Var_strSQL += "Col833,"
                _Var_strSQL += "Col846,"
                _Var_strSQL += "Col849,"
                _Var_strSQL += "Col871,"
                _Var_strSQL += "Col2003," 'Score_TafavotBandYe98
                _Var_strSQL += "Col872,"
                _Var_strSQL += "Col873,"
                _Var_strSQL += "Col385," 'Score_Aelemandi
                _Var_strSQL += "Col386," 'Score_Olad
                _Var_strSQL += "Col874,"
                _Var_strSQL += "Col875,"
                _Var_strSQL += "Col876,"
                _Var_strSQL += "Col877,"
                _Var_strSQL += "Col878,"
                _Var_strSQL += "Col879,"
                _Var_strSQL += "Col885," 'Score_Tadil_Hokm
                _Var_strSQL += "Col886,"
                _Var_strSQL += "Col894,"
                _Var_strSQL += "Col387," 'Score_FogholAdeNeshanhaiDolai
                _Var_strSQL += "Col893,"
                _Var_strSQL += "Col895,"
                _Var_strSQL += "Col900," 'Score_TafavotBandYe98_H
                _Var_strSQL += "Col972,"
                _Var_strSQL += "Col973,"
                _Var_strSQL += "Col974,"
                _Var_strSQL += "Col422,"
                _Var_strSQL += "Col902,"
                _Var_strSQL += "Col903,"
                _Var_strSQL += "Col2136,"
                _Var_strSQL += "Col904,"
                _Var_strSQL += "Col905,"
                _Var_strSQL += "Col906,"
                _Var_strSQL += "Col388," 'Score_Shoghl_Hokm
                _Var_strSQL += "Col384," 'Score_FogholadeModiriat_Hokm
                _Var_strSQL += "Col399," 'Score_Shaghel_Hokm
                _Var_strSQL += "Col907,"
                _Var_strSQL += "Col908,"
                _Var_strSQL += "Col909,"
                _Var_strSQL += "Col400," 'Score_FogholadeIsarGari_Hokm
                _Var_strSQL += "Col2004," 'Score_KhGang_Hokm
                _Var_strSQL += "Col910,"
                _Var_strSQL += "Col911,"
                _Var_strSQL += "Col912,"
                _Var_strSQL += "Col401," 'Score_FogholadeShoghl_Hokm
                _Var_strSQL += "Col415," 'Score_FogholadeSakhtiKar_Hokm
                _Var_strSQL += "Col913,"
                _Var_strSQL += "Col914,"
                _Var_strSQL += "Col915,"
                _Var_strSQL += "Col916,"
                _Var_strSQL += "Col917,"
                _Var_strSQL += "Col918,"
                _Var_strSQL += "Col919,"
                _Var_strSQL += "Col417," 'Score_FogholAdeNeshanhaiDolai_Hokm
                _Var_strSQL += "Col920,"
                _Var_strSQL += "Col921,"
                _Var_strSQL += "Col922,"
                _Var_strSQL += "Col923,"
                _Var_strSQL += "Col924,"
                _Var_strSQL += "Col925,"
                _Var_strSQL += "Col418," 'Score_Aelemandi_Hokm
                _Var_strSQL += "Col419," 'Score_Olad_Hokm
                _Var_strSQL += "Col926,"
                _Var_strSQL += "Col927,"
                _Var_strSQL += "Col2153,"
                _Var_strSQL += "Col969,"
                _Var_strSQL += "Col1181,"
                _Var_strSQL += "Col1183,"
                _Var_strSQL += "Col1185,"
                _Var_strSQL += "Col970,"
                _Var_strSQL += "Col971,"
                _Var_strSQL += "Col1048,"
                _Var_strSQL += "Col1049,"
                _Var_strSQL += "Col1050,"
                _Var_strSQL += "Col1051,"
                _Var_strSQL += "Col423," 'Score_Tarmim
                _Var_strSQL += "Col424," 'Score_Tarmim_Hokm
                _Var_strSQL += "Col928,"
                _Var_strSQL += "Col929,"
                _Var_strSQL += "Col930,"
                _Var_strSQL += "Col931,"
                _Var_strSQL += "Col932,"
                _Var_strSQL += "Col975,"
                _Var_strSQL += "Col976,"
                _Var_strSQL += "Col977,"
                _Var_strSQL += "Col933," 'Score_Vige
                _Var_strSQL += "Col416," 'Score_Vige_Hokm
                _Var_strSQL += "Col1055," 'Score_RotbeBandi
                _Var_strSQL += "Col421," 'Score_RotbeBandi_Hokm
                _Var_strSQL += "Col938,"
                _Var_strSQL += "Col939,"
                _Var_strSQL += "Col2152,"
                _Var_strSQL += "Col968,"
                _Var_strSQL += "Col1180,"
                _Var_strSQL += "Col1182,"
                _Var_strSQL += "Col1184,"
                _Var_strSQL += "Col1173,"
                _Var_strSQL += "Col1174,"
                _Var_strSQL += "Col1175,"
                _Var_strSQL += "Col1176,"
                _Var_strSQL += "Col1177,"
                _Var_strSQL += "Col1178,"
                _Var_strSQL += "Col2140,"
                _Var_strSQL += "Col2141,"
                _Var_strSQL += "Col2121,"
                _Var_strSQL += "Col2148,"
                _Var_strSQL += "Col2149,"
                _Var_strSQL += "Col2150,"
                _Var_strSQL += "Col2151,"
                _Var_strSQL += "Col2215,"
                _Var_strSQL += "Col2216,"
                _Var_strSQL += "Col2217,"
                _Var_strSQL += "Col2218,"
                _Var_strSQL += "Col2225,"
                _Var_strSQL += "Col2226,"
                _Var_strSQL += "Col2227,"
                _Var_strSQL += "Col2228,"
                _Var_strSQL += "Col2161,"
                _Var_strSQL += "Col2162,"
                _Var_strSQL += "Col2163,"
                _Var_strSQL += "Col2164,"
                _Var_strSQL += "Col2166,"
                _Var_strSQL += "Col2167,"
                _Var_strSQL += "Col2168,"
                _Var_strSQL += "Col2169,"
                _Var_strSQL += "Col2170,"
                _Var_strSQL += "Col2171,"
                _Var_strSQL += "Col2179,"
                _Var_strSQL += "Col2172,"
                ' Closes the list exactly as the header case does, so both calls return the same
                ' text.
                _Var_strSQL += _Col_ID_TbH580
                '---------------------------------------------------------------------------------------------------------			
            Case ClsGlobal._Type_Value_Return._Select_Header
                ' Select list by logical names. Every item is qualified with the alias Tb21, so
                ' whatever the caller binds to that alias must expose these logical column names.
                ' The list opens with Id_TbHokm and ID_TbH580, which the insert layouts do not
                ' name as literals. Unlike the caption layout, no item here is defaulted with
                ' COALESCE, so NULLs pass through as stored.
                _Var_strSQL += "Tb21.Id_TbHokm,"
                _Var_strSQL += "Tb21.ID_TbH580,"
                _Var_strSQL += "Tb21.Barjestegi,"
                _Var_strSQL += "Tb21.DtEnd,"
                _Var_strSQL += "Tb21.Dtstart,"
                ' The five amounts, their five scores and MSum/MSum_Hokm come first. This is the
                ' same grouping the physical lists use, but under logical names.
                _Var_strSQL += "Tb21.FogholadeSakhtiKar,"
                _Var_strSQL += "Tb21.FogholadeShoghl,"
                _Var_strSQL += "Tb21.FogholadeIsarGari,"
                _Var_strSQL += "Tb21.KhGang,"
                _Var_strSQL += "Tb21.FogholadeModiriat,"
                _Var_strSQL += "Tb21.Score_FogholadeSakhtiKar,"
                _Var_strSQL += "Tb21.Score_FogholadeShoghl,"
                _Var_strSQL += "Tb21.Score_FogholadeIsarGari,"
                _Var_strSQL += "Tb21.Score_KhGang,"
                _Var_strSQL += "Tb21.Score_FogholadeModiriat,"
                _Var_strSQL += "Tb21.MSum,"
                _Var_strSQL += "Tb21.MSum_Hokm,"
                ' Per, Post, ID_TbPost, RotbeShoghli and PerfectTalent are read here under their
                ' stored names. The caption layout produces these same names from Col113, Col116,
                ' Col2127, Col115 and Col2135.
                _Var_strSQL += "Tb21.Per,"
                _Var_strSQL += "Tb21.Post,"
                _Var_strSQL += "Tb21.ID_TbPost,"
                _Var_strSQL += "Tb21.RotbeShoghli,"
                _Var_strSQL += "Tb21.PerfectTalent,"
                _Var_strSQL += "Tb21.FogholadeIsarGari51,"
                _Var_strSQL += "Tb21.Id_TbPrs,"
                _Var_strSQL += "Tb21.MabeoTefavoteT2BandZM87Isaragran,"
                _Var_strSQL += "Tb21.Shaghel,"
                _Var_strSQL += "Tb21.Shoghl,"
                _Var_strSQL += "Tb21.Score_Shaghel,"
                _Var_strSQL += "Tb21.Score_Shoghl,"
                _Var_strSQL += "Tb21.Tadil,"
                _Var_strSQL += "Tb21.Score_Tadil,"
                _Var_strSQL += "Tb21.TafavotTatbigh,"
                _Var_strSQL += "Tb21.Tabaghe,"
                _Var_strSQL += "Tb21.Sal,"
                _Var_strSQL += "Tb21.Raste,"
                _Var_strSQL += "Tb21.Vige,"
                _Var_strSQL += "Tb21.Type,"
                _Var_strSQL += "Tb21.TypeEstekhdam_Hokm,"
                _Var_strSQL += "Tb21.TypeIsar_Hokm,"
                _Var_strSQL += "Tb21.RotbeHerfei,"
                _Var_strSQL += "Tb21.ID_TbUser,"
                _Var_strSQL += "Tb21.ID_TbHokm_Transfer,"
                _Var_strSQL += "Tb21.Score,"
                _Var_strSQL += "Tb21.TafavotBandYe98,"
                _Var_strSQL += "Tb21.Score_TafavotBandYe98,"
                _Var_strSQL += "Tb21.Aelemandi,"
                _Var_strSQL += "Tb21.Olad,"
                _Var_strSQL += "Tb21.Score_Aelemandi,"
                _Var_strSQL += "Tb21.Score_Olad,"
                _Var_strSQL += "Tb21.ToseaYafteh,"
                _Var_strSQL += "Tb21.BadiAbohava,"
                _Var_strSQL += "Tb21.GradeRotbe,"
                _Var_strSQL += "Tb21.ChildNo,"
                ' Show is the only converted item in this list. convert(numeric(18,0),...) returns
                ' it as a whole-number numeric whatever its stored type. The explicit alias keeps
                ' the result column named Show, because a converted expression would otherwise
                ' have no column name.
                _Var_strSQL += "convert(numeric(18,0),Tb21.Show) as Show,"
                _Var_strSQL += "Tb21.Course,"
                _Var_strSQL += "Tb21.Score_Tadil_Hokm,"
                _Var_strSQL += "Tb21.Fi_Tadil_Calc,"
                _Var_strSQL += "Tb21.FogholAdeNeshanhaiDolai,"
                _Var_strSQL += "Tb21.Score_FogholAdeNeshanhaiDolai,"
                _Var_strSQL += "Tb21.HadeaghlDaryafti,"
                _Var_strSQL += "Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                _Var_strSQL += "Tb21.TafavotTatbighSal90,"
                _Var_strSQL += "Tb21.TafavotTatbighKalanshahr,"
                _Var_strSQL += "Tb21.FogholadeHemayatGhazai,"
                _Var_strSQL += "Tb21.Score_FogholadeHemayatGhazai,"
                ' From here the _Hokm columns follow roughly in the order of the physical _Hokm
                ' block. Consumers should still read them by name, since this order is not the
                ' physical one.
                _Var_strSQL += "Tb21.Score_TafavotBandYe98_Hokm,"
                _Var_strSQL += "Tb21.Tabaghe_Hokm,"
                _Var_strSQL += "Tb21.Rotbe_Hokm,"
                _Var_strSQL += "Tb21.PerfectTalent_Hokm,"
                _Var_strSQL += "Tb21.Shoghl_Hokm,"
                _Var_strSQL += "Tb21.FogholadeModiriat_Hokm,"
                _Var_strSQL += "Tb21.Shaghel_Hokm,"
                _Var_strSQL += "Tb21.Score_Shoghl_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeModiriat_Hokm,"
                _Var_strSQL += "Tb21.Score_Shaghel_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbigh_Hokm,"
                _Var_strSQL += "Tb21.FogholadeIsarGari_Hokm,"
                _Var_strSQL += "Tb21.KhGang_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeIsarGari_Hokm,"
                _Var_strSQL += "Tb21.Score_KhGang_Hokm,"
                _Var_strSQL += "Tb21.Barjestegi_Hokm,"
                _Var_strSQL += "Tb21.FogholadeShoghl_Hokm,"
                _Var_strSQL += "Tb21.FogholadeSakhtiKar_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeShoghl_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeSakhtiKar_Hokm,"
                _Var_strSQL += "Tb21.FogholadeIsarGari51_Hokm,"
                _Var_strSQL += "Tb21.MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                _Var_strSQL += "Tb21.Vige_Hokm,"
                _Var_strSQL += "Tb21.RotbeHerfei_Hokm,"
                _Var_strSQL += "Tb21.GradeRotbe_Hokm,"
                _Var_strSQL += "Tb21.HadeaghlDaryafti_Hokm,"
                _Var_strSQL += "Tb21.FogholAdeNeshanhaiDolai_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholAdeNeshanhaiDolai_Hokm,"
                _Var_strSQL += "Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                _Var_strSQL += "Tb21.DarsadZarib,"
                _Var_strSQL += "Tb21.Course_Hokm,"
                _Var_strSQL += "Tb21.Raste_Hokm,"
                _Var_strSQL += "Tb21.Aelemandi_Hokm,"
                _Var_strSQL += "Tb21.Olad_Hokm,"
                _Var_strSQL += "Tb21.Score_Aelemandi_Hokm,"
                _Var_strSQL += "Tb21.Score_Olad_Hokm,"
                _Var_strSQL += "Tb21.ToseaYafteh_Hokm,"
                _Var_strSQL += "Tb21.BadiAbohava_Hokm,"
                ' The _Hokm adjustments run from 1403 down to 1399. After them comes
                ' TafavotTatbigh_J_1_B_Alef_T_12_Hokm, which this layout reads as a stored column;
                ' the caption layout computes the same name as a sum.
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_Hokm,"
                _Var_strSQL += "Tb21.FogholadeRotbeBandi,"
                _Var_strSQL += "Tb21.FogholadeRotbeBandi_Hokm,"
                _Var_strSQL += "Tb21.Load_From_Personli,"
                _Var_strSQL += "Tb21.Post_Maghamat,"
                _Var_strSQL += "Tb21.TafavotTatbigh_Maghamat,"
                _Var_strSQL += "Tb21.Post_Maghamat_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbigh_Maghamat_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbighSal90_Hokm,"
                _Var_strSQL += "Tb21.TafavotTatbighKalanshahr_Hokm,"
                _Var_strSQL += "Tb21.Score_Vige,"
                _Var_strSQL += "Tb21.Score_Vige_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeRotbeBandi,"
                _Var_strSQL += "Tb21.Score_RotbeBandi_Hokm,"
                _Var_strSQL += "Tb21.Calculated_Parameter,"
                _Var_strSQL += "Tb21.Current_Parameter,"
                ' The non-_Hokm adjustments follow the same 1403-to-1399 pattern.
                ' TafavotTatbigh_J_1_B_Alef_T_12 closes the group and is likewise read as stored.
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1399,"
                _Var_strSQL += "Tb21.TafavotTatbigh_J_1_B_Alef_T_12,"
                _Var_strSQL += "Tb21.FogholadeHemayatGhazai_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeHemayatGhazai_Hokm,"
                _Var_strSQL += "Tb21.Rank,"
                _Var_strSQL += "Tb21.Rank_Hokm,"
                _Var_strSQL += "Tb21.Tarmim,"
                _Var_strSQL += "Tb21.Tarmim_Hokm,"
                _Var_strSQL += "Tb21.Score_Tarmim,"
                _Var_strSQL += "Tb21.Score_Tarmim_Hokm,"
                _Var_strSQL += "Tb21.Tadil_Hokm,"
                _Var_strSQL += "Tb21.TafavotBandYe98_Hokm,"
                _Var_strSQL += "Tb21.Last_Tadil_Hokm,"
                _Var_strSQL += "Tb21.Last_TafavotBandYe98_Hokm,"
                _Var_strSQL += "Tb21.Max_Score_Tadil_Hokm,"
                _Var_strSQL += "Tb21.Max_Score_TafavotBandYe98_Hokm,"
                _Var_strSQL += "Tb21.Max_Score_Tadil,"
                _Var_strSQL += "Tb21.Max_Score_TafavotBandYe98,"
                _Var_strSQL += "Tb21.CodePost_Calrorio,"
                _Var_strSQL += "Tb21.FogholadeTakhassosi,"
                _Var_strSQL += "Tb21.Score_FogholadeTakhassosi,"
                _Var_strSQL += "Tb21.FogholadeTakhassosi_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeTakhassosi_Hokm,"
                _Var_strSQL += "Tb21.FogholadeKhas,"
                _Var_strSQL += "Tb21.Score_FogholadeKhas,"
                _Var_strSQL += "Tb21.FogholadeKhas_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeKhas_Hokm,"
                _Var_strSQL += "Tb21.FogholadeMashaghelKhadamati,"
                _Var_strSQL += "Tb21.Score_FogholadeMashaghelKhadamati,"
                _Var_strSQL += "Tb21.FogholadeMashaghelKhadamati_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeMashaghelKhadamati_Hokm,"
                ' The Year_Last_Fi and BandZ columns close the list. Each _BandZ amount and score
                ' is listed with its _Hokm copy in score, amount, score, amount order.
                _Var_strSQL += "Tb21.Year_Last_Fi_Tadil,"
                _Var_strSQL += "Tb21.Year_Last_Fi_TafavotBandYe98,"
                _Var_strSQL += "Tb21.Score_FogholadeModiriat_BandZ,"
                _Var_strSQL += "Tb21.FogholadeModiriat_BandZ,"
                _Var_strSQL += "Tb21.Score_FogholadeModiriat_BandZ_Hokm,"
                _Var_strSQL += "Tb21.FogholadeModiriat_BandZ_Hokm,"
                _Var_strSQL += "Tb21.Score_FogholadeShoghl_BandZ,"
                _Var_strSQL += "Tb21.FogholadeShoghl_BandZ,"
                _Var_strSQL += "Tb21.Score_FogholadeShoghl_BandZ_Hokm,"
                _Var_strSQL += "Tb21.FogholadeShoghl_BandZ_Hokm,"
                _Var_strSQL += "Tb21.BandZ,"
                ' The last item has no comma, so the caller can append FROM directly. A column
                ' added after it needs a comma put on this line.
                _Var_strSQL += "Tb21.Type_For_Form_Hokm"
                '---------------------------------------------------------------------------------------------------------			
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' Same logical columns as _Select_Header, but each item after Id_TbHokm is
                ' produced by ClsGlobal._GetString_DecryptByPassPhrase. Each call receives the
                ' column name, the class member paired with that column, the _Select_Hedear item
                ' type and the fixed arguments False, "" and False. Id_TbHokm alone is written
                ' verbatim with an explicit alias and never goes through the helper.
                _Var_strSQL += "Tb21.Id_TbHokm as Id_TbHokm,"
                ' A literal comma is appended after each helper result, so the helper's text must
                ' form one complete select item on its own. If it returned two items or a trailing
                ' comma, the list would break.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.ID_TbH580", _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Barjestegi", _Barjestegi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.DtEnd", _DtEnd, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Dtstart", _DtStart, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeSakhtiKar", _FogholadeSakhtiKar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeShoghl", _FogholadeShoghl, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The member passed is not always spelled like the column. Here FogholadeIsarGari
                ' is paired with _FogholadeIsargari, and the same lower-case g appears for the
                ' score and _Hokm variants below.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeIsarGari", _FogholadeIsargari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.KhGang", _KhGang, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeModiriat", _FogholadeModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeSakhtiKar", _Score_FogholadeSakhtiKar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeShoghl", _Score_FogholadeShoghl, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeIsarGari", _Score_FogholadeIsargari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_KhGang", _Score_KhGang, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeModiriat", _Score_FogholadeModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.MSum", _MSum, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.MSum_Hokm", _MSum_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Per", _Per, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Post", _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.ID_TbPost", _ID_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' RotbeShoghli is paired with the _Rotbe member. The pairing is set only by which
                ' argument is passed, so renaming the column string does not change the member
                ' used.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.RotbeShoghli", _Rotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.PerfectTalent", _PerfectTalent, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeIsarGari51", _FogholadeIsargari51, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Id_TbPrs", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.MabeoTefavoteT2BandZM87Isaragran", _MabeoTefavoteT2BandZM87Isaragran, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Shaghel", _Shaghel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Shoghl", _Shoghl, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Shaghel", _Score_Shaghel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Shoghl", _Score_Shoghl, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Tadil", _Tadil, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Tadil", _Score_Tadil, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh", _TafavotTatbigh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Tabaghe", _Tabaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Sal", _Sal, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Raste", _Raste, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Vige", _Vige, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Type", _Type, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TypeEstekhdam_Hokm", _TypeEstekhdam_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TypeIsar_Hokm", _TypeIsar_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.RotbeHerfei", _RotbeHerfei, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.ID_TbUser", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' ID_TbUser and ID_TbHokm_Transfer go through the helper like any amount. All
                ' items in this case use the same argument flags, whatever the column's type.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.ID_TbHokm_Transfer", _ID_TbHokm_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score", _Score, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotBandYe98", _TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_TafavotBandYe98", _Score_TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Aelemandi", _Aelemandi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Olad", _Olad, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Aelemandi", _Score_Aelemandi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Olad", _Score_Olad, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.ToseaYafteh", _ToseaYafteh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.BadiAbohava", _BadiAbohava, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.GradeRotbe", _GradeRotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.ChildNo", _ChildNo, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' Show is paired with _Show_None_Calc and does not get the numeric(18,0)
                ' conversion the plain header applies. Its type is therefore whatever the helper's
                ' expression yields.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Show", _Show_None_Calc, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Course", _Course, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Tadil_Hokm", _Score_Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Fi_Tadil_Calc", _Fi_Tadil_Calc, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholAdeNeshanhaiDolai", _FogholAdeNeshanhaiDolai, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholAdeNeshanhaiDolai", _Score_FogholAdeNeshanhaiDolai, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.HadeaghlDaryafti", _HadeaghlDaryafti, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400", _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbighSal90", _TafavotTatbighSal90, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbighKalanshahr", _TafavotTatbighKalanshahr, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeHemayatGhazai", _FogholadeHemayatGhazai, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeHemayatGhazai", _Score_FogholadeHemayatGhazai, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' From Score_TafavotBandYe98_Hokm on, the _Hokm columns follow the same order as
                ' in _Select_Header.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_TafavotBandYe98_Hokm", _Score_TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Tabaghe_Hokm", _Tabaghe_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Rotbe_Hokm", _Rotbe_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.PerfectTalent_Hokm", _PerfectTalent_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Shoghl_Hokm", _Shoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeModiriat_Hokm", _FogholadeModiriat_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Shaghel_Hokm", _Shaghel_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Shoghl_Hokm", _Score_Shoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeModiriat_Hokm", _Score_FogholadeModiriat_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Shaghel_Hokm", _Score_Shaghel_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_Hokm", _TafavotTatbigh_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeIsarGari_Hokm", _FogholadeIsargari_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.KhGang_Hokm", _KhGang_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeIsarGari_Hokm", _Score_FogholadeIsargari_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_KhGang_Hokm", _Score_KhGang_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Barjestegi_Hokm", _Barjestegi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeShoghl_Hokm", _FogholadeShoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeSakhtiKar_Hokm", _FogholadeSakhtiKar_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeShoghl_Hokm", _Score_FogholadeShoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeSakhtiKar_Hokm", _Score_FogholadeSakhtiKar_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeIsarGari51_Hokm", _FogholadeIsargari51_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.MabeoTefavoteT2BandZM87Isaragran_Hokm", _MabeoTefavoteT2BandZM87Isaragran_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Vige_Hokm", _Vige_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.RotbeHerfei_Hokm", _RotbeHerfei_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.GradeRotbe_Hokm", _GradeRotbe_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.HadeaghlDaryafti_Hokm", _HadeaghlDaryafti_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholAdeNeshanhaiDolai_Hokm", _FogholAdeNeshanhaiDolai_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholAdeNeshanhaiDolai_Hokm", _Score_FogholAdeNeshanhaiDolai_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm", _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' DarsadZarib is the only item in the _Hokm run with no base column. It is paired
                ' with _DarsadZarib like the others.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.DarsadZarib", _DarsadZarib, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Course_Hokm", _Course_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Raste_Hokm", _Raste_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Aelemandi_Hokm", _Aelemandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Olad_Hokm", _Olad_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Aelemandi_Hokm", _Score_Aelemandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Olad_Hokm", _Score_Olad_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.ToseaYafteh_Hokm", _ToseaYafteh_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.BadiAbohava_Hokm", _BadiAbohava_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The _Hokm adjustments run from 1403 down to 1399 as in the plain header. Neither
                ' the T_12_Hokm nor the T_12 column of the plain header appears in this layout, so
                ' the two header layouts return different column sets.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm", _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm", _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm", _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm", _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm", _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' FogholadeRotbeBandi and FogholadeRotbeBandi_Hokm are paired with the _RotbeBandi
                ' and _RotbeBandi_Hokm members. Further down, Score_FogholadeRotbeBandi is paired
                ' with _Score_RotbeBandi.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeRotbeBandi", _RotbeBandi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeRotbeBandi_Hokm", _RotbeBandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Load_From_Personli", _Load_From_Personli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Post_Maghamat", _Post_Maghamat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_Maghamat", _TafavotTatbigh_Maghamat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Post_Maghamat_Hokm", _Post_Maghamat_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_Maghamat_Hokm", _TafavotTatbigh_Maghamat_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbighSal90_Hokm", _TafavotTatbighSal90_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbighKalanshahr_Hokm", _TafavotTatbighKalanshahr_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Vige", _Score_Vige, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Vige_Hokm", _Score_Vige_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeRotbeBandi", _Score_RotbeBandi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_RotbeBandi_Hokm", _Score_RotbeBandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Calculated_Parameter", _Calculated_Parameter, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Current_Parameter", _Current_Parameter, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1403", _TafavotTatbigh_J_1_B_Alef_T_12_1403, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1402", _TafavotTatbigh_J_1_B_Alef_T_12_1402, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1401", _TafavotTatbigh_J_1_B_Alef_T_12_1401, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1400", _TafavotTatbigh_J_1_B_Alef_T_12_1400, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1399", _TafavotTatbigh_J_1_B_Alef_T_12_1399, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeHemayatGhazai_Hokm", _FogholadeHemayatGhazai_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeHemayatGhazai_Hokm", _Score_FogholadeHemayatGhazai_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' Rank and Tarmim with their _Hokm copies and scores are in the same position they
                ' hold in the plain header.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Rank", _Rank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Rank_Hokm", _Rank_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Tarmim", _Tarmim, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Tarmim_Hokm", _Tarmim_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Tarmim", _Score_Tarmim, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_Tarmim_Hokm", _Score_Tarmim_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Tadil_Hokm", _Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.TafavotBandYe98_Hokm", _TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Last_Tadil_Hokm", _Last_Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Last_TafavotBandYe98_Hokm", _Last_TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Max_Score_Tadil_Hokm", _Max_Score_Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Max_Score_TafavotBandYe98_Hokm", _Max_Score_TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Max_Score_Tadil", _Max_Score_Tadil, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Max_Score_TafavotBandYe98", _Max_Score_TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.CodePost_Calrorio", _CodePost_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeTakhassosi", _FogholadeTakhassosi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeTakhassosi", _Score_FogholadeTakhassosi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeTakhassosi_Hokm", _FogholadeTakhassosi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeTakhassosi_Hokm", _Score_FogholadeTakhassosi_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeKhas", _FogholadeKhas, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeKhas", _Score_FogholadeKhas, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeKhas_Hokm", _FogholadeKhas_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeKhas_Hokm", _Score_FogholadeKhas_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeMashaghelKhadamati", _FogholadeMashaghelKhadamati, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeMashaghelKhadamati", _Score_FogholadeMashaghelKhadamati, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeMashaghelKhadamati_Hokm", _FogholadeMashaghelKhadamati_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeMashaghelKhadamati_Hokm", _Score_FogholadeMashaghelKhadamati_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The Year_Last_Fi, BandZ and Type_For_Form_Hokm items end the list in the same
                ' order as the plain header.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Year_Last_Fi_Tadil", _Year_Last_Fi_Tadil, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Year_Last_Fi_TafavotBandYe98", _Year_Last_Fi_TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeModiriat_BandZ", _Score_FogholadeModiriat_BandZ, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeModiriat_BandZ", _FogholadeModiriat_BandZ, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeModiriat_BandZ_Hokm", _Score_FogholadeModiriat_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeModiriat_BandZ_Hokm", _FogholadeModiriat_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeShoghl_BandZ", _Score_FogholadeShoghl_BandZ, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeShoghl_BandZ", _FogholadeShoghl_BandZ, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Score_FogholadeShoghl_BandZ_Hokm", _Score_FogholadeShoghl_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.FogholadeShoghl_BandZ_Hokm", _FogholadeShoghl_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.BandZ", _BandZ, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The final helper call gets no trailing comma, which closes the list.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Type_For_Form_Hokm", _Type_For_Form_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                '---------------------------------------------------------------------------------------------------------
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                ' Raw physical columns, each qualified with Tb21 and without an alias, so the
                ' result columns keep their ColNNN names. The list opens with Col131 and Col813,
                ' which the insert layouts do not name as literals. From the Col900 entry on, its
                ' order differs from the insert layouts, so rows from this case cannot be matched
                ' to the insert list by position.
                _Var_strSQL += "Tb21.Col131,"
                _Var_strSQL += "Tb21.Col813," 'ID_TbH580
                ' From Col123 to Col895 the order matches the insert layouts exactly.
                _Var_strSQL += "Tb21.Col123,"
                _Var_strSQL += "Tb21.Col112,"
                _Var_strSQL += "Tb21.Col111,"
                _Var_strSQL += "Tb21.Col125,"
                _Var_strSQL += "Tb21.Col124,"
                _Var_strSQL += "Tb21.Col121,"
                _Var_strSQL += "Tb21.Col122,"
                _Var_strSQL += "Tb21.Col118,"
                _Var_strSQL += "Tb21.Col100,"
                _Var_strSQL += "Tb21.Col99,"
                _Var_strSQL += "Tb21.Col97,"
                _Var_strSQL += "Tb21.Col98,"
                _Var_strSQL += "Tb21.Col95,"
                _Var_strSQL += "Tb21.Col130,"
                _Var_strSQL += "Tb21.Col2496," 'M_Sum_Hokm
                _Var_strSQL += "Tb21.Col113," 'per
                _Var_strSQL += "Tb21.Col116," 'post
                _Var_strSQL += "Tb21.Col2127," 'id_tbpost
                _Var_strSQL += "Tb21.Col115," 'rotbe
                _Var_strSQL += "Tb21.Col2135," 'PerfectTalent
                _Var_strSQL += "Tb21.Col127,"
                _Var_strSQL += "Tb21.Col132,"
                _Var_strSQL += "Tb21.Col128,"
                _Var_strSQL += "Tb21.Col119,"
                _Var_strSQL += "Tb21.Col117,"
                _Var_strSQL += "Tb21.Col96,"
                _Var_strSQL += "Tb21.Col94,"
                _Var_strSQL += "Tb21.Col126,"
                _Var_strSQL += "Tb21.Col2002," 'Score_Tadil
                _Var_strSQL += "Tb21.Col120,"
                _Var_strSQL += "Tb21.Col114,"
                _Var_strSQL += "Tb21.Col133,"
                _Var_strSQL += "Tb21.Col134,"
                _Var_strSQL += "Tb21.Col129,"
                _Var_strSQL += "Tb21.Col723,"
                _Var_strSQL += "Tb21.Col801,"
                _Var_strSQL += "Tb21.Col802,"
                _Var_strSQL += "Tb21.Col830,"
                _Var_strSQL += "Tb21.Col833,"
                _Var_strSQL += "Tb21.Col846,"
                _Var_strSQL += "Tb21.Col849,"
                _Var_strSQL += "Tb21.Col871,"
                _Var_strSQL += "Tb21.Col2003," 'Score_TafavotBandYe98
                _Var_strSQL += "Tb21.Col872,"
                _Var_strSQL += "Tb21.Col873,"
                _Var_strSQL += "Tb21.Col385," 'Score_Aelemandi
                _Var_strSQL += "Tb21.Col386," 'Score_Olad
                _Var_strSQL += "Tb21.Col874,"
                _Var_strSQL += "Tb21.Col875,"
                _Var_strSQL += "Tb21.Col876,"
                _Var_strSQL += "Tb21.Col877,"
                _Var_strSQL += "Tb21.Col878,"
                _Var_strSQL += "Tb21.Col879,"
                _Var_strSQL += "Tb21.Col885," 'Score_Tadil_Hokm
                _Var_strSQL += "Tb21.Col886,"
                _Var_strSQL += "Tb21.Col894,"
                _Var_strSQL += "Tb21.Col387," 'Score_FogholAdeNeshanhaiDolai
                _Var_strSQL += "Tb21.Col893,"
                _Var_strSQL += "Tb21.Col895,"
                ' Here Col972 to Col974 and Col422 come before Col900. The insert layouts place
                ' Col900 ahead of Col972.
                _Var_strSQL += "Tb21.Col972,"
                _Var_strSQL += "Tb21.Col973,"
                _Var_strSQL += "Tb21.Col974,"
                _Var_strSQL += "Tb21.Col422,"
                _Var_strSQL += "Tb21.Col900," 'Score_TafavotBandYe98_H
                _Var_strSQL += "Tb21.Col902,"
                _Var_strSQL += "Tb21.Col903,"
                _Var_strSQL += "Tb21.Col2136,"
                _Var_strSQL += "Tb21.Col904,"
                _Var_strSQL += "Tb21.Col905,"
                _Var_strSQL += "Tb21.Col906,"
                _Var_strSQL += "Tb21.Col388," 'Score_Shoghl_Hokm
                _Var_strSQL += "Tb21.Col384," 'Score_FogholadeModiriat_Hokm
                _Var_strSQL += "Tb21.Col399," 'Score_Shaghel_Hokm
                _Var_strSQL += "Tb21.Col907,"
                _Var_strSQL += "Tb21.Col908,"
                _Var_strSQL += "Tb21.Col909,"
                _Var_strSQL += "Tb21.Col400," 'Score_FogholadeIsarGari_Hokm
                _Var_strSQL += "Tb21.Col2004," 'Score_KhGang_Hokm
                _Var_strSQL += "Tb21.Col910,"
                _Var_strSQL += "Tb21.Col911,"
                _Var_strSQL += "Tb21.Col912,"
                _Var_strSQL += "Tb21.Col401," 'Score_FogholadeShoghl_Hokm
                _Var_strSQL += "Tb21.Col415," 'Score_FogholadeSakhtiKar_Hokm
                _Var_strSQL += "Tb21.Col913,"
                _Var_strSQL += "Tb21.Col914,"
                _Var_strSQL += "Tb21.Col915,"
                _Var_strSQL += "Tb21.Col916,"
                _Var_strSQL += "Tb21.Col917,"
                _Var_strSQL += "Tb21.Col918,"
                _Var_strSQL += "Tb21.Col919,"
                _Var_strSQL += "Tb21.Col417," 'Score_FogholAdeNeshanhaiDolai_Hokm
                _Var_strSQL += "Tb21.Col920,"
                _Var_strSQL += "Tb21.Col921,"
                _Var_strSQL += "Tb21.Col922,"
                _Var_strSQL += "Tb21.Col923,"
                _Var_strSQL += "Tb21.Col924,"
                _Var_strSQL += "Tb21.Col925,"
                _Var_strSQL += "Tb21.Col418," 'Score_Aelemandi_Hokm
                _Var_strSQL += "Tb21.Col419," 'Score_Olad_Hokm
                _Var_strSQL += "Tb21.Col926,"
                _Var_strSQL += "Tb21.Col927,"
                _Var_strSQL += "Tb21.Col2153,"
                _Var_strSQL += "Tb21.Col969,"
                _Var_strSQL += "Tb21.Col1181,"
                _Var_strSQL += "Tb21.Col1183,"
                _Var_strSQL += "Tb21.Col1185,"
                _Var_strSQL += "Tb21.Col970,"
                _Var_strSQL += "Tb21.Col971,"
                ' Col1048 to Col1051 and the Tarmim scores Col423/Col424 are not at this point
                ' yet. They come after Col977 and Col420 further down, whereas the insert layouts
                ' list them before Col928.
                _Var_strSQL += "Tb21.Col928,"
                _Var_strSQL += "Tb21.Col929,"
                _Var_strSQL += "Tb21.Col930,"
                _Var_strSQL += "Tb21.Col931,"
                _Var_strSQL += "Tb21.Col932,"
                ' Col977 is left out of the Col975 group here. It appears after the 1403-to-1399
                ' adjustment columns instead.
                _Var_strSQL += "Tb21.Col975,"
                _Var_strSQL += "Tb21.Col976,"
                _Var_strSQL += "Tb21.Col933," 'Score_Vige
                _Var_strSQL += "Tb21.Col416," 'Score_Vige_Hokm
                _Var_strSQL += "Tb21.Col1055," 'Score_RotbeBandi
                _Var_strSQL += "Tb21.Col421," 'Score_RotbeBandi_Hokm
                _Var_strSQL += "Tb21.Col938,"
                _Var_strSQL += "Tb21.Col939,"
                _Var_strSQL += "Tb21.Col2152,"
                _Var_strSQL += "Tb21.Col968,"
                _Var_strSQL += "Tb21.Col1180,"
                _Var_strSQL += "Tb21.Col1182,"
                _Var_strSQL += "Tb21.Col1184,"
                ' Col977 (FogholadeHemayatGhazai_Hokm) is placed after the year columns. Col420
                ' (Score_FogholadeHemayatGhazai_Hokm) follows it; the insert layouts do not list
                ' Col420.
                _Var_strSQL += "Tb21.Col977,"
                _Var_strSQL += "Tb21.Col420," 'Score_FogholadeHemayatGhazai_Hokm
                _Var_strSQL += "Tb21.Col1048,"
                _Var_strSQL += "Tb21.Col1049,"
                _Var_strSQL += "Tb21.Col1050,"
                _Var_strSQL += "Tb21.Col1051,"
                _Var_strSQL += "Tb21.Col423," 'Score_Tarmim
                _Var_strSQL += "Tb21.Col424," 'Score_Tarmim_Hokm
                ' From Col1173 to the end, the order matches the insert layouts again.
                _Var_strSQL += "Tb21.Col1173,"
                _Var_strSQL += "Tb21.Col1174,"
                _Var_strSQL += "Tb21.Col1175,"
                _Var_strSQL += "Tb21.Col1176,"
                _Var_strSQL += "Tb21.Col1177,"
                _Var_strSQL += "Tb21.Col1178,"
                _Var_strSQL += "Tb21.Col2140,"
                _Var_strSQL += "Tb21.Col2141,"
                _Var_strSQL += "Tb21.Col2121,"
                _Var_strSQL += "Tb21.Col2148,"
                _Var_strSQL += "Tb21.Col2149,"
                _Var_strSQL += "Tb21.Col2150,"
                _Var_strSQL += "Tb21.Col2151,"
                _Var_strSQL += "Tb21.Col2215,"
                _Var_strSQL += "Tb21.Col2216,"
                _Var_strSQL += "Tb21.Col2217,"
                _Var_strSQL += "Tb21.Col2218,"
                _Var_strSQL += "Tb21.Col2225,"
                _Var_strSQL += "Tb21.Col2226,"
                _Var_strSQL += "Tb21.Col2227,"
                _Var_strSQL += "Tb21.Col2228,"
                _Var_strSQL += "Tb21.Col2161,"
                _Var_strSQL += "Tb21.Col2162,"
                _Var_strSQL += "Tb21.Col2163,"
                _Var_strSQL += "Tb21.Col2164,"
                _Var_strSQL += "Tb21.Col2166,"
                _Var_strSQL += "Tb21.Col2167,"
                _Var_strSQL += "Tb21.Col2168,"
                _Var_strSQL += "Tb21.Col2169,"
                _Var_strSQL += "Tb21.Col2170,"
                _Var_strSQL += "Tb21.Col2171,"
                _Var_strSQL += "Tb21.Col2179,"
                ' Col2172 closes the list with no comma. Unlike the insert layouts, no member item
                ' follows it.
                _Var_strSQL += "Tb21.Col2172"
                '-----------------------------------------------------------------
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' Renames each physical column to its logical name, so this case is the mapping
                ' between ColNNN and the names the header layouts use. Numeric columns are wrapped
                ' in COALESCE(...,0), so NULL comes back as 0; for example, a row with Col123 NULL
                ' yields Barjestegi = 0. Dates, ids and a few other columns stay bare, so their
                ' NULLs survive.
                _Var_strSQL += "COALESCE(Tb21.Col123,0) as Barjestegi,"
                ' DtEnd and Dtstart are not defaulted, so a missing date stays NULL instead of
                ' becoming 0.
                _Var_strSQL += "Tb21.Col112 as DtEnd,"
                _Var_strSQL += "Tb21.Col111 as Dtstart,"
                _Var_strSQL += "COALESCE(Tb21.Col125,0) as FogholadeSakhtiKar,"
                _Var_strSQL += "COALESCE(Tb21.Col124,0) as FogholadeShoghl,"
                _Var_strSQL += "COALESCE(Tb21.Col121,0) as FogholadeIsarGari,"
                _Var_strSQL += "COALESCE(Tb21.Col122,0) as KhGang,"
                _Var_strSQL += "COALESCE(Tb21.Col118,0) as FogholadeModiriat,"
                ' The score items are collected in their own string so the separator rewrite below
                ' changes only them. The COALESCE items already in _Var_strSQL, such as Barjestegi
                ' above, contain the same text but are never touched by the rewrite.
                Dim _Var_strSQL_Score As String = String.Empty
                ' Every line in this block must keep the exact form COALESCE(column,0) as alias
                ' followed by a comma. The rewrite finds the start and end of each item by those
                ' spellings.
                _Var_strSQL_Score += "COALESCE(Tb21.Col100,0) as Score_FogholadeSakhtiKar,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col99,0) as Score_FogholadeShoghl,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col97,0) as Score_FogholadeIsarGari,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col98,0) as Score_KhGang,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col95,0) as Score_FogholadeModiriat,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col96,0) as Score_Shaghel,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col94,0) as Score_Shoghl,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2002,0) as Score_Tadil,"
                ' Col849 is aliased plain Score. It counts as a score for the separator rewrite,
                ' like the named scores around it.
                _Var_strSQL_Score += "COALESCE(Tb21.Col849,0) as Score,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2003,0) as Score_TafavotBandYe98,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col385,0) as Score_Aelemandi,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col386,0) as Score_Olad,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col885,0) as Score_Tadil_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col387,0) as Score_FogholAdeNeshanhaiDolai,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col900,0) as Score_TafavotBandYe98_Hokm,"
                ' Col420 and Col422 are the _Hokm and base scores of FogholadeHemayatGhazai. Here
                ' they are listed _Hokm first.
                _Var_strSQL_Score += "COALESCE(Tb21.Col420,0) as Score_FogholadeHemayatGhazai_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col422,0) as Score_FogholadeHemayatGhazai,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col388,0) as Score_Shoghl_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col384,0) as Score_FogholadeModiriat_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col399,0) as Score_Shaghel_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col400,0) as Score_FogholadeIsarGari_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2004,0) as Score_KhGang_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col401,0) as Score_FogholadeShoghl_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col415,0) as Score_FogholadeSakhtiKar_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col417,0) as Score_FogholAdeNeshanhaiDolai_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col418,0) as Score_Aelemandi_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col419,0) as Score_Olad_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col423,0) as Score_Tarmim,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col424,0) as Score_Tarmim_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col933,0) as Score_Vige,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col416,0) as Score_Vige_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col1055,0) as Score_FogholadeRotbeBandi,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col421,0) as Score_RotbeBandi_Hokm,"
                ' The Max_Score values are placed in the score block, so when the separator is not
                ' a dot they are converted to text like the other scores.
                _Var_strSQL_Score += "COALESCE(Tb21.Col1177,0) as Max_Score_Tadil_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col1178,0) as Max_Score_TafavotBandYe98_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2140,0) as Max_Score_Tadil,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2141,0) as Max_Score_TafavotBandYe98,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2149,0) as Score_FogholadeTakhassosi,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2151,0) as Score_FogholadeTakhassosi_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2216,0) as Score_FogholadeKhas,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2218,0) as Score_FogholadeKhas_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2226,0) as Score_FogholadeMashaghelKhadamati,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2228,0) as Score_FogholadeMashaghelKhadamati_Hokm,"
                ' The BandZ scores list each _Hokm value before its base, for FogholadeModiriat
                ' (Col2166, Col2163) and then FogholadeShoghl (Col2170, Col2168). Their amounts
                ' are appended later, outside this block.
                _Var_strSQL_Score += "COALESCE(Tb21.Col2166,0) as Score_FogholadeModiriat_BandZ_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2163,0) as Score_FogholadeModiriat_BandZ,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2170,0) as Score_FogholadeShoghl_BandZ_Hokm,"
                _Var_strSQL_Score += "COALESCE(Tb21.Col2168,0) as Score_FogholadeShoghl_BandZ,"
                '----------------------------------'
                If ClsGlobal._Double_Seplator = "." Then
                    ' When ClsGlobal._Double_Seplator is ".", the score items go in untouched and
                    ' keep their numeric type. A dot is what the rewrite would otherwise replace,
                    ' so no rewrite is needed.
                    _Var_strSQL += _Var_strSQL_Score
                Else
                    ' For any other separator, two case-sensitive text replaces rewrite each item.
                    ' "COALESCE(" gains a Replace(convert(nvarchar(20), prefix, and ",0) as "
                    ' gains ")),'.','<sep>') as ". With separator "," the item
                    ' COALESCE(Tb21.Col100,0) as Score_FogholadeSakhtiKar, becomes
                    ' Replace(convert(nvarchar(20),COALESCE(Tb21.Col100,0)),'.',',') as
                    ' Score_FogholadeSakhtiKar,. An item written with other casing or spacing
                    ' would get only half of the rewrite and unbalance the parentheses.
                    _Var_strSQL_Score = _Var_strSQL_Score.Replace("COALESCE(", "Replace(convert(nvarchar(20),COALESCE(")
                    ' After this replace, each score comes back as text of at most 20 characters
                    ' with the dot swapped for the configured separator. Consumers of this layout
                    ' therefore get strings, not numbers, for these aliases whenever the separator
                    ' is not a dot.
                    _Var_strSQL_Score = _Var_strSQL_Score.Replace(",0) as ", ",0)),'.','" + ClsGlobal._Double_Seplator + "') as ")
                    ' The score block is appended in either branch. In the result it always sits
                    ' between FogholadeModiriat and Year_Last_Fi_Tadil.
                    _Var_strSQL += _Var_strSQL_Score
                End If
                '----------------------------'
                _Var_strSQL += "COALESCE(Tb21.Col2161,0) as Year_Last_Fi_Tadil,"
                ' These items come after the score block but are appended directly to _Var_strSQL.
                ' The separator rewrite never reaches them, so they stay numeric.
                _Var_strSQL += "COALESCE(Tb21.Col2162,0) as Year_Last_Fi_TafavotBandYe98,"
                _Var_strSQL += "COALESCE(Tb21.Col2164,0) as FogholadeModiriat_BandZ,"
                _Var_strSQL += "COALESCE(Tb21.Col2169,0) as FogholadeShoghl_BandZ,"
                _Var_strSQL += "COALESCE(Tb21.Col2179,0) as BandZ,"
                _Var_strSQL += "COALESCE(Tb21.Col2172,0) as Type_For_Form_Hokm,"
                '----------------------------'
                _Var_strSQL += "COALESCE(Tb21.Col113,0) as Per,"
                ' Post, ID_TbPost, RotbeShoghli and PerfectTalent are read bare, while Per just
                ' above is coalesced. A NULL in any of these four reaches the caller as NULL.
                _Var_strSQL += "Tb21.Col116 as Post,"
                _Var_strSQL += "Tb21.Col2127 as ID_TbPost,"
                _Var_strSQL += "Tb21.Col115 as RotbeShoghli,"
                _Var_strSQL += "Tb21.Col2135 as PerfectTalent,"
                _Var_strSQL += "COALESCE(Tb21.Col127,0) as FogholadeIsarGari51,"
                ' Id_TbHokm comes from Col131 and Id_TbPrs from Col132. Both are read bare, so a
                ' NULL key stays NULL.
                _Var_strSQL += "Tb21.Col131 as Id_TbHokm,"
                _Var_strSQL += "Tb21.Col132 as Id_TbPrs,"
                _Var_strSQL += "COALESCE(Tb21.Col128,0) as MabeoTefavoteT2BandZM87Isaragran,"
                _Var_strSQL += "COALESCE(Tb21.Col119,0) as Shaghel,"
                _Var_strSQL += "COALESCE(Tb21.Col117,0) as Shoghl,"
                _Var_strSQL += "COALESCE(Tb21.Col126,0) as Tadil,"
                _Var_strSQL += "COALESCE(Tb21.Col120,0) as TafavotTatbigh,"
                _Var_strSQL += "COALESCE(Tb21.Col114,0) as Tabaghe,"
                _Var_strSQL += "COALESCE(Tb21.Col133,0) as Sal,"
                _Var_strSQL += "COALESCE(Tb21.Col134,0) as Raste,"
                _Var_strSQL += "COALESCE(Tb21.Col129,0) as Vige,"
                ' The Type, TypeEstekhdam_Hokm and TypeIsar_Hokm codes are read bare. ID_TbH580
                ' comes from Col813 two lines below.
                _Var_strSQL += "Tb21.Col723 as Type,"
                _Var_strSQL += "Tb21.Col801 as TypeEstekhdam_Hokm,"
                _Var_strSQL += "Tb21.Col802 as TypeIsar_Hokm,"
                _Var_strSQL += "Tb21.Col813 as ID_TbH580,"
                ' ID_TbUser and ID_TbHokm_Transfer are not defaulted, but RotbeHerfei just above
                ' them is.
                _Var_strSQL += "COALESCE(Tb21.Col830,0) as RotbeHerfei,"
                _Var_strSQL += "Tb21.Col833 as ID_TbUser,"
                _Var_strSQL += "Tb21.Col846 as ID_TbHokm_Transfer,"
                _Var_strSQL += "COALESCE(Tb21.Col871,0) as TafavotBandYe98,"
                _Var_strSQL += "COALESCE(Tb21.Col872,0) as Aelemandi,"
                _Var_strSQL += "COALESCE(Tb21.Col873,0) as Olad,"
                _Var_strSQL += "COALESCE(Tb21.Col874,0) as ToseaYafteh,"
                _Var_strSQL += "COALESCE(Tb21.Col875,0) as BadiAbohava,"
                _Var_strSQL += "COALESCE(Tb21.Col876,0) as GradeRotbe,"
                _Var_strSQL += "COALESCE(Tb21.Col877,0) as ChildNo,"
                ' Here Show is coalesced to 0 and kept in its stored type. The plain header
                ' converts it to numeric(18,0) instead.
                _Var_strSQL += "COALESCE(Tb21.Col878,0) as Show,"
                ' Course is read bare, while its _Hokm copy, Course_Hokm from Col922, is defaulted
                ' to 0.
                _Var_strSQL += "Tb21.Col879 as Course,"
                _Var_strSQL += "COALESCE(Tb21.Col886,0) as Fi_Tadil_Calc,"
                _Var_strSQL += "COALESCE(Tb21.Col894,0) as FogholAdeNeshanhaiDolai,"
                _Var_strSQL += "COALESCE(Tb21.Col893,0) as HadeaghlDaryafti,"
                _Var_strSQL += "COALESCE(Tb21.Col895,0) as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                _Var_strSQL += "COALESCE(Tb21.Col972,0) as TafavotTatbighSal90,"
                _Var_strSQL += "COALESCE(Tb21.Col973,0) as TafavotTatbighKalanshahr,"
                _Var_strSQL += "COALESCE(Tb21.Col974,0) as FogholadeHemayatGhazai,"
                ' The _Hokm copies Tabaghe_Hokm to KhGang_Hokm all default to 0. Col2136 gives
                ' PerfectTalent_Hokm a zero default, although the base PerfectTalent above has
                ' none.
                _Var_strSQL += "COALESCE(Tb21.Col902,0) as Tabaghe_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col903,0) as Rotbe_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col2136,0) as PerfectTalent_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col904,0) as Shoghl_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col905,0) as FogholadeModiriat_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col906,0) as Shaghel_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col907,0) as TafavotTatbigh_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col908,0) as FogholadeIsarGari_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col909,0) as KhGang_Hokm,"
                ' The two BandZ _Hokm amounts appear here among the other _Hokm values. Their base
                ' amounts were appended after the score block.
                _Var_strSQL += "COALESCE(Tb21.Col2167,0) as FogholadeModiriat_BandZ_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col2171,0) as FogholadeShoghl_BandZ_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col910,0) as Barjestegi_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col911,0) as FogholadeShoghl_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col912,0) as FogholadeSakhtiKar_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col913,0) as FogholadeIsarGari51_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col914,0) as MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col915,0) as Vige_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col916,0) as RotbeHerfei_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col917,0) as GradeRotbe_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col918,0) as HadeaghlDaryafti_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col919,0) as FogholAdeNeshanhaiDolai_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col920,0) as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col921,0) as DarsadZarib,"
                _Var_strSQL += "COALESCE(Tb21.Col922,0) as Course_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col923,0) as Raste_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col924,0) as Aelemandi_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col925,0) as Olad_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col926,0) as ToseaYafteh_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col927,0) as BadiAbohava_Hokm,"
                ' The five year-specific _Hokm adjustments for 1403 down to 1399 are each
                ' defaulted to 0 and returned separately. The computed total follows them.
                _Var_strSQL += "COALESCE(Tb21.Col2153,0) as TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col969,0) as TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1181,0) as TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1183,0) as TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1185,0) as TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"
                ' TafavotTatbigh_J_1_B_Alef_T_12_Hokm is computed, not read. The 1403, 1402 and
                ' 1401 _Hokm amounts are each coalesced and added, so a NULL term counts as 0. For
                ' Col2153 = 10, Col969 NULL and Col1181 = 30 the alias is 10 + 0 + 30 = 40.
                ' Col1183 and Col1185 (1400, 1399) are not included; only the last line of the sum
                ' carries the alias and comma.
                _Var_strSQL += "COALESCE(Tb21.Col2153,0) + "
                _Var_strSQL += "COALESCE(Tb21.Col969,0) + "
                _Var_strSQL += "COALESCE(Tb21.Col1181,0) as TafavotTatbigh_J_1_B_Alef_T_12_Hokm,"
                ' FogholadeRotbeBandi and its _Hokm copy come from Col970 and Col971. Rank,
                ' Rank_Hokm, Tarmim and Tarmim_Hokm come from Col1048 to Col1051.
                _Var_strSQL += "COALESCE(Tb21.Col970,0) as FogholadeRotbeBandi,"
                _Var_strSQL += "COALESCE(Tb21.Col971,0) as FogholadeRotbeBandi_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1048,0) as Rank,"
                _Var_strSQL += "COALESCE(Tb21.Col1049,0) as Rank_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1050,0) as Tarmim,"
                _Var_strSQL += "COALESCE(Tb21.Col1051,0) as Tarmim_Hokm,"
                ' Load_From_Personli is read bare, unlike the Maghamat values after it.
                _Var_strSQL += "Tb21.Col928 as Load_From_Personli,"
                _Var_strSQL += "COALESCE(Tb21.Col929,0) as Post_Maghamat,"
                _Var_strSQL += "COALESCE(Tb21.Col930,0) as TafavotTatbigh_Maghamat,"
                _Var_strSQL += "COALESCE(Tb21.Col931,0) as Post_Maghamat_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col932,0) as TafavotTatbigh_Maghamat_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col975,0) as TafavotTatbighSal90_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col976,0) as TafavotTatbighKalanshahr_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col977,0) as FogholadeHemayatGhazai_Hokm,"
                ' Calculated_Parameter and Current_Parameter are read bare from Col938 and Col939.
                _Var_strSQL += "Tb21.Col938 as Calculated_Parameter,"
                _Var_strSQL += "Tb21.Col939 as Current_Parameter,"
                ' The non-_Hokm year adjustments come from Col2152, Col968, Col1180, Col1182 and
                ' Col1184, each defaulted to 0.
                _Var_strSQL += "COALESCE(Tb21.Col2152,0) as TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                _Var_strSQL += "COALESCE(Tb21.Col968,0) as TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                _Var_strSQL += "COALESCE(Tb21.Col1180,0) as TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                _Var_strSQL += "COALESCE(Tb21.Col1182,0) as TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                _Var_strSQL += "COALESCE(Tb21.Col1184,0) as TafavotTatbigh_J_1_B_Alef_T_12_1399,"
                ' TafavotTatbigh_J_1_B_Alef_T_12 is built the same way from Col2152 + Col968 +
                ' Col1180, each coalesced first. For example, 5 + NULL + 7 gives 12. The 1400 and
                ' 1399 amounts are again left out.
                _Var_strSQL += "COALESCE(Tb21.Col2152,0) + "
                _Var_strSQL += "COALESCE(Tb21.Col968,0) + "
                _Var_strSQL += "COALESCE(Tb21.Col1180,0) as TafavotTatbigh_J_1_B_Alef_T_12,"
                ' Tadil_Hokm, TafavotBandYe98_Hokm and their Last_ values come from Col1173 to
                ' Col1176. The Max_Score columns Col1177 and Col1178 are in the score block.
                _Var_strSQL += "COALESCE(Tb21.Col1173,0) as Tadil_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1174,0) as TafavotBandYe98_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1175,0) as Last_Tadil_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col1176,0) as Last_TafavotBandYe98_Hokm,"
                ' CodePost_Calrorio and the Takhassosi, Khas and MashaghelKhadamati amounts
                ' default to 0. Their scores were placed in the score block so they get the
                ' separator rewrite.
                _Var_strSQL += "COALESCE(Tb21.Col2121,0) as CodePost_Calrorio,"
                _Var_strSQL += "COALESCE(Tb21.Col2148,0) as FogholadeTakhassosi,"
                _Var_strSQL += "COALESCE(Tb21.Col2150,0) as FogholadeTakhassosi_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col2215,0) as FogholadeKhas,"
                _Var_strSQL += "COALESCE(Tb21.Col2217,0) as FogholadeKhas_Hokm,"
                _Var_strSQL += "COALESCE(Tb21.Col2225,0) as FogholadeMashaghelKhadamati,"
                _Var_strSQL += "COALESCE(Tb21.Col2227,0) as FogholadeMashaghelKhadamati_Hokm,"
                ' MSum and MSum_Hokm close the list. The last item has no comma.
                _Var_strSQL += "COALESCE(Tb21.Col130,0) as MSum,"
                _Var_strSQL += "COALESCE(Tb21.Col2496,0) as MSum_Hokm"
                '----------------------------'
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' Id_TbHokm is written as Col131 without the Tb21 prefix, so it resolves only
                ' while no other source in the caller's FROM has a Col131. Every other item goes
                ' through the helper with the physical column name and its member. Most calls pass
                ' True with a type name ("long" for numbers, "string" only for Post). Col112,
                ' Col111, Col420, Col878 and Col977 pass False and an empty type.
                _Var_strSQL += "Col131 as Id_TbHokm,"
                ' Barjestegi from Col123 is the first item that passes True and "long". The date
                ' columns on the next two lines pass False and "".
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col123", _Barjestegi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col112", _DtEnd, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col111", _DtStart, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col125", _FogholadeSakhtiKar, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col124", _FogholadeShoghl, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col121", _FogholadeIsargari, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col122", _KhGang, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col118", _FogholadeModiriat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' As in the caption case, the scores are collected separately so that only they
                ' are exposed to the separator rewrite.
                Dim _Var_strSQL_Score As String = String.Empty
                '----------------------------------'
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col388", _Score_Shoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col384", _Score_FogholadeModiriat_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col399", _Score_Shaghel_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2004", _Score_KhGang_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col400", _Score_FogholadeIsargari_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col401", _Score_FogholadeShoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col415", _Score_FogholadeSakhtiKar_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col417", _Score_FogholAdeNeshanhaiDolai_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col418", _Score_Aelemandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col419", _Score_Olad_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col423", _Score_Tarmim, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col424", _Score_Tarmim_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' Col420 passes False and an empty type, unlike its neighbours. Its text is
                ' whatever the helper produces for those arguments, and the separator rewrite may
                ' not match it.
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col420", _Score_FogholadeHemayatGhazai_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col933", _Score_Vige, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col416", _Score_Vige_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1055", _Score_RotbeBandi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col421", _Score_RotbeBandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1177", _Max_Score_Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1178", _Max_Score_TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2140", _Max_Score_Tadil, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2141", _Max_Score_TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2149", _Score_FogholadeTakhassosi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2151", _Score_FogholadeTakhassosi_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2216", _Score_FogholadeKhas, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2218", _Score_FogholadeKhas_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2226", _Score_FogholadeMashaghelKhadamati, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2228", _Score_FogholadeMashaghelKhadamati_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' The base scores come after the _Hokm ones in this layout. In the result they sit
                ' after Score_FogholadeMashaghelKhadamati_Hokm.
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col100", _Score_FogholadeSakhtiKar, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col99", _Score_FogholadeShoghl, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col97", _Score_FogholadeIsargari, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col98", _Score_KhGang, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col95", _Score_FogholadeModiriat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col96", _Score_Shaghel, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col94", _Score_Shoghl, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2002", _Score_Tadil, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col849", _Score, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2003", _Score_TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col385", _Score_Aelemandi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col386", _Score_Olad, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col387", _Score_FogholAdeNeshanhaiDolai, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col885", _Score_Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col900", _Score_TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col422", _Score_FogholadeHemayatGhazai, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' The BandZ scores end the block in the same _Hokm-then-base order as the caption
                ' layout.
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2166", _Score_FogholadeModiriat_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2163", _Score_FogholadeModiriat_BandZ, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2170", _Score_FogholadeShoghl_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL_Score += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2168", _Score_FogholadeShoghl_BandZ, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                '----------------------------------'
                If ClsGlobal._Double_Seplator = "." Then
                    ' For a "." separator the helper text is appended as produced.
                    _Var_strSQL += _Var_strSQL_Score
                Else
                    ' Otherwise the rewrite searches for "Coalesce(" and ",'0')as", with casing
                    ' and spacing that differ from the caption case. String.Replace leaves
                    ' unmatched text unchanged, so items whose helper output lacks either
                    ' substring pass through as they are. Where both match, an item becomes
                    ' Replace(Coalesce(...,'0'),'.','<sep>') as alias; no nvarchar conversion is
                    ' added here.
                    _Var_strSQL_Score = _Var_strSQL_Score.Replace("Coalesce(", "Replace(Coalesce(")
                    _Var_strSQL_Score = _Var_strSQL_Score.Replace(",'0')as", ",'0'),'.','" + ClsGlobal._Double_Seplator + "') as ")
                    ' Either way the score block lands between FogholadeModiriat (Col118) and Per
                    ' (Col113) in the result.
                    _Var_strSQL += _Var_strSQL_Score
                End If
                '----------------------------'
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col113", _Per, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' Post is the only item passed the type "string". Every other typed item uses
                ' "long".
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col116", _Post, ClsGlobal._TypeItem._Select_Hedear, True, "string", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2127", _ID_TbPost, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col115", _Rotbe, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2135", _PerfectTalent, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col127", _FogholadeIsargari51, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col132", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col128", _MabeoTefavoteT2BandZM87Isaragran, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col119", _Shaghel, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col117", _Shoghl, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col126", _Tadil, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col120", _TafavotTatbigh, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col114", _Tabaghe, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col133", _Sal, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col134", _Raste, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col129", _Vige, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col723", _Type, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col801", _TypeEstekhdam_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col802", _TypeIsar_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' ID_TbH580 from Col813 comes here, in the middle of the list. In the plain
                ' physical layout it is the second column.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col813", _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col830", _RotbeHerfei, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col833", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col846", _ID_TbHokm_Transfer, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col871", _TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col872", _Aelemandi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col873", _Olad, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col874", _ToseaYafteh, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col875", _BadiAbohava, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col876", _GradeRotbe, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col877", _ChildNo, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' Show from Col878 passes False and an empty type, with the _Show_None_Calc
                ' member. It is handled like the date columns, not like the numbers around it.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col878", _Show_None_Calc, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col879", _Course, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col886", _Fi_Tadil_Calc, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col894", _FogholAdeNeshanhaiDolai, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col893", _HadeaghlDaryafti, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col895", _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col972", _TafavotTatbighSal90, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col973", _TafavotTatbighKalanshahr, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col974", _FogholadeHemayatGhazai, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col902", _Tabaghe_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col903", _Rotbe_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2136", _PerfectTalent_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col904", _Shoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col905", _FogholadeModiriat_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col906", _Shaghel_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col907", _TafavotTatbigh_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col908", _FogholadeIsargari_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col909", _KhGang_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col910", _Barjestegi_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col911", _FogholadeShoghl_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col912", _FogholadeSakhtiKar_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col913", _FogholadeIsargari51_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col914", _MabeoTefavoteT2BandZM87Isaragran_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col915", _Vige_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col916", _RotbeHerfei_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col917", _GradeRotbe_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col918", _HadeaghlDaryafti_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col919", _FogholAdeNeshanhaiDolai_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col920", _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col921", _DarsadZarib, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col922", _Course_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col923", _Raste_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col924", _Aelemandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col925", _Olad_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col926", _ToseaYafteh_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col927", _BadiAbohava_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' The five year-specific _Hokm adjustments are returned individually before their
                ' computed total.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2153", _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col969", _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1181", _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1183", _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1185", _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                '---------2021/11/29-----------'
                _Var_strSQL += "convert(numeric(18,0)," + ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2153", String.Empty, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ")+"
                _Var_strSQL += "convert(numeric(18,0)," + ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col969", String.Empty, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ")+"
                _Var_strSQL += "convert(numeric(18,0)," + ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1181", String.Empty, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ")"
                ' The leading space separates the alias from the closing parenthesis of the last
                ' term. The trailing comma continues the list.
                _Var_strSQL += " as TafavotTatbigh_J_1_B_Alef_T_12_Hokm,"
                '-------------------------------'
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col970", _RotbeBandi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col971", _RotbeBandi_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1048", _Rank, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1049", _Rank_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1050", _Tarmim, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1051", _Tarmim_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col928", _Load_From_Personli, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col929", _Post_Maghamat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col930", _TafavotTatbigh_Maghamat, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col931", _Post_Maghamat_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col932", _TafavotTatbigh_Maghamat_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col975", _TafavotTatbighSal90_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col976", _TafavotTatbighKalanshahr_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' Col977 passes False and an empty type, like Col420 in the score block.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col977", _FogholadeHemayatGhazai_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col938", _Calculated_Parameter, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col939", _Current_Parameter, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                ' The five non-_Hokm year adjustments are returned individually before their
                ' computed total.
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", _TafavotTatbigh_J_1_B_Alef_T_12_1403, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", _TafavotTatbigh_J_1_B_Alef_T_12_1402, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", _TafavotTatbigh_J_1_B_Alef_T_12_1401, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1182", _TafavotTatbigh_J_1_B_Alef_T_12_1400, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1184", _TafavotTatbigh_J_1_B_Alef_T_12_1399, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                '-------------2021/11/29------------'
                _Var_strSQL += "convert(numeric(18,0)," + ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2152", String.Empty, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ")+"
                _Var_strSQL += "convert(numeric(18,0)," + ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col968", String.Empty, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ")+"
                _Var_strSQL += "convert(numeric(18,0)," + ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1180", String.Empty, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ")"
                ' The alias for the non-_Hokm total is added once, after the third term.
                _Var_strSQL += " as TafavotTatbigh_J_1_B_Alef_T_12,"
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1173", _Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1174", _TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1175", _Last_Tadil_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col1176", _Last_TafavotBandYe98_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2121", _CodePost_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2148", _FogholadeTakhassosi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2150", _FogholadeTakhassosi_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2215", _FogholadeKhas, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2217", _FogholadeKhas_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2225", _FogholadeMashaghelKhadamati, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2227", _FogholadeMashaghelKhadamati_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                '----------------------------'
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2161", _Year_Last_Fi_Tadil, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2162", _Year_Last_Fi_TafavotBandYe98, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2164", _FogholadeModiriat_BandZ, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2167", _FogholadeModiriat_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2169", _FogholadeShoghl_BandZ, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2171", _FogholadeShoghl_BandZ_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2179", _BandZ, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2172", _Type_For_Form_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                '----------------------------'
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col130", _MSum, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Var_strSQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb21.Col2496", _MSum_Hokm, ClsGlobal._TypeItem._Select_Hedear, True, "long", False)
        End Select

        ' The same string is returned whatever layout was built. An unhandled enum value returns
        ' the initial empty string.
        Return _Var_strSQL
    End Function
End Class
