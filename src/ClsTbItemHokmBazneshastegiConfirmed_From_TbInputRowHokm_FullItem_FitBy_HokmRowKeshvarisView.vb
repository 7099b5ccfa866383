' Produces the column list of a SELECT for confirmed retirement decree rows, in one of four
' layouts chosen by a Selection value. The two raw layouts, _Form580 and _ThreeTypeHokm, read
' numbered Col columns and positional Fi/Score columns. They give each pay-item position a named
' alias through _Match_By_HokmRowKeshvarisView and compute totals and the Zarib_Vige and
' Zarib_Year ratios in SQL. The two header layouts select columns by name without computing pay
' totals. Positions come from payment-code lookups made while the text is built, and
' _Current_DataBase plus two _Form580 flags, all read unqualified, change the text, so they must
' hold the wanted values before the call. The class keeps no fields, so no state carries over
' between calls.
Imports misarel.ClsGlobal
Imports misarel.ClsTbHokmBazneshastegiConfirmed_FullItemData

''' <summary>
''' Builds select lists for confirmed retirement decrees. It turns positional pay-item columns
''' (Fi_n, Score_n) into named columns and computes totals and ratios in SQL, with separate text for
''' each database engine.
''' </summary>
Public Class ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_FullItem_FitBy_HokmRowKeshvarisView

    ''' <summary>
    ''' Returns the column-name suffix for the pay item at position _Var_Index, matched by its
    ''' payment code as of 1388/01/01. A code with no Case leaves _Str as Nothing, and callers treat
    ''' that as no column for this position. Appending to Nothing yields just the suffix.
    ''' </summary>
    Public Shared Function _Match_By_HokmRowKeshvarisView(_Var_Index As Integer) As String
        ' _Str starts as Nothing and at most one Case appends to it, so the result is a single
        ' suffix or Nothing. Select Case stops at the first matching Case, so if two enum names
        ' shared a value, only the earlier suffix would ever be returned.
        Dim _Str As String

        ' The code is looked up for this position with the date passed as the text 1388/01/01. The
        ' _ThreeTypeHokm loop writes its Code_i values with the same lookup but passes 1388 as a
        ' number.
        Select Case ClsGlobal._GetCodePardakht_For_Position_Contain_All(_Var_Index, "1388/01/01")

            ' Most suffixes repeat the enum name, but several do not. FogholAdeVizheh gives _Vige,
            ' KhadamatDarManateghJangZadeh gives _KhGang, FogholadeIsargariMade51 gives
            ' _FogholadeIsargari51, and the last four give _Aelemandi, _Olad, _BadiAbohava and
            ' _ToseaYafteh. Trace a column by its suffix, not by its enum name.
            Case ClsGlobal.CodePardakht.HaghShoghl
                _Str += "_Shoghl"

            Case ClsGlobal.CodePardakht.Shoghl_Herfei
                _Str += "_Shoghl_Herfei"

            Case ClsGlobal.CodePardakht.HaghShaghel
                _Str += "_Shaghel"

            Case ClsGlobal.CodePardakht.FogholadeShoghl
                _Str += "_FogholadeShoghl"

            Case ClsGlobal.CodePardakht.TafavotTatbigh
                _Str += "_TafavotTatbigh"

            Case ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh
                _Str += "_TafavotTatbighHedeaghlAfzayesh"

            Case ClsGlobal.CodePardakht.TafavotTatbighIsargaran
                _Str += "_TafavotTatbighIsargaran"
            Case ClsGlobal.CodePardakht.TafavotTatbighModiriat
                _Str += "_TafavotTatbighModiriat"
            Case ClsGlobal.CodePardakht.AfzayeshJezeBBand11
                _Str += "_AfzayeshJezeBBand11"
            Case ClsGlobal.CodePardakht.FogholAdeModiriat
                _Str += "_FogholadeModiriat"

            Case ClsGlobal.CodePardakht.FogholAdeIsargari
                _Str += "_FogholadeIsargari"

            Case ClsGlobal.CodePardakht.FogholadeSakhtiKar
                _Str += "_FogholadeSakhtiKar"

            Case ClsGlobal.CodePardakht.FogholAdeVizheh
                ' The alias built from this suffix is Fi_Vige. The raw value at the same position
                ' is the numerator of Zarib_Vige in both raw layouts.
                _Str += "_Vige"

            Case ClsGlobal.CodePardakht.Tadil
                _Str += "_Tadil"

            Case ClsGlobal.CodePardakht.TafavotBandYe98
                _Str += "_TafavotBandYe98"

            Case ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh
                _Str += "_KhGang"
            Case ClsGlobal.CodePardakht.HadeaghlDaryafti
                _Str += "_HadeaghlDaryafti"
            Case ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai
                _Str += "_FogholAdeNeshanhaiDolai"

            Case ClsGlobal.CodePardakht.FogholadeIsargariMade51
                _Str += "_FogholadeIsargari51"

            Case ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                _Str += "_MabeoTefavoteT2BandZM87Isaragran"


            Case ClsGlobal.CodePardakht.TafavotTatbighMaghamat
                _Str += "_TafavotTatbigh_Maghamat"
            ' This item gets both a Fi and a Score alias. Its raw Fi value at the same position is
            ' the one subtracted in Sum_Fi_For_Bedehi.
            Case ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                _Str += "_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"

            Case ClsGlobal.CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                _Str += "_TafavotTatbigh_J_1_B_Alef_T_12_1399"

            ' The code here is tatbigh_J_3, but the suffix spells J_1, so the alias is
            ' Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400. That is the name _Header_Form580 selects.
            Case ClsGlobal.CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                _Str += "_TafavotTatbigh_J_1_B_Alef_T_12_1400"
            Case ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                _Str += "_TafavotTatbigh_J_1_B_Alef_T_12_1401"

            Case ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                _Str += "_TafavotTatbigh_J_1_B_Alef_T_12_1402"
            Case ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                _Str += "_TafavotTatbigh_J_1_B_Alef_T_12_1403"

            Case ClsGlobal.CodePardakht.FogholadeRotbeBandi
                _Str += "_FogholadeRotbeBandi"
            Case ClsGlobal.CodePardakht.Tarmim
                _Str += "_Tarmim"
            Case ClsGlobal.CodePardakht.AeleMandi
                _Str += "_Aelemandi"
            Case ClsGlobal.CodePardakht.olad
                _Str += "_Olad"
            Case ClsGlobal.CodePardakht.Badi_Ab_O_Hava
                _Str += "_BadiAbohava"
            Case ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth
                _Str += "_ToseaYafteh"
        End Select




        ' A position whose code matches no Case returns Nothing, not an empty string. The raw
        ' layouts test with IsNothing, so returning String.Empty would make them emit columns
        ' aliased plain Fi and Score, because "Fi" & "" is just "Fi".
        Return _Str

    End Function


    ''' <summary>
    ''' Returns the select-list text for the chosen layout, without the SELECT keyword and without a
    ''' leading comma. An unlisted Selection value returns an empty string.
    ''' _var_ignore_formul_ZaribVige matters only on engines other than Network and
    ''' Local_SqlExperss.
    ''' </summary>
    Public Shared Function _GetSqlCommand(_Var_Selection As ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection, Optional _var_ignore_formul_ZaribVige As Boolean = False) As String
        ' Starting from an empty string means an unlisted Selection returns String.Empty. It also
        ' means the first append in each branch needs no leading comma.
        Dim _Dim_str As String = String.Empty
        Select Case _Var_Selection


            ' The header layouts read columns that are already named. Only Course is derived here.
            Case ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection._Header_ThreeTypeHokm
                ' Only Serial and ID_TbPrs are qualified with Tb83. The FROM clause around this
                ' list must expose those two under the alias Tb83, and every other name here must
                ' be unambiguous across whatever sources it joins.
                _Dim_str += "Tb83.Serial"
                _Dim_str += ",Tb83.ID_TbPrs"
                _Dim_str += ",EmpID"
                _Dim_str += ",SazPostCode"
                _Dim_str += ",EventCode"
                _Dim_str += ",SazPostDescription"
                _Dim_str += ",RotbehShoghli"
                _Dim_str += ",Tabageh"
                _Dim_str += ",StartDate"
                _Dim_str += ",HokmNo"
                _Dim_str += ",IssueDate"
                _Dim_str += ",HokmDate"
                _Dim_str += ",EducationDocCode"
                _Dim_str += ",EducationMajorDescription"
                _Dim_str += ",RasteType"
                _Dim_str += ",EmployeeServiceType"
                _Dim_str += ",IsargarType"
                _Dim_str += ",RotbehShoghliHerfe"
                _Dim_str += ",ChildNo"
                _Dim_str += ",Rotbe"
                _Dim_str += ",MarriageStatus"

                ' _Current_DataBase picks the SQL form. Network and Local_SqlExperss get the
                ' inline subquery bucketing of Course, and every other engine gets the tab_Course
                ' column.
                If _Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    ' Each Select without FROM returns a row only when its WHERE holds, otherwise
                    ' NULL. The coalesce chain therefore yields 2 for a Course in the first list,
                    ' 3 for one in the second list, and 1 for any other value or NULL.
                    _Dim_str += ", coalesce((Select " & 2 & " where Course in ("   'bachelor
                    _Dim_str += 3
                    _Dim_str += "," & 15
                    _Dim_str += "," & 46
                    _Dim_str += "," & 16
                    _Dim_str += "," & 47
                    _Dim_str += "," & 31
                    _Dim_str += "," & 31 & "))"  'deplom

                    _Dim_str += " , coalesce((Select " & 3 & " where Course in ("
                    _Dim_str += 12
                    _Dim_str += "," & 7
                    _Dim_str += "," & 34
                    _Dim_str += "," & 6
                    _Dim_str += "," & 25
                    _Dim_str += "," & 37
                    _Dim_str += "," & 30
                    _Dim_str += "," & 5
                    _Dim_str += "," & 19
                    _Dim_str += "," & 48
                    _Dim_str += "," & 49
                    _Dim_str += "," & 35
                    _Dim_str += "," & 33
                    _Dim_str += "," & 26
                    _Dim_str += "," & 36
                    _Dim_str += "," & 4
                    _Dim_str += "," & 32
                    _Dim_str += "," & 45 & "))"
                    ' The ,1 and the two closing parentheses end the inner coalesce and then the
                    ' outer one. For example, Course 12 fails the first list and matches the
                    ' second, giving 3, and Course 99 matches neither list, giving 1.
                    _Dim_str += "," & 1 & ")) as Course"

                Else
                    ' The other engines read Course from tab_Course, so the surrounding query must
                    ' join it. A missing match gives 0 here, not the 1 that the branch above falls
                    ' back to.
                    _Dim_str += ",coalesce(tab_Course.Course,0) as Course"
                End If

                ' Rank comes after Course in this layout, while _Header_Form580 puts Rank before
                ' HokmDate and Course. A reader that takes columns by position must follow the
                ' layout it asked for.
                _Dim_str += ",Rank"

                ' The position returned for code 0 is treated as one past the last pay item, so
                ' columns run from Fi1, Score1, Code1 up to that position minus one. A result of 1
                ' or less adds none.
                For j As Integer = 1 To _GetPosition_For_CodePardakht_Contain_bedehi(CType(0, ClsGlobal.CodePardakht), 0) - 1
                    _Dim_str += ",Fi" & j
                    _Dim_str += ",Score" & j
                    _Dim_str += ",Code" & j
                Next

                ' These totals and factors are plain column names here, so the source must already
                ' carry them.
                _Dim_str += ",Sum_Fi_All"
                _Dim_str += ",Sum_Score_All"
                _Dim_str += ",Sum_Fi_Vige"
                _Dim_str += ",Sum_Score_Vige"
                ' Zarib_Vige and Zarib_Year are the aliases the raw layouts give their ratio
                ' columns. Here they are only read, not recomputed, so their values depend on
                ' which engine branch produced them.
                _Dim_str += ",Zarib_Vige"
                _Dim_str += ",Zarib_Year"

                ' No selection in this class builds Last_Fi_Tadil, Max_Score_Tadil or the
                ' TafavotBandYe98 pair, so the query under this list must provide them.
                _Dim_str += ",Last_Fi_Tadil"
                _Dim_str += ",Max_Score_Tadil"

                _Dim_str += ",Last_Fi_TafavotBandYe98"
                _Dim_str += ",Max_Score_TafavotBandYe98"

            Case ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection._Header_Form580

                ' This list opens like _Header_ThreeTypeHokm but has no position loop. It names
                ' each renamed pay-item alias one by one instead, so its text calls no position
                ' lookup and stays the same however positions are mapped.
                _Dim_str += "Tb83.Serial"
                _Dim_str += ",Tb83.ID_TbPrs"
                _Dim_str += ",EmpID"
                _Dim_str += ",SazPostCode"
                _Dim_str += ",EventCode"
                _Dim_str += ",SazPostDescription"
                _Dim_str += ",RotbehShoghli"
                _Dim_str += ",Tabageh"
                _Dim_str += ",StartDate"
                _Dim_str += ",HokmNo"
                _Dim_str += ",IssueDate"
                _Dim_str += ",EducationDocCode"
                _Dim_str += ",EducationMajorDescription"
                _Dim_str += ",Rank"
                _Dim_str += ",HokmDate"

                If _Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    ' This is the same bucketing as the _Header_ThreeTypeHokm layout, written as
                    ' one three-argument coalesce: 2, then 3, then 1 as the fallback.
                    _Dim_str += ",Coalesce( (Select " & 2 & " where Course in ("   'bachelor
                    _Dim_str += 3
                    _Dim_str += "," & 15
                    _Dim_str += "," & 46
                    _Dim_str += "," & 16
                    _Dim_str += "," & 47
                    _Dim_str += "," & 31
                    _Dim_str += "," & 31 & "))"  'deplom

                    _Dim_str += " ,(Select " & 3 & " where Course in ("
                    _Dim_str += 12
                    _Dim_str += "," & 7
                    _Dim_str += "," & 34
                    _Dim_str += "," & 6
                    _Dim_str += "," & 25
                    _Dim_str += "," & 37
                    _Dim_str += "," & 30
                    _Dim_str += "," & 5

                    _Dim_str += "," & 19
                    _Dim_str += "," & 48
                    _Dim_str += "," & 49
                    _Dim_str += "," & 35
                    _Dim_str += "," & 33
                    _Dim_str += "," & 26
                    _Dim_str += "," & 36
                    _Dim_str += "," & 4
                    _Dim_str += "," & 32
                    _Dim_str += "," & 45 & "))"
                    _Dim_str += "," & 1 & ") as Course"

                Else
                    ' There is no coalesce here, so a missing tab_Course match stays NULL. The
                    ' _Header_ThreeTypeHokm layout gives 0 in the same case.
                    _Dim_str += ",tab_Course.Course"
                End If

                _Dim_str += ",RasteType"
                _Dim_str += ",EmployeeServiceType"
                _Dim_str += ",IsargarType"
                _Dim_str += ",RotbehShoghliHerfe"
                _Dim_str += ",ChildNo"
                _Dim_str += ",Rotbe"
                _Dim_str += ",MarriageStatus"

                ' These names are the aliases the _Form580 selection builds from
                ' _Match_By_HokmRowKeshvarisView suffixes. Changing a suffix there means changing
                ' the name here too.
                _Dim_str += ",Fi_Shoghl"
                _Dim_str += ",Score_Shoghl"

                _Dim_str += ",Fi_Shoghl_Herfei"
                _Dim_str += ",Score_Shoghl_Herfei"

                _Dim_str += ",Fi_Shaghel"
                _Dim_str += ",Score_Shaghel"

                _Dim_str += ",Fi_FogholadeShoghl"
                _Dim_str += ",Score_FogholadeShoghl"
                ' Only the Fi alias of these TafavotTatbigh items is listed, although the raw
                ' layouts emit a Score alias for each of them as well. Those Score columns stop at
                ' this level.
                _Dim_str += ",Fi_TafavotTatbigh"
                _Dim_str += ",Fi_TafavotTatbighHedeaghlAfzayesh"
                _Dim_str += ",Fi_TafavotTatbighIsargaran"

                _Dim_str += ",Fi_TafavotTatbighModiriat"
                _Dim_str += ",Fi_AfzayeshJezeBBand11"
                ' When this flag is set, the surrounding query must supply the _88 columns. Each
                ' one is coalesced so that a missing row gives 0, and Fi_TafavotTatbigh_All is
                ' their sum.
                If _Form580_TafavotTatbigh_By_FirstHokm88 = True Then
                    ' Each _88 column is given its own name again after the coalesce, so later
                    ' code sees the same name with 0 in place of NULL. For example,
                    ' Fi_TafavotTatbigh_88 of 700,000, a missing Hedeaghl value and
                    ' Fi_AfzayeshJezeBBand11_88 of 100,000 give Fi_TafavotTatbigh_All of 800,000.
                    _Dim_str += ",Coalesce(Fi_TafavotTatbigh_88,0) as Fi_TafavotTatbigh_88"
                    _Dim_str += ",Coalesce(Fi_TafavotTatbighHedeaghlAfzayesh_88,0) as Fi_TafavotTatbighHedeaghlAfzayesh_88"
                    _Dim_str += ",Coalesce(Fi_AfzayeshJezeBBand11_88,0) as Fi_AfzayeshJezeBBand11_88"
                    _Dim_str += ",Coalesce(Fi_TafavotTatbigh_88,0) "

                    _Dim_str += "+Coalesce(Fi_TafavotTatbighHedeaghlAfzayesh_88,0)"
                    _Dim_str += "+Coalesce(Fi_AfzayeshJezeBBand11_88,0) as Fi_TafavotTatbigh_All"
                End If
                _Dim_str += ",Fi_FogholadeModiriat"
                _Dim_str += ",Score_FogholadeModiriat"
                _Dim_str += ",Fi_FogholadeIsargari"
                _Dim_str += ",Score_FogholadeIsargari"
                _Dim_str += ",Fi_FogholadeSakhtiKar"
                _Dim_str += ",Score_FogholadeSakhtiKar"
                ' Fi_Vige is the renamed FogholAdeVizheh item. Its raw value is the numerator of
                ' the Zarib_Vige ratio listed right after it.
                _Dim_str += ",Fi_Vige"
                _Dim_str += ",Zarib_Vige"

                _Dim_str += ",Fi_Tadil"
                _Dim_str += ",Score_Tadil"
                _Dim_str += ",Fi_TafavotBandYe98"
                _Dim_str += ",Score_TafavotBandYe98"

                _Dim_str += ",Fi_KhGang"
                _Dim_str += ",Score_KhGang"

                ' HadeaghlDaryafti is listed by Fi only. Its value enters Sum_Fi_For_Bedehi in the
                ' _ThreeTypeHokm selection but none of the totals the _Form580 selection computes.
                _Dim_str += ",Fi_HadeaghlDaryafti"

                _Dim_str += ",Fi_FogholAdeNeshanhaiDolai"
                _Dim_str += ",Score_FogholAdeNeshanhaiDolai"

                _Dim_str += ",Fi_FogholadeIsargari51"
                _Dim_str += ",Fi_MabeoTefavoteT2BandZM87Isaragran"
                _Dim_str += ",Fi_TafavotTatbigh_Maghamat"
                _Dim_str += ",Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                _Dim_str += ",Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"


                _Dim_str += ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402"
                _Dim_str += ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401"
                _Dim_str += ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400"
                _Dim_str += ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"

                _Dim_str += ",Fi_FogholadeRotbeBandi"
                _Dim_str += ",Score_FogholadeRotbeBandi"
                _Dim_str += ",Fi_Tarmim"
                _Dim_str += ",Score_Tarmim"

                _Dim_str += ",Fi_Aelemandi"
                _Dim_str += ",Score_Aelemandi"
                _Dim_str += ",Fi_Olad"
                _Dim_str += ",Score_Olad"

                _Dim_str += ",Fi_BadiAbohava"
                _Dim_str += ",Fi_ToseaYafteh"


                ' These totals are aliases computed at the end of the _Form580 selection.
                ' Sum_Score_Tarmim exists only there, not in _ThreeTypeHokm.
                _Dim_str += ",Sum_Fi_All"
                _Dim_str += ",Sum_Score_All"
                _Dim_str += ",Sum_Fi_Vige"
                _Dim_str += ",Sum_Score_Vige"
                _Dim_str += ",Sum_Score_Tarmim"
                _Dim_str += ",Zarib_Vige"
                _Dim_str += ",Zarib_Year"

                ' As in the other header layout, no selection in this class produces these Last_Fi
                ' and Max_Score columns, so the underlying query must.
                _Dim_str += ",Last_Fi_Tadil"
                _Dim_str += ",Max_Score_Tadil"

                _Dim_str += ",Last_Fi_TafavotBandYe98"
                _Dim_str += ",Max_Score_TafavotBandYe98"

            Case ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection._Form580

                ' Values come from numbered raw columns, with 0 or empty text as the default so
                ' that NULLs never reach the reader. ID_TbPrs and EmpID are both read from
                ' Col1195. SazPostCode and HokmDate have no source and are constants.
                _Dim_str += "COALESCE(Col1196,0) as Serial"
                _Dim_str += ",COALESCE(Col1195 ,0) as ID_TbPrs"
                _Dim_str += ",COALESCE(Col1195 ,0) as EmpID"
                _Dim_str += ",0 as SazPostCode"
                _Dim_str += ",COALESCE(Col1198 ,0) as EventCode"
                _Dim_str += ",COALESCE(Col1204 ,'') as SazPostDescription"
                _Dim_str += ",COALESCE(Col1202 ,0) as RotbehShoghli"
                _Dim_str += ",COALESCE(Col1203 ,0) as Tabageh"
                _Dim_str += ",COALESCE(Col1197 ,0) as StartDate"
                _Dim_str += ",COALESCE(Col1212 ,'') as HokmNo"
                _Dim_str += ",COALESCE(Col1211 ,'') as IssueDate"
                _Dim_str += ",COALESCE(Col1213 ,'') as EducationDocCode"
                _Dim_str += ",COALESCE(Col1214 ,'') as EducationMajorDescription"
                _Dim_str += ",COALESCE(Col1208 ,0) as Rank"
                _Dim_str += ",'' as HokmDate"
                ' Course is the stored code as it stands, with 0 as its default. Only the header
                ' layouts, and only on Network and Local_SqlExperss, fold it into 1, 2 or 3.
                _Dim_str += ",COALESCE(Col1209 ,0) as Course"
                _Dim_str += ",COALESCE(Col1200 ,0) as RasteType"
                _Dim_str += ",COALESCE(Col1199 ,0) as EmployeeServiceType"
                _Dim_str += ",COALESCE(Col1201 ,0) as IsargarType"
                _Dim_str += ",COALESCE(Col1205 ,0) as RotbehShoghliHerfe"
                _Dim_str += ",COALESCE(Col1206 ,0) as ChildNo"
                _Dim_str += ",COALESCE(Col1207 ,0) as Rotbe"
                ' Text-like fields (SazPostDescription, HokmNo, IssueDate, EducationDocCode,
                ' EducationMajorDescription) default to empty text, and the rest default to 0. The
                ' Col numbers are not in list order, so match each alias by its Col number, not by
                ' its place in the list.
                _Dim_str += ",COALESCE(Col1215 ,0) as MarriageStatus"
                ' Positions run from 1 up to the position returned for code 0, minus one. A
                ' position whose code has no suffix in _Match_By_HokmRowKeshvarisView gets no Fi
                ' or Score column at all. Two positions with the same code would produce the same
                ' alias twice.
                For i As Integer = 1 To _GetPosition_For_CodePardakht_All(CType(0, ClsGlobal.CodePardakht)) - 1
                    ' In VB a local declared in a loop body without an initializer keeps its value
                    ' across passes. It is assigned on every pass just below, so no suffix from
                    ' the previous position carries over.
                    Dim _Str_Match As String


                    ' The alias is fixed text, decided when the SQL is built, so every row of the
                    ' result shares it. It depends on the code lookup for the position, not on the
                    ' data in the rows.
                    _Str_Match = _Match_By_HokmRowKeshvarisView(i)

                    ' Aliases are Fi or Score plus the suffix. For example, suffix _Shoghl gives
                    ' Fi_Shoghl and Score_Shoghl, the names the _Header_Form580 list selects.
                    If Not IsNothing(_Str_Match) Then
                        ' Both lines use the same suffix, so each renamed item appears as a pair
                        ' with Fi first and Score second. The value is the positional column named
                        ' by _AddColumns, with NULL shown as 0.
                        _Dim_str += ",COALESCE(" & _AddColumns("Fi_" & i) & " ," & "0) as " & "Fi" & IIf(IsNothing(_Str_Match), i, _Str_Match)
                        _Dim_str += ",COALESCE(" & _AddColumns("Score_" & i) & " ," & "0) as " & "Score" & IIf(IsNothing(_Str_Match), i, _Str_Match)
                    End If

                Next
                ' The loop leaves no trailing comma, so one is added before the first total
                ' expression.
                _Dim_str += ","

                ' Every term is wrapped in coalesce because in SQL a single NULL operand makes the
                ' whole sum NULL. A missing item counts as 0 instead.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                ' Sum_Fi_All minus Sum_Fi_Vige equals the items here that Sum_Fi_Vige omits:
                ' FogholAdeVizheh, FogholadeIsargariMade51, AeleMandi, olad,
                ' fogholadeManateghKamtarToseaYafeth, the 1402 and 1403 items,
                ' FogholadeRotbeBandi, Tarmim and Badi_Ab_O_Hava.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeVizheh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeIsargariMade51)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.AeleMandi)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.olad)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403)) & " , 0) + "


                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeRotbeBandi)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tarmim)) & " , 0) + "
                ' The last term carries the alias instead of a trailing plus sign. To add a term,
                ' put it before this line or move the alias, or the SQL ends in a dangling
                ' operator. For example, HaghShoghl of 4,000,000 and Tadil of 500,000, with every
                ' other item NULL, give Sum_Fi_All of 4,500,000.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Badi_Ab_O_Hava)) & " , 0)  as Sum_Fi_All"


                _Dim_str += ","
                ' Sum_Score_All is not the score twin of Sum_Fi_All. It leaves out
                ' FogholAdeVizheh, FogholadeIsargariMade51, MabeoTefavoteT2BandZM87Isaragran,
                ' fogholadeManateghKamtarToseaYafeth, the 1402 and 1403 items, FogholadeRotbeBandi
                ' and Badi_Ab_O_Hava.
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.olad)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.AeleMandi)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tarmim)) & " , 0) + "
                ' The score terms come in a different order from the Fi terms above, with olad
                ' before AeleMandi and Tarmim before TafavotBandYe98. Order does not change a sum,
                ' so compare the lists item by item, not line by line.
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0)  As Sum_Score_All"
                _Dim_str += ","

                ' Sum_Fi_Vige is the base that Zarib_Vige divides by, and it leaves out
                ' FogholAdeVizheh itself. Both Zarib_Vige formulas below repeat this exact list,
                ' so a change here must be made there too.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) as Sum_Fi_Vige"

                _Dim_str += ","

                ' Sum_Score_Vige has the same items as Sum_Fi_Vige except that it has no
                ' MabeoTefavoteT2BandZM87Isaragran score term.
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0)  As Sum_Score_Vige"

                If _Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    ' The outer convert rounds the quotient to two decimals before the * 100, so
                    ' Zarib_Vige comes out as a whole percentage. Example: Fi_Vige 333,000 over a
                    ' base of 1,000,000 gives 0.333, which rounds to 0.33 and then becomes 33.00.
                    _Dim_str += " ,convert(numeric(18,2),convert(numeric(18,2), coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeVizheh)) & " , 0))"


                    ' The base sits in a Select with no FROM so that its WHERE can turn it into
                    ' NULL. For example, Fi_Vige of 150,000 with Fi_HaghShoghl of 0 divides by 1
                    ' and gives 150,000.00, which the multiplication by 100 makes 15,000,000.00.
                    _Dim_str += " /convert(numeric(18,2), coalesce((Select  coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) where "
                    ' This Select has no FROM, so it returns a row only when Fi_HaghShoghl is not
                    ' zero. Otherwise it yields NULL and the coalesce puts 1 in the denominator.
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) <> 0 ) "

                    ' The ,1 is the coalesce fallback. The three parentheses then close the
                    ' coalesce, the denominator convert and the outer rounding convert, and only
                    ' then is the result multiplied by 100.
                    _Dim_str += ",1))) * 100 as Zarib_Vige"

                    ' Zarib_Year reads the raw Fi and Score at the HaghShoghl position, not the
                    ' renamed aliases, so it stays tied to that position whatever suffix the map
                    ' gives.
                    _Dim_str += " , coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) / "

                    ' Zarib_Year is Fi_HaghShoghl divided by its own score. Example: 4,800,000
                    ' over a score of 2,400 gives 2,000. When Fi_HaghShoghl is zero the subquery
                    ' returns no row, the divisor falls back to 1, and the result is 0.
                    _Dim_str += " coalesce( (Select " & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl))

                    ' When the Fi value is NULL, the comparison with 0 is unknown, so the subquery
                    ' again returns no row and the divisor is 1. The coalesced numerator is then
                    ' 0, so Zarib_Year is 0.
                    _Dim_str += " where " & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & "<>0) , 1) as Zarib_Year"
                ElseIf _var_ignore_formul_ZaribVige Then
                    ' With this flag set, no ratio is computed. Both columns are read from a
                    ' source that already holds Zarib_Vige and Zarib_Year, with NULL shown as 0.
                    _Dim_str += " , coalesce(Zarib_Vige , 0) as Zarib_Vige"
                    _Dim_str += " , coalesce(Zarib_Year , 0) as Zarib_Year"
                Else
                    ' This is the same ratio as the branch above, but the base is written inline
                    ' rather than in a subquery. No condition on Fi_HaghShoghl applies to it here.
                    _Dim_str += " ,convert(numeric(18,2),convert(numeric(18,2), coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeVizheh)) & " , 0))"


                    ' nullif turns a base of zero into NULL, and the outer coalesce turns that
                    ' into 1. For example, a base of 2,000,000 with Fi_Vige of 500,000 gives 0.25
                    ' and then 25.00, while a base of 0 divides Fi_Vige by 1.
                    _Dim_str += " /convert(numeric(18,2), coalesce(nullif(coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) "
                    ' Here ,0) closes the nullif, ,1) closes the coalesce, and the next two
                    ' parentheses close the denominator convert and the outer convert before the
                    ' multiplication by 100.
                    _Dim_str += ",0),1))) * 100 as Zarib_Vige"

                    _Dim_str += " , coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & ",0) / "

                    ' A NULL or zero score is replaced by 1 here. A row with Fi_HaghShoghl of zero is
                    ' not filtered out the way the subquery form filters it.
                    _Dim_str += " coalesce(nullif(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & ",0),1) as Zarib_Year"
                End If


                ' Sum_Score_Tarmim differs from Sum_Score_All: it has no Tadil, TafavotBandYe98,
                ' olad or AeleMandi score.
                _Dim_str += ","
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "

                ' For example, a HaghShoghl score of 2,400 and a Tarmim score of 100, with every
                ' other item NULL, give Sum_Score_Tarmim of 2,500.
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tarmim)) & " , 0) As Sum_Score_Tarmim"

            ' This layout reads the same raw columns as _Form580, with the same defaults. It also
            ' writes a literal Code_i for each renamed position and a Sum_Fi_For_Bedehi total, and
            ' it has no Sum_Score_Tarmim.
            Case ClsTbHokmBazneshastegiConfirmed_FullItemData.Selection._ThreeTypeHokm


                ' These fixed columns match the _Form580 selection column for column, so a change
                ' to a Col mapping must be made in both places.
                _Dim_str += "COALESCE(Col1196,0) as Serial"
                _Dim_str += ",COALESCE(Col1195 ,0) as ID_TbPrs"
                _Dim_str += ",COALESCE(Col1195 ,0) as EmpID"
                _Dim_str += ",0 as SazPostCode"
                _Dim_str += ",COALESCE(Col1198 ,0) as EventCode"
                _Dim_str += ",COALESCE(Col1204 ,'') as SazPostDescription"
                _Dim_str += ",COALESCE(Col1202 ,0) as RotbehShoghli"
                _Dim_str += ",COALESCE(Col1203 ,0) as Tabageh"
                _Dim_str += ",COALESCE(Col1197 ,0) as StartDate"
                _Dim_str += ",COALESCE(Col1212 ,'') as HokmNo"
                _Dim_str += ",COALESCE(Col1211 ,'') as IssueDate"
                _Dim_str += ",COALESCE(Col1213 ,'') as EducationDocCode"
                _Dim_str += ",COALESCE(Col1214 ,'') as EducationMajorDescription"
                _Dim_str += ",COALESCE(Col1208 ,0) as Rank"
                _Dim_str += ",'' as HokmDate"
                _Dim_str += ",COALESCE(Col1209 ,0) as Course"
                _Dim_str += ",COALESCE(Col1200 ,0) as RasteType"
                _Dim_str += ",COALESCE(Col1199 ,0) as EmployeeServiceType"
                _Dim_str += ",COALESCE(Col1201 ,0) as IsargarType"
                _Dim_str += ",COALESCE(Col1205 ,0) as RotbehShoghliHerfe"
                _Dim_str += ",COALESCE(Col1206 ,0) as ChildNo"
                _Dim_str += ",COALESCE(Col1207 ,0) as Rotbe"
                _Dim_str += ",COALESCE(Col1215 ,0) as MarriageStatus"
                ' The bound and the filter are the same as in the _Form580 loop, so a position
                ' without a suffix gets no Fi, Score or Code column.
                For i As Integer = 1 To _GetPosition_For_CodePardakht_All(CType(0, ClsGlobal.CodePardakht)) - 1
                    Dim _Str_Match As String


                    _Str_Match = _Match_By_HokmRowKeshvarisView(i)

                    If Not IsNothing(_Str_Match) Then
                        _Dim_str += ",COALESCE(" & _AddColumns("Fi_" & i) & " ," & "0) as " & "Fi" & IIf(IsNothing(_Str_Match), i, _Str_Match)
                        _Dim_str += ",COALESCE(" & _AddColumns("Score_" & i) & " ," & "0) as " & "Score" & IIf(IsNothing(_Str_Match), i, _Str_Match)
                        ' Code_i is the payment code at position i, looked up with 1388 and
                        ' written into the row as a literal number rather than read from a column.
                        _Dim_str += "," & _GetCodePardakht_For_Position_Contain_All(i, 1388) & "  as Code_" & i

                    End If

                Next
                _Dim_str += ","

                ' Sum_Fi_For_Bedehi adds TafavotTatbigh, TafavotTatbighMaghamat and
                ' HadeaghlDaryafti, which Sum_Fi_All leaves out. It has no family, child or
                ' 1402/1403 items, and it subtracts KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & ",0)+"
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotTatbigh)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotTatbighMaghamat)) & "  , 0 ) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeVizheh)) & "  , 0 ) + "
                ' When _Form580_FogholadeIsargari51_Delete is True, this item drops out of
                ' Sum_Fi_For_Bedehi only. Sum_Fi_All below still adds it.
                If _Form580_FogholadeIsargari51_Delete = False Then
                    ' Each term ends in a plus sign, so this one can be left out without breaking
                    ' the expression. When it is left out, the MabeoTefavote term follows the
                    ' FogholAdeVizheh term directly.
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeIsargariMade51)) & "  , 0 ) + "
                End If
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0 ) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0 ) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0 ) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HadeaghlDaryafti)) & " , 0 ) + "

                ' This line ends with a minus, so whatever is appended next is subtracted. Keep
                ' the KaheshNashiazAjraie term directly after it, or a different item would be
                ' taken off the total.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0 ) - "

                ' For example, HaghShoghl of 3,000,000, HadeaghlDaryafti of 200,000 and a
                ' KaheshNashiazAjraie value of 50,000, with all else NULL, give Sum_Fi_For_Bedehi
                ' of 3,150,000. A NULL KaheshNashiazAjraie value subtracts 0.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)) & " , 0 ) as Sum_Fi_For_Bedehi"


                ' This opening parenthesis groups the whole Sum_Fi_All expression and is closed
                ' just before its alias.
                _Dim_str += ",("
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeVizheh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeIsargariMade51)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.AeleMandi)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.olad)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403)) & " , 0) + "


                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeRotbeBandi)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tarmim)) & " , 0) + "
                ' The comma is inside this string, so the Sum_Score_All expression that follows
                ' starts without one. Adding a leading comma there would produce an empty column.
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Badi_Ab_O_Hava)) & " , 0) ) as Sum_Fi_All,"


                ' This Sum_Score_All also adds the MabeoTefavoteT2BandZM87Isaragran score, which
                ' the _Form580 version leaves out. The two selections therefore give different
                ' Sum_Score_All values for a row where that score is non-zero.
                _Dim_str += " ( coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.olad)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.AeleMandi)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tarmim)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) ) As Sum_Score_All"


                ' Sum_Fi_Vige and Sum_Score_Vige use the same item lists as in _Form580, here with
                ' each whole sum wrapped in parentheses.
                _Dim_str += " , (coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0)) as Sum_Fi_Vige"

                _Dim_str += " ,( coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "

                _Dim_str += "coalesce(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) ) As Sum_Score_Vige"

                ' These are the same formulas as in the _Form580 selection. The denominator lists
                ' must stay equal to Sum_Fi_Vige just above.
                If _Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    _Dim_str += " ,convert(numeric(18,2),convert(numeric(18,2), coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeVizheh)) & " , 0))"

                    ' As in the _Form580 branch, the Select with no FROM returns the base only
                    ' when the HaghShoghl Fi value is non-zero, so otherwise the coalesce supplies
                    ' 1.
                    _Dim_str += " /convert(numeric(18,2), coalesce((Select  coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) where "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) <> 0 ) "

                    _Dim_str += ",1))) * 100 as Zarib_Vige"

                    _Dim_str += " , coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) / "

                    ' Here Score_ and Fi_ are joined to the position number directly, not passed
                    ' through _AddColumns as in the _Form580 version. The source must therefore
                    ' expose columns literally named Score_n and Fi_n for the HaghShoghl position.
                    _Dim_str += " coalesce( (Select Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl) & " where Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl) & "<>0) , 1) as Zarib_Year"
                ElseIf _var_ignore_formul_ZaribVige Then
                    ' As in _Form580, the flag passes the stored ratio columns through, with NULL
                    ' shown as 0.
                    _Dim_str += " , coalesce(Zarib_Vige , 0) as Zarib_Vige"
                    _Dim_str += " , coalesce(Zarib_Year , 0) as Zarib_Year"
                Else
                    _Dim_str += " ,convert(numeric(18,2),convert(numeric(18,2), coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeVizheh)) & " , 0))"


                    ' The base is written inline with the same eleven items as Sum_Fi_Vige above.
                    _Dim_str += " /convert(numeric(18,2), coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShaghel)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeModiriat)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeSakhtiKar)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeIsargari)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholadeShoghl)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)) & " , 0) + "

                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai)) & " , 0) + "


                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.Tadil)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)) & " , 0) + "
                    _Dim_str += "coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.TafavotBandYe98)) & " , 0) "
                    _Dim_str += ",1)) * 100 as Zarib_Vige"

                    _Dim_str += " , coalesce(" & _AddColumns("Fi_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & ",0) / "

                    ' A NULL or zero score becomes 1, so Zarib_Year then equals the HaghShoghl Fi
                    ' value itself. For example, a Fi value of 4,800,000 with a score of 0 gives
                    ' 4,800,000.
                    _Dim_str += " coalesce(nullif(" & _AddColumns("Score_" & _GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)) & ",0),1) as Zarib_Year"
                End If
        End Select


        Return _Dim_str
    End Function

End Class
