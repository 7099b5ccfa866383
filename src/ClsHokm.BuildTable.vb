' ClsHokm is a DataTable, and _BuildTable gives it its table name and full column schema before
' any rows are stored. Most columns come in pairs: a plain name and a _Hokm counterpart, often
' with a Score_ column beside each. Those pairs do not always share a data type. After the columns
' are added, a single pass assigns every column a default, so new rows start with empty strings
' and zeros instead of DBNull. The last column is added after that pass and gets its own default
' of -1.
Partial Public Class ClsHokm
    Inherits DataTable


    ''' <summary>
    ''' Each column name comes from a field of the class, so every one of these fields must hold a
    ''' distinct, already-set name. DataColumnCollection.Add throws DuplicateNameException on a
    ''' repeated name, so calling this method a second time on the same instance fails at the first
    ''' Add.
    ''' </summary>
    Public Sub _BuildTable()

        ' The table name is set first so the schema is labelled before any column exists. It
        ' relies on _TablesName already holding its value when _BuildTable runs.
        TableName = _TablesName
        ' Column ordinals follow the order of these Add calls. Any code that reads columns by
        ' index depends on this sequence, and inserting a column here shifts every later position
        ' by one.
        Columns.Add(_ID_TbH580, GetType(Long))
        Columns.Add(_Id_TbHokm, GetType(Long))
        Columns.Add(_Id_TbPrs, GetType(Long))
        ' The start and end values are stored as String rather than DateTime. They therefore
        ' receive String.Empty as their default in the loop below, not zero.
        Columns.Add(_DtStart, GetType(String))
        Columns.Add(_DtEnd, GetType(String))
        Columns.Add(_Score, GetType(Double))
        Columns.Add(_Per, GetType(Integer))
        Columns.Add(_Tabaghe, GetType(Integer))

        Columns.Add(_Rotbe, GetType(Integer))
        Columns.Add(_PerfectTalent, GetType(Integer))

        Columns.Add(_Post, GetType(String))
        Columns.Add(_ID_TbPost, GetType(Long))
        ' This column is Double, while its _Hokm counterpart added further down is Long. Moving a
        ' value from one to the other passes through a type conversion and is not a plain copy.
        Columns.Add(_Shoghl, GetType(Double))
        Columns.Add(_Score_Shoghl, GetType(Double))
        Columns.Add(_FogholadeModiriat, GetType(Double))
        Columns.Add(_Score_FogholadeModiriat, GetType(Double))
        Columns.Add(_Shaghel, GetType(Double))
        Columns.Add(_Score_Shaghel, GetType(Double))
        Columns.Add(_TafavotTatbigh, GetType(Long))

        Columns.Add(_FogholadeIsargari, GetType(Double))
        Columns.Add(_Score_FogholadeIsargari, GetType(Double))
        Columns.Add(_KhGang, GetType(Double))
        Columns.Add(_Score_KhGang, GetType(Double))
        Columns.Add(_Barjestegi, GetType(Double))
        Columns.Add(_FogholadeShoghl, GetType(Long))
        Columns.Add(_Score_FogholadeShoghl, GetType(Double))
        Columns.Add(_FogholadeSakhtiKar, GetType(Long))
        Columns.Add(_Score_FogholadeSakhtiKar, GetType(Double))
        Columns.Add(_Tadil, GetType(Double))
        Columns.Add(_FogholadeIsargari51, GetType(Long))
        Columns.Add(_MabeoTefavoteT2BandZM87Isaragran, GetType(Double))
        Columns.Add(_Vige, GetType(Double))
        Columns.Add(_Score_Vige, GetType(Double))
        Columns.Add(_MSum, GetType(Double))

        ' From here the columns are typed Long and Integer. The defaulting loop gives them the
        ' Integer literal 0, which DataColumn converts to each column's own type when the default
        ' is assigned.
        Columns.Add(_Sal, GetType(Long))
        Columns.Add(_Raste, GetType(Integer))
        Columns.Add(_Type, GetType(Integer))
        Columns.Add(_TypeEstekhdam_Hokm, GetType(Integer))
        Columns.Add(_TypeIsar_Hokm, GetType(Integer))
        Columns.Add(_RotbeHerfei, GetType(Integer))

        Columns.Add(_ID_TbUser, GetType(Long))
        Columns.Add(_ID_TbHokm_Transfer, GetType(Long))
        Columns.Add(_TafavotBandYe98, GetType(Long))

        Columns.Add(_Aelemandi, GetType(Long))
        Columns.Add(_Score_Aelemandi, GetType(Double))
        Columns.Add(_Olad, GetType(Long))
        Columns.Add(_Score_Olad, GetType(Double))
        Columns.Add(_ToseaYafteh, GetType(Long))
        Columns.Add(_BadiAbohava, GetType(Long))
        Columns.Add(_GradeRotbe, GetType(Integer))
        Columns.Add(_ChildNo, GetType(Integer))
        Columns.Add(_Show_None_Calc, GetType(Integer))
        Columns.Add(_Course, GetType(Integer))

        Columns.Add(_Score_Tadil_Hokm, GetType(Double))
        Columns.Add(_Fi_Tadil_Calc, GetType(Double))
        Columns.Add(_FogholAdeNeshanhaiDolai, GetType(Long))
        Columns.Add(_Score_FogholAdeNeshanhaiDolai, GetType(Double))
        Columns.Add(_HadeaghlDaryafti, GetType(Long))
        ' The digits and letters in this name are part of its field name as written. Nothing in
        ' this method reads them as data.
        Columns.Add(_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, GetType(Long))
        Columns.Add(_Score_TafavotBandYe98_Hokm, GetType(Double))

        Columns.Add(_TafavotTatbighSal90, GetType(Double))
        Columns.Add(_TafavotTatbighKalanshahr, GetType(Double))
        Columns.Add(_FogholadeHemayatGhazai, GetType(Double))
        Columns.Add(_Score_FogholadeHemayatGhazai, GetType(Double))

        Columns.Add(_Tabaghe_Hokm, GetType(Long))
        Columns.Add(_Rotbe_Hokm, GetType(Long))
        Columns.Add(_PerfectTalent_Hokm, GetType(Long))

        ' This opens the _Hokm block, which mirrors the earlier columns. Many of these are Long
        ' even where the plain column is Double; _Shoghl, _FogholadeModiriat and _Shaghel are
        ' examples.
        Columns.Add(_Shoghl_Hokm, GetType(Long))
        Columns.Add(_Score_Shoghl_Hokm, GetType(Double))
        Columns.Add(_FogholadeModiriat_Hokm, GetType(Long))
        Columns.Add(_Score_FogholadeModiriat_Hokm, GetType(Double))
        Columns.Add(_Shaghel_Hokm, GetType(Long))
        Columns.Add(_Score_Shaghel_Hokm, GetType(Double))
        Columns.Add(_TafavotTatbigh_Hokm, GetType(Long))

        Columns.Add(_FogholadeIsargari_Hokm, GetType(Long))
        Columns.Add(_Score_FogholadeIsargari_Hokm, GetType(Double))
        Columns.Add(_KhGang_Hokm, GetType(Long))
        Columns.Add(_Score_KhGang_Hokm, GetType(Double))
        Columns.Add(_Barjestegi_Hokm, GetType(Long))
        Columns.Add(_FogholadeShoghl_Hokm, GetType(Long))
        Columns.Add(_FogholadeSakhtiKar_Hokm, GetType(Long))
        Columns.Add(_Score_FogholadeShoghl_Hokm, GetType(Double))
        Columns.Add(_Score_FogholadeSakhtiKar_Hokm, GetType(Double))
        Columns.Add(_FogholadeIsargari51_Hokm, GetType(Long))

        Columns.Add(_MabeoTefavoteT2BandZM87Isaragran_Hokm, GetType(Long))

        Columns.Add(_Vige_Hokm, GetType(Long))
        Columns.Add(_Score_Vige_Hokm, GetType(Double))
        Columns.Add(_RotbeHerfei_Hokm, GetType(Long))
        Columns.Add(_GradeRotbe_Hokm, GetType(Long))
        Columns.Add(_HadeaghlDaryafti_Hokm, GetType(Long))
        Columns.Add(_FogholAdeNeshanhaiDolai_Hokm, GetType(Long))
        Columns.Add(_Score_FogholAdeNeshanhaiDolai_Hokm, GetType(Double))

        Columns.Add(_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, GetType(Long))
        Columns.Add(_DarsadZarib, GetType(Double))
        Columns.Add(_Course_Hokm, GetType(Long))
        Columns.Add(_Raste_Hokm, GetType(Long))

        Columns.Add(_Aelemandi_Hokm, GetType(Long))
        Columns.Add(_Score_Aelemandi_Hokm, GetType(Double))
        Columns.Add(_Olad_Hokm, GetType(Long))
        Columns.Add(_Score_Olad_Hokm, GetType(Double))
        Columns.Add(_ToseaYafteh_Hokm, GetType(Long))
        Columns.Add(_BadiAbohava_Hokm, GetType(Long))

        ' These five year-suffixed _Hokm columns are Long. Their plain counterparts added later
        ' are Double.
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm, GetType(Long))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm, GetType(Long))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm, GetType(Long))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm, GetType(Long))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm, GetType(Long))

        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_Hokm_View, GetType(Long))

        Columns.Add(_TafavotTatbighSal90_Hokm, GetType(Long))
        Columns.Add(_TafavotTatbighKalanshahr_Hokm, GetType(Long))
        Columns.Add(_FogholadeHemayatGhazai_Hokm, GetType(Long))
        Columns.Add(_Score_FogholadeHemayatGhazai_Hokm, GetType(Double))
        Columns.Add(_Load_From_Personli, GetType(Integer))

        Columns.Add(_Post_Maghamat, GetType(Integer))
        Columns.Add(_TafavotTatbigh_Maghamat, GetType(Long))
        Columns.Add(_Post_Maghamat_Hokm, GetType(Integer))
        Columns.Add(_TafavotTatbigh_Maghamat_Hokm, GetType(Long))
        Columns.Add(_MSum_Hokm, GetType(Double))

        ' These are the only String columns besides the two date columns. Like them, they default
        ' to String.Empty.
        Columns.Add(_Calculated_Parameter, GetType(String))
        Columns.Add(_Current_Parameter, GetType(String))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1403, GetType(Double))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1402, GetType(Double))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1401, GetType(Double))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1400, GetType(Double))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_1399, GetType(Double))
        Columns.Add(_TafavotTatbigh_J_1_B_Alef_T_12_View, GetType(Double))
        Columns.Add(_RotbeBandi, GetType(Double))
        Columns.Add(_Score_RotbeBandi, GetType(Double))

        Columns.Add(_RotbeBandi_Hokm, GetType(Double))
        Columns.Add(_Score_RotbeBandi_Hokm, GetType(Double))
        ' The rank columns are Integer, while the neighbouring RotbeBandi columns are Double.
        Columns.Add(_Rank, GetType(Integer))
        Columns.Add(_Rank_Hokm, GetType(Integer))

        Columns.Add(_Tarmim, GetType(Long))
        Columns.Add(_Score_Tarmim, GetType(Double))
        Columns.Add(_Tarmim_Hokm, GetType(Long))
        Columns.Add(_Score_Tarmim_Hokm, GetType(Double))

        Columns.Add(_FogholadeTakhassosi, GetType(Long))
        Columns.Add(_Score_FogholadeTakhassosi, GetType(Double))
        Columns.Add(_FogholadeTakhassosi_Hokm, GetType(Long))
        Columns.Add(_Score_FogholadeTakhassosi_Hokm, GetType(Double))
        Columns.Add(_FogholadeKhas, GetType(Long))
        Columns.Add(_Score_FogholadeKhas, GetType(Double))
        Columns.Add(_FogholadeKhas_Hokm, GetType(Long))
        Columns.Add(_Score_FogholadeKhas_Hokm, GetType(Double))
        Columns.Add(_FogholadeMashaghelKhadamati, GetType(Long))
        Columns.Add(_Score_FogholadeMashaghelKhadamati, GetType(Double))
        Columns.Add(_FogholadeMashaghelKhadamati_Hokm, GetType(Long))
        Columns.Add(_Score_FogholadeMashaghelKhadamati_Hokm, GetType(Double))

        Columns.Add(_Tadil_Hokm, GetType(Long))
        Columns.Add(_TafavotBandYe98_Hokm, GetType(Long))
        Columns.Add(_Last_Tadil_Hokm, GetType(Long))
        Columns.Add(_Last_TafavotBandYe98_Hokm, GetType(Long))

        ' The Max_ and Year_Last_ values are all Double, including those paired with Long _Hokm
        ' columns such as _Tadil_Hokm.
        Columns.Add(_Max_Score_Tadil_Hokm, GetType(Double))
        Columns.Add(_Max_Score_TafavotBandYe98_Hokm, GetType(Double))
        Columns.Add(_Max_Score_Tadil, GetType(Double))
        Columns.Add(_Max_Score_TafavotBandYe98, GetType(Double))
        Columns.Add(_Score_Tadil, GetType(Double))
        Columns.Add(_Score_TafavotBandYe98, GetType(Double))
        Columns.Add(_Year_Last_Fi_Tadil, GetType(Double))
        Columns.Add(_Year_Last_Fi_TafavotBandYe98, GetType(Double))

        Columns.Add(_Score_FogholadeModiriat_BandZ, GetType(Double))
        Columns.Add(_FogholadeModiriat_BandZ, GetType(Double))
        Columns.Add(_Score_FogholadeModiriat_BandZ_Hokm, GetType(Double))
        Columns.Add(_FogholadeModiriat_BandZ_Hokm, GetType(Double))
        Columns.Add(_Score_FogholadeShoghl_BandZ, GetType(Double))
        Columns.Add(_FogholadeShoghl_BandZ, GetType(Double))
        Columns.Add(_Score_FogholadeShoghl_BandZ_Hokm, GetType(Double))
        Columns.Add(_FogholadeShoghl_BandZ_Hokm, GetType(Double))
        Columns.Add(_BandZ, GetType(Double))

        ' This is the last column added before the defaulting pass. Every column up to and
        ' including this one receives the loop's default.
        Columns.Add(_Type_For_Form_Hokm, GetType(Double))

        ' Defaults only affect rows created after they are set. This pass must therefore finish
        ' before any rows are added through NewRow, or earlier rows keep DBNull in these columns.
        For Each C As DataColumn In Columns
            ' The check compares type names. "String" selects the text columns, and every other
            ' type shown here (Long, Integer, Double) falls to the zero branch.
            If C.DataType.Name = GetType(String).Name Then
                C.DefaultValue = String.Empty
            Else
                ' One boxed Integer 0 serves the Long, Integer and Double columns alike. For a
                ' Double column it becomes 0.0, and for a Long column it becomes 0L.
                C.DefaultValue = 0
            End If
        Next

        ' This column is added after the loop on purpose, so the loop never gives it the zero
        ' default.
        Columns.Add(_CodePost_Calrorio, GetType(Long))

        ' -1 is set explicitly because zero would be the loop's default. A new row therefore
        ' starts with _CodePost_Calrorio = -1 while every other numeric column starts at 0.
        Columns(_CodePost_Calrorio).DefaultValue = -1

    End Sub

End Class
