''' <summary>
''' Builds the column list of a SQL SELECT for one of four layouts chosen by the Selection value,
''' and returns it as one comma-separated string with no leading or trailing comma. The two header
''' layouts name columns as already stored, with Serial and ID_TbPrs qualified by Tb62. The _Form580
''' and _ThreeTypeHokm layouts instead read numbered ColNNN fields, default each to 0 or an empty
''' string with COALESCE, alias them to those stored names, and add computed sums and ratios.
''' Settings in ClsGlobal choose between two SQL forms for Course and the ratio columns, switch
''' optional columns on or off, and, through _GetPosition_For_CodePardakht_Contain_bedehi, number
''' the repeated Fi, Score and Code columns of both three-type layouts.
''' </summary>
Public Class ClsTbItemHokmBazneshastegiConfirmed_From_TbInputRowHokm_ForForm580_FitBy_HokmRowKeshvarisView
    ''' <summary>
    ''' _Var_Selection picks the layout. _var_ignore_formul_ZaribVige, False by default, has an
    ''' effect only in the _Form580 and _ThreeTypeHokm layouts, and only when _Current_DataBase is
    ''' neither Network nor Local_SqlExperss; there it makes Zarib_Vige and Zarib_Year come from
    ''' stored columns instead of being computed. The result also depends on ClsGlobal values read
    ''' at call time, so the same arguments can give a different string after those values change.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Selection As ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection, Optional ByVal _var_ignore_formul_ZaribVige As Boolean = False) As String
        ' _Str starts empty, so a Selection that matches no Case below is returned as an empty
        ' string. Each branch appends its first column without a comma and every later column with
        ' a leading comma, and any column added has to follow the same pattern.
        Dim _Str As String = String.Empty
        Select Case _Var_Selection
            ' _Header_ThreeTypeHokm layout: fixed identity and post columns, a derived Course,
            ' then numbered Fi/Score/Code triples and the stored totals and ratios, all read by
            ' their stored names.
            Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._Header_ThreeTypeHokm
                '_______________________________________________
                '_____________Header_ThreeType_Hokm_____________
                '_______________________________________________     
                _Str &= "Tb62.Serial"
                ' Only Serial and ID_TbPrs carry the Tb62 qualifier. Any column added here that
                ' exists in more than one source of the enclosing query would need a qualifier
                ' too.
                _Str &= ",Tb62.ID_TbPrs"
                _Str &= ",EmpID"
                _Str &= ",SazPostCode"
                _Str &= ",EventCode"
                _Str &= ",SazPostDescription"
                _Str &= ",RotbehShoghli"
                _Str &= ",Tabageh"
                _Str &= ",StartDate"
                _Str &= ",HokmNo"
                _Str &= ",IssueDate"
                _Str &= ",HokmDate"
                _Str &= ",EducationDocCode"
                _Str &= ",EducationMajorDescription"
                _Str &= ",RasteType"
                _Str &= ",EmployeeServiceType"
                _Str &= ",IsargarType"
                _Str &= ",RotbehShoghliHerfe"
                _Str &= ",ChildNo"
                _Str &= ",Rotbe"
                ' When _Current_DataBase is Network or Local_SqlExperss, Course is derived in SQL
                ' from the raw Course value by two list lookups. On any other database type it is
                ' read from tab_Course, which the enclosing query has to provide.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    ' The nested COALESCE turns each Course into 2, 3 or 1. A Select with a WHERE
                    ' but no FROM returns its one row only when the condition holds, so each
                    ' subquery yields either its constant or NULL. For example, Course 15 gives 2;
                    ' Course 12 misses the first list and gives 3; Course 8, or a NULL Course,
                    ' misses both lists and falls through to 1.
                    _Str &= ", coalesce((Select " & 2 & " where Course in ("
                    ' An integer appended with &= is converted to its decimal text, so this writes
                    ' the digit 3 straight into the IN list.
                    _Str &= 3
                    _Str &= "," & 15
                    _Str &= "," & 46
                    _Str &= "," & 16
                    _Str &= "," & 47
                    _Str &= "," & 31
                    _Str &= "," & 31 & "))"
                    ' The second lookup yields 3 and is reached only when the first lookup gave
                    ' NULL. If it misses too, the final literal 1 appended below becomes the
                    ' result.
                    _Str &= " , coalesce((Select " & 3 & " where Course in ("
                    _Str &= 12
                    _Str &= "," & 7
                    _Str &= "," & 34
                    _Str &= "," & 6
                    _Str &= "," & 25
                    _Str &= "," & 37
                    _Str &= "," & 30
                    _Str &= "," & 5
                    _Str &= "," & 19
                    _Str &= "," & 48
                    _Str &= "," & 49
                    _Str &= "," & 35
                    _Str &= "," & 33
                    _Str &= "," & 26
                    _Str &= "," & 36
                    _Str &= "," & 4
                    _Str &= "," & 32
                    _Str &= "," & 45 & "))"
                    ' Closes the inner and the outer COALESCE. The 1 is the value for any Course
                    ' found in neither list.
                    _Str &= "," & 1 & ")) as Course"
                Else
                    ' On other database types a missing tab_Course value becomes 0, so this layout
                    ' never returns a NULL Course.
                    _Str &= ",coalesce(tab_Course.Course,0) as Course"
                End If
                _Str &= ",Rank"
                ' The loop bound is the result of _GetPosition_For_CodePardakht_Contain_bedehi(0,
                ' 0) minus one. If the call returns 4, the loop emits Fi1, Score1 and Code1
                ' through Fi3, Score3 and Code3; a result of 1 or less emits no triples. The
                ' _ThreeTypeHokm layout names its triples by appending positions from the same
                ' function, so for the names to line up those positions need to lie between 1 and
                ' one less than this call's result.
                For _i As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) - 1
                    _Str &= ",Fi" & _i
                    _Str &= ",Score" & _i
                    _Str &= ",Code" & _i

                Next
                ' Totals and ratios are read as stored here, while the row layouts compute columns
                ' of the same names from ColNNN fields. Last_Fi_Tadil, Max_Score_Tadil and the two
                ' TafavotBandYe98 columns are produced by neither row layout, so they come only
                ' from the stored source.
                _Str &= ",Sum_Fi_All"
                _Str &= ",Sum_Score_All"
                _Str &= ",Sum_Fi_Vige"
                _Str &= ",Sum_Score_Vige"
                _Str &= ",Zarib_Vige"
                _Str &= ",Zarib_Year"
                _Str &= ",Last_Fi_Tadil"
                _Str &= ",Max_Score_Tadil"
                _Str &= ",Last_Fi_TafavotBandYe98"
                _Str &= ",Max_Score_TafavotBandYe98"

            ' _Header_Form580 layout: one named column per pay item instead of numbered slots. Up
            ' to Fi_AfzayeshJezeBBand11 the order matches the _Form580 layout, including Rank and
            ' HokmDate placed ahead of Course, which differs from the other header.
            Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._Header_Form580
                '_______________________________________________
                '_____________Header_Form580_____________
                '_______________________________________________     
                _Str &= "Tb62.Serial"
                _Str &= ",Tb62.ID_TbPrs"
                _Str &= ",EmpID"
                _Str &= ",SazPostCode"
                _Str &= ",EventCode"
                _Str &= ",SazPostDescription"
                _Str &= ",RotbehShoghli"
                _Str &= ",Tabageh"
                _Str &= ",StartDate"
                _Str &= ",HokmNo"
                _Str &= ",IssueDate"
                _Str &= ",EducationDocCode"
                _Str &= ",EducationMajorDescription"
                _Str &= ",Rank"
                _Str &= ",HokmDate"
                ' This is the same Course mapping as in the other header, written as one
                ' three-argument COALESCE: a value in the first list gives 2, a value in the
                ' second gives 3, and anything else gives 1.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    _Str &= ",Coalesce( (Select " & 2 & " where Course in ("
                    _Str &= 3
                    _Str &= "," & 15
                    _Str &= "," & 46
                    _Str &= "," & 16
                    _Str &= "," & 47
                    _Str &= "," & 31
                    _Str &= "," & 31 & "))"
                    ' The second lookup has no COALESCE of its own here. The outer COALESCE
                    ' already moves on to it, and then to 1 when it is NULL.
                    _Str &= " ,(Select " & 3 & " where Course in ("
                    _Str &= 12
                    _Str &= "," & 7
                    _Str &= "," & 34
                    _Str &= "," & 6
                    _Str &= "," & 25
                    _Str &= "," & 37
                    _Str &= "," & 30
                    _Str &= "," & 5
                    _Str &= "," & 19
                    _Str &= "," & 48
                    _Str &= "," & 49
                    _Str &= "," & 35
                    _Str &= "," & 33
                    _Str &= "," & 26
                    _Str &= "," & 36
                    _Str &= "," & 4
                    _Str &= "," & 32
                    _Str &= "," & 45 & "))"
                    ' Closes the single COALESCE with the fallback 1, so one closing parenthesis
                    ' fewer is needed than in the other header.
                    _Str &= "," & 1 & ") as Course"
                Else
                    ' On other database types Course is taken from tab_Course unchanged, so a NULL
                    ' there stays NULL. The other header defaults it to 0 instead.
                    _Str &= ",tab_Course.Course"
                End If
                _Str &= ",RasteType"
                _Str &= ",EmployeeServiceType"
                _Str &= ",IsargarType"
                _Str &= ",RotbehShoghliHerfe"
                _Str &= ",ChildNo"
                _Str &= ",Rotbe"
                ' Each pay item appears as a Fi column and, for most items, a paired Score column.
                ' In the _Form580 layout the same names are aliases of ColNNN fields; for example,
                ' Fi_Shoghl comes from Col681 and Score_Shoghl from Col947.
                _Str &= ",Fi_Shoghl"
                _Str &= ",Score_Shoghl"
                _Str &= ",Fi_Shoghl_Herfei"
                _Str &= ",Score_Shoghl_Herfei"
                _Str &= ",Fi_Shaghel"
                _Str &= ",Score_Shaghel"
                _Str &= ",Fi_FogholadeShoghl"
                _Str &= ",Score_FogholadeShoghl"
                _Str &= ",Fi_TafavotTatbigh"
                _Str &= ",Fi_TafavotTatbighHedeaghlAfzayesh"
                _Str &= ",Fi_TafavotTatbighIsargaran"
                _Str &= ",Fi_TafavotTatbighModiriat"
                _Str &= ",Fi_AfzayeshJezeBBand11"
                ' When _Form580_TafavotTatbigh_By_FirstHokm88 is set, three _88 columns are added
                ' with NULL read as 0, plus Fi_TafavotTatbigh_All as their sum. For example, 500,
                ' NULL and 120 give 500, 0 and 120 and a total of 620. Neither row layout emits
                ' these names.
                If ClsGlobal._Form580_TafavotTatbigh_By_FirstHokm88 Then
                    _Str &= ",Coalesce(Fi_TafavotTatbigh_88,0) as Fi_TafavotTatbigh_88"
                    _Str &= ",Coalesce(Fi_TafavotTatbighHedeaghlAfzayesh_88,0) as Fi_TafavotTatbighHedeaghlAfzayesh_88"
                    _Str &= ",Coalesce(Fi_AfzayeshJezeBBand11_88,0) as Fi_AfzayeshJezeBBand11_88"
                    ' Each term is defaulted before the additions, because in SQL a single NULL
                    ' term would make the whole sum NULL.
                    _Str &= ",Coalesce(Fi_TafavotTatbigh_88,0) "
                    _Str &= "+Coalesce(Fi_TafavotTatbighHedeaghlAfzayesh_88,0)"
                    _Str &= "+Coalesce(Fi_AfzayeshJezeBBand11_88,0) as Fi_TafavotTatbigh_All"
                End If
                _Str &= ",Fi_FogholadeModiriat"
                _Str &= ",Score_FogholadeModiriat"
                _Str &= ",Fi_FogholadeIsargari"
                _Str &= ",Score_FogholadeIsargari"
                _Str &= ",Fi_FogholadeSakhtiKar"
                _Str &= ",Score_FogholadeSakhtiKar"
                _Str &= ",Fi_Vige"
                _Str &= ",Score_Vige"
                _Str &= ",Fi_Tadil"
                _Str &= ",Score_Tadil"
                _Str &= ",Fi_TafavotBandYe98"
                _Str &= ",Score_TafavotBandYe98"
                _Str &= ",Fi_KhGang"
                _Str &= ",Score_KhGang"
                _Str &= ",Fi_HadeaghlDaryafti"
                _Str &= ",Fi_FogholAdeNeshanhaiDolai"
                _Str &= ",Score_FogholAdeNeshanhaiDolai"
                _Str &= ",Fi_FogholadeIsargari51"
                _Str &= ",Fi_MabeoTefavoteT2BandZM87Isaragran"
                _Str &= ",Fi_TafavotTatbigh_Maghamat"
                _Str &= ",Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                _Str &= ",Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                _Str &= ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402"
                _Str &= ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401"
                _Str &= ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400"
                _Str &= ",Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
                _Str &= ",Fi_FogholadeRotbeBandi"
                _Str &= ",Score_FogholadeRotbeBandi"
                _Str &= ",Fi_Tarmim"
                _Str &= ",Score_Tarmim"
                _Str &= ",Fi_Aelemandi"
                _Str &= ",Score_Aelemandi"
                _Str &= ",Fi_Olad"
                _Str &= ",Score_Olad"
                ' Fi_BadiAbohava comes before Fi_ToseaYafteh here, but after it in the _Form580
                ' layout. This matters only to code that reads these columns by position rather
                ' than by name.
                _Str &= ",Fi_BadiAbohava"
                _Str &= ",Fi_ToseaYafteh"
                _Str &= ",Fi_FogholadeHemayatGhazai"
                _Str &= ",Score_FogholadeHemayatGhazai"
                ' Sum_Score_Tarmim sits before Zarib_Vige here, whereas the _Form580 layout
                ' appends it after the ratio columns.
                _Str &= ",Sum_Fi_All"
                _Str &= ",Sum_Score_All"
                _Str &= ",Sum_Fi_Vige"
                _Str &= ",Sum_Score_Vige"
                _Str &= ",Sum_Score_Tarmim"
                _Str &= ",Zarib_Vige"
                _Str &= ",Zarib_Year"
                _Str &= ",Last_Fi_Tadil"
                _Str &= ",Max_Score_Tadil"
                _Str &= ",Last_Fi_TafavotBandYe98"
                _Str &= ",Max_Score_TafavotBandYe98"

            ' _Form580 layout: reads one row of ColNNN fields, defaults numbers to 0 and text to
            ' an empty string, and aliases them to the header names. SazPostCode is the constant
            ' 0, HokmDate is always empty, and both ID_TbPrs and EmpID come from Col674.
            Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._Form580
                '_______________________________________________
                '_____________Form580______________________
                '_______________________________________________    
                _Str &= "COALESCE(Col695,0) as Serial"
                _Str &= ",COALESCE(Col674 ,0) as ID_TbPrs"
                _Str &= ",COALESCE(Col674 ,0) as EmpID"
                _Str &= ",0 as SazPostCode"
                _Str &= ",COALESCE(Col1062 ,0) as EventCode"
                _Str &= ",COALESCE(Col680 ,'') as SazPostDescription"
                _Str &= ",COALESCE(Col679 ,0) as RotbehShoghli"
                _Str &= ",COALESCE(Col678 ,0) as Tabageh"
                _Str &= ",COALESCE(Col675 ,0) as StartDate"
                _Str &= ",COALESCE(Col1072 ,'') as HokmNo"
                _Str &= ",COALESCE(Col1071 ,'') as IssueDate"
                _Str &= ",COALESCE(Col1075 ,'') as EducationDocCode"
                _Str &= ",COALESCE(Col1076 ,'') as EducationMajorDescription"
                ' Rank and HokmDate sit ahead of Course, matching the _Header_Form580 order.
                ' Course is Col960 as stored, with none of the list mapping the headers apply.
                _Str &= ",COALESCE(Col1052 ,0) as Rank"
                _Str &= ",'' as HokmDate"
                _Str &= ",COALESCE(Col960 ,0) as Course"
                _Str &= ",COALESCE(Col809 ,0) as RasteType"
                _Str &= ",COALESCE(Col810 ,0) as EmployeeServiceType"
                _Str &= ",COALESCE(Col811 ,0) as IsargarType"
                _Str &= ",COALESCE(Col831 ,0) as RotbehShoghliHerfe"
                _Str &= ",COALESCE(Col964 ,0) as ChildNo"
                _Str &= ",COALESCE(Col959 ,0) as Rotbe"
                _Str &= ",COALESCE(Col681 ,0) as Fi_Shoghl"
                _Str &= ",COALESCE(Col947,0) as Score_Shoghl"
                _Str &= ",COALESCE(Col834,0) as Fi_Shoghl_Herfei"
                _Str &= ",COALESCE(Col948,0) as Score_Shoghl_Herfei"
                _Str &= ",COALESCE(Col683,0) as Fi_Shaghel"
                _Str &= ",COALESCE(Col950,0) as Score_Shaghel"
                _Str &= ",COALESCE(Col688,0) as Fi_FogholadeShoghl"
                _Str &= ",COALESCE(Col952,0) as Score_FogholadeShoghl"
                _Str &= ",COALESCE(Col684,0) as Fi_TafavotTatbigh"
                _Str &= ",COALESCE(Col707,0) as Fi_TafavotTatbighHedeaghlAfzayesh"
                _Str &= ",COALESCE(Col708,0) as Fi_TafavotTatbighIsargaran"
                _Str &= ",COALESCE(Col709,0) as Fi_TafavotTatbighModiriat"
                _Str &= ",COALESCE(Col710,0) as Fi_AfzayeshJezeBBand11"
                _Str &= ",COALESCE(Col682,0) as Fi_FogholadeModiriat"
                _Str &= ",COALESCE(Col949,0) as Score_FogholadeModiriat"
                _Str &= ",COALESCE(Col685,0) as Fi_FogholadeIsargari"
                _Str &= ",COALESCE(Col951,0) as Score_FogholadeIsargari"
                _Str &= ",COALESCE(Col689,0) as Fi_FogholadeSakhtiKar"
                _Str &= ",COALESCE(Col953,0) as Score_FogholadeSakhtiKar"
                _Str &= ",COALESCE(Col693,0) as Fi_Vige"
                _Str &= ",COALESCE(Col934,0) as Score_Vige"
                _Str &= ",COALESCE(Col690,0) as Fi_Tadil"
                _Str &= ",COALESCE(Col942,0) as Score_Tadil"
                _Str &= ",COALESCE(Col899,0) as Fi_TafavotBandYe98"
                _Str &= ",COALESCE(Col901,0) as Score_TafavotBandYe98"
                _Str &= ",COALESCE(Col686,0) as Fi_KhGang"
                _Str &= ",COALESCE(Col954,0) as Score_KhGang"
                _Str &= ",COALESCE(Col898,0) as Fi_HadeaghlDaryafti"
                _Str &= ",COALESCE(Col896,0) as Fi_FogholAdeNeshanhaiDolai"
                _Str &= ",COALESCE(Col956,0) as Score_FogholAdeNeshanhaiDolai"
                _Str &= ",COALESCE(Col691,0) as Fi_FogholadeIsargari51"
                _Str &= ",COALESCE(Col692,0) as Fi_MabeoTefavoteT2BandZM87Isaragran"
                _Str &= ",COALESCE(Col961,0) as Fi_TafavotTatbigh_Maghamat"
                _Str &= ",COALESCE(Col897,0) as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                _Str &= ",COALESCE(Col955,0) as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                _Str &= ",COALESCE(Col1077,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402"
                _Str &= ",COALESCE(Col1186,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401"
                _Str &= ",COALESCE(Col1187,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400"
                _Str &= ",COALESCE(Col1188,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
                _Str &= ",COALESCE(Col1056,0) as Fi_FogholadeRotbeBandi"
                _Str &= ",COALESCE(Col1057,0) as Score_FogholadeRotbeBandi"
                _Str &= ",COALESCE(Col1053,0) as Fi_Tarmim"
                _Str &= ",COALESCE(Col1054,0) as Score_Tarmim"
                _Str &= ",COALESCE(Col943,0) as Fi_Aelemandi"
                _Str &= ",COALESCE(Col957,0) as Score_Aelemandi"
                _Str &= ",COALESCE(Col944,0) as Fi_Olad"
                _Str &= ",COALESCE(Col958,0) as Score_Olad"
                _Str &= ",COALESCE(Col945,0) as Fi_ToseaYafteh"
                _Str &= ",COALESCE(Col946,0) as Fi_BadiAbohava"
                _Str &= ",COALESCE(Col2000,0) as Fi_FogholadeHemayatGhazai"
                _Str &= ",COALESCE(Col2001,0) as Score_FogholadeHemayatGhazai"
                ' Sum_Fi_All adds 24 Fi fields, each defaulted to 0 so that one NULL does not
                ' blank the total. It does not include the TafavotTatbigh group (Col684 and Col707
                ' to Col710), or Col961, Col897, Col898 and Col2000, although those are selected
                ' individually above.
                _Str &= " , ( coalesce( Col681 , 0) + "
                _Str &= "coalesce( Col834 , 0) + "
                _Str &= "coalesce( Col683 , 0) + "
                _Str &= "coalesce( Col682 , 0) + "
                _Str &= "coalesce( Col689 , 0) + "
                _Str &= "coalesce( Col685 , 0) + "
                _Str &= "coalesce( Col688 , 0) + "
                _Str &= "coalesce( Col693 , 0) + "
                _Str &= "coalesce( Col691 , 0) + "
                _Str &= "coalesce( Col692 , 0) + "
                _Str &= "coalesce( Col896 , 0) + "
                _Str &= "coalesce( Col690 , 0) + "
                _Str &= "coalesce( Col686 , 0) + "
                _Str &= "coalesce( Col899 , 0) + "
                _Str &= "coalesce( Col943 , 0) + "
                _Str &= "coalesce( Col944 , 0) + "
                _Str &= "coalesce( Col945 , 0) + "
                _Str &= "coalesce( Col1077 , 0) + "
                _Str &= "coalesce( Col1186 , 0) + "
                _Str &= "coalesce( Col1187 , 0) + "
                _Str &= "coalesce( Col1188 , 0) + "
                _Str &= "coalesce( Col1056 , 0) + "
                _Str &= "coalesce( Col1053 , 0) + "
                ' The trailing comma here, together with the missing leading comma on the next
                ' fragment, leaves exactly one separator between the two sums.
                _Str &= "coalesce( Col946 , 0) ) as Sum_Fi_All,"

                ' Sum_Score_All adds 14 Score fields: the 11 of Sum_Score_Vige plus Col958, Col957
                ' and Col1054.
                _Str &= " ( coalesce( Col948 , 0) + "
                _Str &= "coalesce( Col947 , 0) + "
                _Str &= "coalesce( Col950 , 0) + "
                _Str &= "coalesce( Col949 , 0) + "
                _Str &= "coalesce( Col953 , 0) + "
                _Str &= "coalesce( Col951 , 0) + "
                _Str &= "coalesce( Col952 , 0) + "
                _Str &= "coalesce( Col942 , 0) + "
                _Str &= "coalesce( Col954 , 0) + "
                _Str &= "coalesce( Col958 , 0) + "
                _Str &= "coalesce( Col957 , 0) + "
                _Str &= "coalesce( Col956 , 0) + "
                _Str &= "coalesce( Col1054 , 0) + "
                _Str &= "coalesce( Col901 , 0) ) As Sum_Score_All"

                ' Sum_Fi_Vige adds 12 Fi fields and leaves out Col693, the Fi_Vige amount itself.
                ' The same 12 fields form the base that Zarib_Vige divides Col693 by.
                _Str &= " , ( coalesce( Col681 , 0) + "
                _Str &= "coalesce( Col834 , 0) + "
                _Str &= "coalesce( Col683 , 0) + "
                _Str &= "coalesce( Col682 , 0) + "
                _Str &= "coalesce( Col689 , 0) + "
                _Str &= "coalesce( Col685 , 0) + "
                _Str &= "coalesce( Col688 , 0) + "
                _Str &= "coalesce( Col692 , 0) + "
                _Str &= "coalesce( Col896 , 0) + "
                _Str &= "coalesce( Col690 , 0) + "
                _Str &= "coalesce( Col686 , 0) + "
                _Str &= "coalesce( Col899 , 0)) as Sum_Fi_Vige"

                ' Sum_Score_Vige adds the Score fields of the items in Sum_Fi_Vige that have one.
                ' Col692 has no Score field in this layout, so 11 terms remain.
                _Str &= " ,( coalesce( Col948 , 0) + "
                _Str &= "coalesce( Col947 , 0) + "
                _Str &= "coalesce( Col950 , 0) + "
                _Str &= "coalesce( Col949 , 0) + "
                _Str &= "coalesce( Col953 , 0) + "
                _Str &= "coalesce( Col951 , 0) + "
                _Str &= "coalesce( Col952 , 0) + "
                _Str &= "coalesce( Col942 , 0) + "
                _Str &= "coalesce( Col954 , 0) + "
                _Str &= "coalesce( Col956 , 0) + "
                _Str &= "coalesce( Col901 , 0) ) As Sum_Score_Vige"
                ' Zarib_Vige expresses Col693 as a percentage of the twelve-field base. The
                ' quotient is rounded to numeric(18,2) before the multiplication by 100. For
                ' example, Col693 = 100 over a base of 300 gives 0.33 and then 33.00; 300 over
                ' 1200 gives 25.00.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    _Str &= " ,convert(numeric(18,2),convert(numeric(18,2), coalesce( Col693 , 0))"
                    ' The base comes from a Select without FROM that returns a row only when
                    ' Col681 is nonzero. When Col681 is 0 or NULL, the divisor becomes 1 and
                    ' Zarib_Vige is Col693 times 100; for example, 300 gives 30000.00.
                    _Str &= " /convert(numeric(18,2), coalesce((Select  coalesce( Col681 , 0) + "
                    _Str &= "coalesce( Col834 , 0) + "
                    _Str &= "coalesce( Col683 , 0) + "
                    _Str &= "coalesce( Col682 , 0) + "
                    _Str &= "coalesce( Col689 , 0) + "
                    _Str &= "coalesce( Col685 , 0) + "
                    _Str &= "coalesce( Col688 , 0) + "
                    _Str &= "coalesce( Col692 , 0) + "
                    _Str &= "coalesce( Col896 , 0) + "
                    _Str &= "coalesce( Col690 , 0) + "
                    _Str &= "coalesce( Col686 , 0) + "
                    _Str &= "coalesce( Col899 , 0) where "
                    _Str &= "coalesce( Col681 , 0) <> 0 ) "
                    _Str &= ",1))) * 100 as Zarib_Vige"
                    ' Zarib_Year divides Col681 by Col947 only when Col681 is nonzero. Otherwise
                    ' the divisor is 1, and with Col681 read as 0 the result is 0. A NULL Col947
                    ' with a nonzero Col681 also falls back to 1 and returns Col681 unchanged.
                    _Str &= " , coalesce( Col681 , 0) / "
                    _Str &= " coalesce( (Select Col947 where Col681<>0) , 1) as Zarib_Year"
                Else
                    ' On other database types _var_ignore_formul_ZaribVige chooses between reading
                    ' the stored Zarib_Vige and Zarib_Year (NULL read as 0) and computing them.
                    ' The Network/Local_SqlExperss branch above always computes them and does not
                    ' look at the flag.
                    If _var_ignore_formul_ZaribVige Then
                        _Str &= " , coalesce( Zarib_Vige , 0) as Zarib_Vige"
                        _Str &= " , coalesce( Zarib_Year , 0) as Zarib_Year"
                    Else
                        ' Same rounding and percentage as the server branch, but the divisor here
                        ' is the twelve-item sum itself, or 1 when that sum is zero, without the
                        ' inner Select and its test on Col681.
                        _Str &= " ,convert(numeric(18,2),convert(numeric(18,2), coalesce( Col693 , 0))"
                        _Str &= " /convert(numeric(18,2), coalesce(nullif( coalesce( Col681 , 0) + "
                        _Str &= "coalesce( Col834 , 0) + "
                        _Str &= "coalesce( Col683 , 0) + "
                        _Str &= "coalesce( Col682 , 0) + "
                        _Str &= "coalesce( Col689 , 0) + "
                        _Str &= "coalesce( Col685 , 0) + "
                        _Str &= "coalesce( Col688 , 0) + "
                        _Str &= "coalesce( Col692 , 0) + "
                        _Str &= "coalesce( Col896 , 0) + "
                        _Str &= "coalesce( Col690 , 0) + "
                        _Str &= "coalesce( Col686 , 0) + "
                        _Str &= "coalesce( Col899 , 0) ,0)"
                        _Str &= ",1))) * 100 as Zarib_Vige"
                        ' This Zarib_Year has no test on Col681. It divides by Col947 whenever
                        ' Col947 is not NULL, and by 1 otherwise, so a NULL Col947 returns Col681
                        ' itself.
                        _Str &= " , coalesce(Col681,0) / "
                        _Str &= " coalesce(Col947,1) as Zarib_Year"
                    End If


                End If

                ' Sum_Score_Tarmim adds 10 Score fields: Sum_Score_Vige without Col942 and Col901,
                ' plus Col1054. It is appended after the ratio columns whichever branch produced
                ' them.
                _Str &= ", ( coalesce( Col948 , 0) + "
                _Str &= "coalesce( Col947 , 0) + "
                _Str &= "coalesce( Col950 , 0) + "
                _Str &= "coalesce( Col949 , 0) + "
                _Str &= "coalesce( Col953 , 0) + "
                _Str &= "coalesce( Col951 , 0) + "
                _Str &= "coalesce( Col952 , 0) + "
                _Str &= "coalesce( Col954 , 0) + "
                _Str &= "coalesce( Col956 , 0) + "
                _Str &= "coalesce( Col1054 , 0) ) As Sum_Score_Tarmim"

            ' _ThreeTypeHokm layout: the same identity columns as _Form580, then the pay items as
            ' Fi, Score and Code triples whose aliases carry a slot number, then the sums and
            ' ratios.
            Case ClsTbHokmBazneshastegiConfirmed_ForForm580Data.Selection._ThreeTypeHokm
                '_______________________________________________
                '_____________ThreeType_Hokm_____________
                '_______________________________________________     
                _Str &= "COALESCE(Col695,0) as Serial"
                _Str &= ",COALESCE(Col674 ,0) as ID_TbPrs"
                _Str &= ",COALESCE(Col674 ,0) as EmpID"
                _Str &= ",0 as SazPostCode"
                _Str &= ",COALESCE(Col1062 ,0) as EventCode"
                _Str &= ",COALESCE(Col680 ,'') as SazPostDescription"
                _Str &= ",COALESCE(Col679 ,0) as RotbehShoghli"
                _Str &= ",COALESCE(Col678 ,0) as Tabageh"
                _Str &= ",COALESCE(Col675 ,0) as StartDate"
                _Str &= ",COALESCE(Col1072 ,'') as HokmNo"
                _Str &= ",COALESCE(Col1071 ,'') as IssueDate"
                _Str &= ",COALESCE(Col1075 ,'') as EducationDocCode"
                _Str &= ",COALESCE(Col1076 ,'') as EducationMajorDescription"
                _Str &= ",COALESCE(Col1052 ,0) as Rank"
                _Str &= ",'' as HokmDate"
                _Str &= ",COALESCE(Col960 ,0) as Course"
                _Str &= ",COALESCE(Col809 ,0) as RasteType"
                _Str &= ",COALESCE(Col810 ,0) as EmployeeServiceType"
                _Str &= ",COALESCE(Col811 ,0) as IsargarType"
                _Str &= ",COALESCE(Col831 ,0) as RotbehShoghliHerfe"
                _Str &= ",COALESCE(Col964 ,0) as ChildNo"
                _Str &= ",COALESCE(Col959 ,0) as Rotbe"
                ' MarriageStatus is the constant 0, and MainJobBranchDescription reads Col1076,
                ' the same field that supplies EducationMajorDescription.
                _Str &= ", 0 as MarriageStatus"
                _Str &= ",COALESCE(Col1076 ,'') as MainJobBranchDescription"
                ' Each alias is followed by the number that
                ' _GetPosition_For_CodePardakht_Contain_bedehi returns for the item's CodePardakht
                ' member with 1388. If that call returned 1 for HaghShoghl, this item would become
                ' Fi1, Score1 and Code1. Here Fi is Col681 plus Col834 and Score is Col947 plus
                ' Col948.
                _Str &= ",COALESCE(Col681,0) + "
                _Str &= "COALESCE( Col834,0) as Fi"

                ' The same call is repeated for an item's Fi, Score and Code, so its three aliases
                ' share one number. Changing an item's CodePardakht member means changing all
                ' three calls together.
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, 1388)
                _Str &= ",COALESCE(Col947,0) + "
                _Str &= "COALESCE( Col948,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, 1388)
                ' The Code column is a fixed numeric literal for each item, written into the
                ' select list rather than read from the row.
                _Str &= "," & 86 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, 1388)
                ' Shoghl_Herfei gets 0 for both Fi and Score because its Col834 and Col948 amounts
                ' are already folded into the HaghShoghl triple above. Filling them in here too
                ' would place the same amounts in two slots.
                _Str &= ",0 as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Shoghl_Herfei, 1388)
                _Str &= ",0 as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Shoghl_Herfei, 1388)
                _Str &= "," & 48 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Shoghl_Herfei, 1388)
                _Str &= ",COALESCE(Col683,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, 1388)
                _Str &= ",COALESCE(Col950,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, 1388)
                _Str &= "," & 88 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, 1388)
                _Str &= ",COALESCE(Col688,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1388)
                _Str &= ",COALESCE(Col952,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1388)
                _Str &= "," & 2 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1388)
                ' The TafavotTatbigh Fi adds Col684 and its four sub-items, Col707 to Col710; for
                ' example, 1000 + 200 + 0 + 50 + 0 gives 1250. Its Score is the constant 0.
                _Str &= ",COALESCE(Col684,0) "
                _Str &= "+COALESCE( Col707,0) "
                _Str &= "+COALESCE( Col708,0) "
                _Str &= "+COALESCE( Col709,0) "
                _Str &= "+COALESCE( Col710,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, 1388)
                _Str &= ", " & " 0 " & " as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, 1388)
                _Str &= "," & 90 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, 1388)
                _Str &= ",COALESCE(Col682,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, 1388)
                _Str &= ",COALESCE(Col949,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, 1388)
                _Str &= "," & 87 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, 1388)
                _Str &= ",COALESCE(Col685,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, 1388)
                _Str &= ",COALESCE(Col951,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, 1388)
                _Str &= "," & 91 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, 1388)
                _Str &= ",COALESCE(Col689,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1388)
                _Str &= ",COALESCE(Col953,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1388)
                _Str &= "," & 4 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1388)
                _Str &= ",COALESCE(Col693,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1388)
                _Str &= ",COALESCE(Col934,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1388)
                _Str &= "," & 66 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1388)
                _Str &= ",COALESCE(Col690,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, 1388)
                _Str &= ",COALESCE(Col942,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, 1388)
                _Str &= "," & 116 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, 1388)
                _Str &= ",COALESCE(Col899,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, 1388)
                _Str &= ",COALESCE(Col901,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, 1388)
                _Str &= "," & 115 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, 1388)
                _Str &= ",COALESCE(Col686,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, 1388)
                _Str &= ",COALESCE(Col954,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, 1388)
                _Str &= "," & 24 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, 1388)
                ' HadeaghlDaryafti carries Col898 as its Fi with a constant 0 Score, like the
                ' other items that have no Score field.
                _Str &= ",COALESCE(Col898,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, 1388)
                _Str &= ",0 as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, 1388)
                _Str &= "," & 13 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, 1388)
                _Str &= ",COALESCE(Col896,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, 1388)
                _Str &= ",COALESCE(Col956,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, 1388)
                _Str &= "," & 77 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, 1388)
                _Str &= ",COALESCE(Col691,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, 1388)
                _Str &= ",0 as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, 1388)
                _Str &= "," & 27 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, 1388)
                _Str &= ",COALESCE(Col692,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, 1388)
                _Str &= ", 0  as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, 1388)
                _Str &= "," & 114 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, 1388)
                _Str &= ",COALESCE(Col961,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, 1388)
                ' This alias is written without AS, which SQL accepts, so the slot still gets a
                ' Score column with its number.
                _Str &= ",0 Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, 1388)
                _Str &= "," & 93 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, 1388)
                ' Col897 appears here as a positive Fi with Col955 as its Score, while
                ' Sum_Fi_For_Bedehi below subtracts it.
                _Str &= ",COALESCE(Col897,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, 1388)
                _Str &= ",COALESCE(Col955,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, 1388)
                _Str &= "," & 123 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, 1388)
                ' The Tatbigh_J_1_B_Alef_T_12_1403 triple reads Col2154, a field that no other
                ' layout selects.
                _Str &= ",COALESCE(Col2154,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403, 1388)
                _Str &= ", 0  as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403, 1388)
                _Str &= "," & 128 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403, 1388)
                ' The 1402 and 1401 items read Col1077 and Col1186 with 0 Scores. Col1187 and
                ' Col1188, which _Form580 selects for the 1400 and 1399 items, have no slot in
                ' this layout.
                _Str &= ",COALESCE(Col1077,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402, 1388)
                _Str &= ", 0  as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402, 1388)
                _Str &= "," & 127 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402, 1388)
                _Str &= ",COALESCE(Col1186,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401, 1388)
                _Str &= ", 0  as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401, 1388)
                _Str &= "," & 124 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401, 1388)
                _Str &= ",COALESCE(Col1056,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeRotbeBandi, 1388)
                _Str &= ",COALESCE(Col1057,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeRotbeBandi, 1388)
                _Str &= "," & 125 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeRotbeBandi, 1388)
                _Str &= ",COALESCE(Col1053,0) as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tarmim, 1388)
                _Str &= ",COALESCE(Col1054,0) as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tarmim, 1388)
                _Str &= "," & 126 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tarmim, 1388)

                ' AfzayeshJezeBBand11, TafavotTatbighHedeaghlAfzayesh, TafavotTatbighIsargaran and
                ' TafavotTatbighModiriat keep their slots with 0 Fi and Score, because Col710,
                ' Col707, Col708 and Col709 are already part of the TafavotTatbigh Fi. Only their
                ' Code literals are set.
                _Str &= ",0 as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshJezeBBand11, 1388)
                _Str &= ",0 as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshJezeBBand11, 1388)
                _Str &= "," & 22 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshJezeBBand11, 1388)

                _Str &= ",0 as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, 1388)
                _Str &= ",0 as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, 1388)
                _Str &= "," & 23 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, 1388)

                _Str &= ",0 as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighIsargaran, 1388)
                _Str &= ",0 as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighIsargaran, 1388)
                _Str &= "," & 23 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighIsargaran, 1388)

                _Str &= ",0 as Fi"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighModiriat, 1388)
                _Str &= ",0 as Score"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighModiriat, 1388)
                _Str &= "," & 52 & "  as Code"
                _Str &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighModiriat, 1388)


                ' Sum_Fi_For_Bedehi adds 16 Fi fields, or 17 with Col691, taking TafavotTatbigh as
                ' Col684 alone, and then subtracts Col897. For example, Col681 = 1000, Col693 =
                ' 200 and Col897 = 50 with everything else 0 gives 1150.
                _Str &= ",COALESCE(Col681,0)+"
                _Str &= "COALESCE(Col834,0)+"
                _Str &= "COALESCE( Col683 , 0 ) + "
                _Str &= "COALESCE( Col688 , 0 ) + "
                _Str &= "COALESCE( Col684 , 0 ) + "
                _Str &= "COALESCE( Col682 , 0 ) + "
                _Str &= "COALESCE( Col689 , 0 ) + "
                _Str &= "COALESCE( Col685 , 0 ) + "
                _Str &= "COALESCE( Col961  , 0 ) + "
                _Str &= "COALESCE( Col693  , 0 ) + "
                ' When _Form580_FogholadeIsargari51_Delete is set, Col691 drops out of this sum
                ' only. The fragment carries its own trailing plus, so the chain stays well formed
                ' either way, and Col691 still appears in its own slot and in Sum_Fi_All.
                If Not ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                    _Str &= "COALESCE( Col691  , 0 ) + "
                End If
                _Str &= "COALESCE( Col692 , 0 ) + "
                _Str &= "COALESCE( Col690 , 0 ) + "
                _Str &= "COALESCE( Col686 , 0 ) + "
                _Str &= "COALESCE( Col899 , 0 ) + "
                _Str &= "COALESCE( Col898 , 0 ) + "
                ' The final term is subtracted, so a larger Col897 lowers Sum_Fi_For_Bedehi.
                _Str &= "COALESCE( Col896 , 0 ) - "
                _Str &= "COALESCE( Col897 , 0 ) as Sum_Fi_For_Bedehi"

                ' These four sums repeat the _Form580 expressions term for term, so a change to
                ' one needs the same change in the other.
                _Str &= " , ( coalesce( Col681 , 0) + "
                _Str &= "coalesce( Col834 , 0) + "
                _Str &= "coalesce( Col683 , 0) + "
                _Str &= "coalesce( Col682 , 0) + "
                _Str &= "coalesce( Col689 , 0) + "
                _Str &= "coalesce( Col685 , 0) + "
                _Str &= "coalesce( Col688 , 0) + "
                _Str &= "coalesce( Col693 , 0) + "
                _Str &= "coalesce( Col691 , 0) + "
                _Str &= "coalesce( Col692 , 0) + "
                _Str &= "coalesce( Col896 , 0) + "
                _Str &= "coalesce( Col690 , 0) + "
                _Str &= "coalesce( Col686 , 0) + "
                _Str &= "coalesce( Col899 , 0) + "
                _Str &= "coalesce( Col943 , 0) + "
                _Str &= "coalesce( Col944 , 0) + "
                _Str &= "coalesce( Col945 , 0) + "
                _Str &= "coalesce( Col1077 , 0) + "
                _Str &= "coalesce( Col1186 , 0) + "
                _Str &= "coalesce( Col1187 , 0) + "
                _Str &= "coalesce( Col1188 , 0) + "
                _Str &= "coalesce( Col1056 , 0) + "
                _Str &= "coalesce( Col1053 , 0) + "
                _Str &= "coalesce( Col946 , 0) ) as Sum_Fi_All,"

                _Str &= " ( coalesce( Col948 , 0) + "
                _Str &= "coalesce( Col947 , 0) + "
                _Str &= "coalesce( Col950 , 0) + "
                _Str &= "coalesce( Col949 , 0) + "
                _Str &= "coalesce( Col953 , 0) + "
                _Str &= "coalesce( Col951 , 0) + "
                _Str &= "coalesce( Col952 , 0) + "
                _Str &= "coalesce( Col942 , 0) + "
                _Str &= "coalesce( Col954 , 0) + "
                _Str &= "coalesce( Col958 , 0) + "
                _Str &= "coalesce( Col957 , 0) + "
                _Str &= "coalesce( Col956 , 0) + "
                _Str &= "coalesce( Col1054 , 0) + "
                _Str &= "coalesce( Col901 , 0) ) As Sum_Score_All"

                _Str &= " , ( coalesce( Col681 , 0) + "
                _Str &= "coalesce( Col834 , 0) + "
                _Str &= "coalesce( Col683 , 0) + "
                _Str &= "coalesce( Col682 , 0) + "
                _Str &= "coalesce( Col689 , 0) + "
                _Str &= "coalesce( Col685 , 0) + "
                _Str &= "coalesce( Col688 , 0) + "
                _Str &= "coalesce( Col692 , 0) + "
                _Str &= "coalesce( Col896 , 0) + "
                _Str &= "coalesce( Col690 , 0) + "
                _Str &= "coalesce( Col686 , 0) + "
                _Str &= "coalesce( Col899 , 0)) as Sum_Fi_Vige"

                _Str &= " ,( coalesce( Col948 , 0) + "
                _Str &= "coalesce( Col947 , 0) + "
                _Str &= "coalesce( Col950 , 0) + "
                _Str &= "coalesce( Col949 , 0) + "
                _Str &= "coalesce( Col953 , 0) + "
                _Str &= "coalesce( Col951 , 0) + "
                _Str &= "coalesce( Col952 , 0) + "
                _Str &= "coalesce( Col942 , 0) + "
                _Str &= "coalesce( Col954 , 0) + "
                _Str &= "coalesce( Col956 , 0) + "
                _Str &= "coalesce( Col901 , 0) ) As Sum_Score_Vige"
                ' The ratio columns repeat both branches of the _Form580 layout, including the
                ' _var_ignore_formul_ZaribVige switch. Unlike _Form580, no Sum_Score_Tarmim
                ' follows them here.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    _Str &= " ,convert(numeric(18,2),convert(numeric(18,2), coalesce( Col693 , 0))"
                    _Str &= " /convert(numeric(18,2), coalesce((Select  coalesce( Col681 , 0) + "
                    _Str &= "coalesce( Col834 , 0) + "
                    _Str &= "coalesce( Col683 , 0) + "
                    _Str &= "coalesce( Col682 , 0) + "
                    _Str &= "coalesce( Col689 , 0) + "
                    _Str &= "coalesce( Col685 , 0) + "
                    _Str &= "coalesce( Col688 , 0) + "
                    _Str &= "coalesce( Col692 , 0) + "
                    _Str &= "coalesce( Col896 , 0) + "
                    _Str &= "coalesce( Col690 , 0) + "
                    _Str &= "coalesce( Col686 , 0) + "
                    _Str &= "coalesce( Col899 , 0) where "
                    _Str &= "coalesce( Col681 , 0) <> 0 ) "
                    _Str &= ",1))) * 100 as Zarib_Vige"
                    _Str &= " , coalesce( Col681 , 0) / "
                    _Str &= " coalesce( (Select Col947 where Col681<>0) , 1) as Zarib_Year"
                Else
                    If _var_ignore_formul_ZaribVige Then
                        _Str &= " , coalesce( Zarib_Vige , 0) as Zarib_Vige"
                        _Str &= " , coalesce( Zarib_Year , 0) as Zarib_Year"
                    Else
                        ' With Col693 = 50 and a twelve-field base of 0, NULLIF turns the base
                        ' into NULL, the divisor falls back to 1, and Zarib_Vige is 5000.00. A
                        ' base of 200 gives 0.25 and then 25.00.
                        _Str &= " ,convert(numeric(18,2),convert(numeric(18,2), coalesce( Col693 , 0))"
                        _Str &= " /convert(numeric(18,2), coalesce(nullif( coalesce( Col681 , 0) + "
                        _Str &= "coalesce( Col834 , 0) + "
                        _Str &= "coalesce( Col683 , 0) + "
                        _Str &= "coalesce( Col682 , 0) + "
                        _Str &= "coalesce( Col689 , 0) + "
                        _Str &= "coalesce( Col685 , 0) + "
                        _Str &= "coalesce( Col688 , 0) + "
                        _Str &= "coalesce( Col692 , 0) + "
                        _Str &= "coalesce( Col896 , 0) + "
                        _Str &= "coalesce( Col690 , 0) + "
                        _Str &= "coalesce( Col686 , 0) + "
                        _Str &= "coalesce( Col899 , 0) ,0)"
                        _Str &= ",1))) * 100 as Zarib_Vige"
                        _Str &= " , coalesce(Col681,0) / "
                        _Str &= " coalesce(Col947,1) as Zarib_Year"
                    End If

                End If
        End Select
        ' The string holds only select-list items, with no SELECT keyword, FROM or WHERE. It has
        ' to be placed after a SELECT whose sources supply every name it uses, such as Tb62,
        ' tab_Course or the ColNNN fields, depending on the layout.
        Return _Str
    End Function
End Class
