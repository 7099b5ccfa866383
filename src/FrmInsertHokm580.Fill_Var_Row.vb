' Builds one detached DataRow with the ClsHokm schema and fills it from this form's controls. In
' the same pass it fills an InfoTable that the caller passes by reference. Most values go in as a
' pair: a plain field and a `_Hokm` field. The InfoTable also gets `_Update_` flags set to
' `ClsGlobal._Updated._Yes`. The method first copies control values into the InfoTable, then into
' the row's score, amount and selection columns. Next it copies the Max/Last fields, but only
' under a date-or-Show condition. Last it derives `Score`, `DtEnd`, `Per` and `MSum`. `MSum` adds
' and subtracts a fixed set of columns, then adds extra columns gated by `_Form580_` flags and
' from-dates.
Imports System.Math
Partial Public Class FrmInsertHokm580
    Inherits Form

    ''' <summary>
    ''' Both parameters are ByRef outputs. `InfoTemp` comes back filled, or newly created when
    ''' Nothing is passed. `_Darsad_Hokm` is overwritten near the end with the
    ''' `NumEmtiazFogholadeVige_Hokm` value, whatever the caller passed in.
    ''' </summary>
    Public Function _Fill_Var_Row(Optional ByRef _Darsad_Hokm As Double = 0, Optional ByRef InfoTemp As ClsHokm.InfoTable = Nothing) As DataRow
        ' The ClsHokm instance only supplies the column schema for `NewRow`. The row is never
        ' added to it, so the result stays detached. Every column name written below must exist in
        ' ClsHokm, or the DataRow indexer throws ArgumentException.
        Dim TbHokmTEMP As New ClsHokm
        Dim R_NEW As DataRow = TbHokmTEMP.NewRow
        ' Because the parameter is ByRef, a caller that passes Nothing gets this new InfoTable
        ' back in its own variable.
        If IsNothing(InfoTemp) Then InfoTemp = New ClsHokm.InfoTable
        ' A form-level `_Show_None_Calc` of 0 is replaced by the string "1" joined to
        ' `_CurrentMantaghe`. For example, 23 becomes "123". Any other value is kept as is. This
        ' value is later compared numerically with 973 and 1000, so it decides the Max/Last branch
        ' and how `DtEnd` is chosen.
        InfoTemp._Show_None_Calc = IIf(_Show_None_Calc = 0, "1" & _CurrentMantaghe, _Show_None_Calc)
        InfoTemp._DtStart = TxtDtStart.Text
        InfoTemp._DtEnd = TxtDtEnd.Text

        ' The InfoTable's `_Calculated_Parameter` comes from FrmMain's helper. The row's
        ' `Calculated_Parameter` column is filled from `_str_Calculated_Parameter` instead, so the
        ' two are set independently.
        InfoTemp._Calculated_Parameter = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
        InfoTemp._Type_For_Form_Hokm = _var_Type_For_Form

        ' `_Sal` is the first four characters of `_DtEjra_Global`, and a shorter string throws
        ' ArgumentOutOfRangeException. The row's `Sal` column comes from `NumSal` instead.
        InfoTemp._Sal = _DtEjra_Global.Substring(0, 4)
        ' Combo values are copied into the InfoTable exactly as `SelectedValue` returns them,
        ' including Nothing when nothing is selected. The row columns further down map
        ' `SelectedIndex` -1 to 0 instead.
        InfoTemp._Type = cmbTypeHokm.SelectedValue
        InfoTemp._DtStart = TxtDtStart.Text
        InfoTemp._DtEnd = TxtDtEnd.Text
        InfoTemp._Score = Convert.ToDouble(NumDefaultZarib.Value)
        ' When NumDarsadZarib is 0, 100 is stored. The DarsadZarib column further down always
        ' takes the control value.
        If NumDarsadZarib.Value = 0 Then
            InfoTemp._DarsadZarib = 100
        Else
            InfoTemp._DarsadZarib = Convert.ToDouble(NumDarsadZarib.Value)
        End If
        ' From here the InfoTable receives each selection twice: the plain control and its `_Hokm`
        ' twin. Most of them are followed by `_Update_` flags set to `_Yes`.
        InfoTemp._Post_Maghamat = CmbPost_Maghamat.SelectedValue
        InfoTemp._Post_Maghamat_Hokm = CmbPost_Maghamat_Hokm.SelectedValue

        InfoTemp._Raste = CmbRaste.SelectedValue
        InfoTemp._Raste_Hokm = CmbRaste_Hokm.SelectedValue
        InfoTemp._Rotbe = CmbRotbe.SelectedValue
        InfoTemp._Rotbe_Hokm = CmbRotbe_Hokm.SelectedValue
        InfoTemp._PerfectTalent = CmbPerfectTalent.SelectedValue
        InfoTemp._PerfectTalent_Hokm = CmbPerfectTalent_Hokm.SelectedValue
        InfoTemp._Update_PerfectTalent = ClsGlobal._Updated._Yes
        InfoTemp._Update_PerfectTalent_Hokm = ClsGlobal._Updated._Yes
        InfoTemp._Rank = CmbRank.SelectedValue
        InfoTemp._Rank_Hokm = CmbRank_Hokm.SelectedValue
        InfoTemp._Update_Rank = ClsGlobal._Updated._Yes
        InfoTemp._Update_Rank_Hokm = ClsGlobal._Updated._Yes
        InfoTemp._RotbeHerfei = CmbRotbeHerfei.SelectedValue
        InfoTemp._RotbeHerfei_Hokm = CmbRotbeHerfei_Hokm.SelectedValue
        InfoTemp._Update_RotbeHerfei = ClsGlobal._Updated._Yes
        InfoTemp._Update_RotbeHerfei_Hokm = ClsGlobal._Updated._Yes
        ' `Convert.ToInt32` and `Convert.ToInt64` on a Decimal round to the nearest whole number,
        ' and ties go to the even one. For example, a `NumTabaghe` of 2.5 stores 2 and 3.5 stores
        ' 4.
        InfoTemp._Tabaghe = Convert.ToInt32(NumTabaghe.Value) : InfoTemp._Tabaghe_Hokm = Convert.ToInt64(NumTabaghe_Hokm.Value)
        InfoTemp._Update_Tabaghe = ClsGlobal._Updated._Yes
        InfoTemp._Update_Tabaghe_Hokm = ClsGlobal._Updated._Yes
        InfoTemp._GradeRotbe = Convert.ToInt64(NumGeradeRotbe.Value) : InfoTemp._GradeRotbe_Hokm = Convert.ToInt32(NumGeradeRotbe_Hokm.Value)
        InfoTemp._Update_GradeRotbe = ClsGlobal._Updated._Yes
        InfoTemp._Update_GradeRotbe_Hokm = ClsGlobal._Updated._Yes

        InfoTemp._Course = CmbCourse.SelectedValue : InfoTemp._Course_Hokm = CmbCourse_Hokm.SelectedValue
        InfoTemp._Update_Course = ClsGlobal._Updated._Yes
        InfoTemp._Update_Course_Hokm = ClsGlobal._Updated._Yes
        ' `_ID_TbPost` takes the raw `SelectedValue`. The row's `ID_TbPost` column further down
        ' substitutes 0 when `CmbCodePost` has no selection.
        InfoTemp._ID_TbPost = CmbCodePost.SelectedValue
        InfoTemp._CodePost_Calrorio = cmbCodePostCalrorio.SelectedValue
        InfoTemp._Update_CodePost_Calrorio = ClsGlobal._Updated._Yes
        ' Each score control's Decimal value is converted to Double for the InfoTable. The
        ' matching row columns below receive the Decimal directly, and the DataRow converts it to
        ' the column's type.
        InfoTemp._Score_Shoghl = Convert.ToDouble(NumEmtiazShoghl.Value)
        InfoTemp._Score_FogholadeModiriat = Convert.ToDouble(NumEmtiazFogholadeModiriat.Value)
        InfoTemp._Score_Shaghel = Convert.ToDouble(NumEmtiazShaghel.Value)
        InfoTemp._Score_FogholadeIsargari = Convert.ToDouble(NumEmtiazFogholadeIsargari.Value)
        InfoTemp._Score_FogholadeShoghl = Convert.ToDouble(NumEmtiazFogholAdeShoghl.Value)
        InfoTemp._Score_KhGang = Convert.ToDouble(NumEmtiazKhGang.Value)
        InfoTemp._Score_FogholadeSakhtiKar = Convert.ToDouble(NumEmtiazFogholadeSakhtiKar.Value)
        InfoTemp._Score_FogholAdeNeshanhaiDolai = Convert.ToDouble(NumFogholAdeNeshanhaiDolai.Value)
        InfoTemp._Score_Tadil = Convert.ToDouble(NumEmtiazTadil.Value)
        InfoTemp._Score_TafavotBandYe98 = Convert.ToDouble(NumEmtiazTafavotBandYe98.Value)
        InfoTemp._Score_Vige = Convert.ToDouble(NumEmtiazFogholadeVige.Value)
        InfoTemp._Score_RotbeBandi = Convert.ToDouble(NumEmtiazFogholadeRotbeBandi.Value)
        InfoTemp._Score_Aelemandi = Convert.ToDouble(NumEmtiazAeleMandi.Value)
        InfoTemp._Score_Olad = Convert.ToDouble(NumEmtiazOlad.Value)
        InfoTemp._Score_Tarmim = Convert.ToDouble(NumEmtiazTarmim.Value)
        InfoTemp._Score_FogholadeTakhassosi = Convert.ToDouble(NumEmtiazFogholadeTakhassosi.Value)
        InfoTemp._Score_FogholadeKhas = Convert.ToDouble(NumEmtiazFogholadeKhas.Value)
        InfoTemp._Score_FogholadeMashaghelKhadamati = Convert.ToDouble(NumEmtiazFogholadeMashaghelKhadamati.Value)
        InfoTemp._Score_FogholadeHemayatGhazai = Convert.ToDouble(NumEmtiazFogholadeHemayatGhazai.Value)
        InfoTemp._Score_FogholadeModiriat_BandZ = Convert.ToDouble(NumEmtiazFogholadeModiriat_BandZ.Value)
        InfoTemp._Score_FogholadeShoghl_BandZ = Convert.ToDouble(NumEmtiazFogholAdeShoghl_BandZ.Value)


        ' This is the `_Hokm` counterpart of the score block above, with the same one-to-one
        ' control mapping plus the `_Hokm` suffix.
        InfoTemp._Score_Shoghl_Hokm = Convert.ToDouble(NumEmtiazShoghl_Hokm.Value)
        InfoTemp._Score_FogholadeModiriat_Hokm = Convert.ToDouble(NumEmtiazFogholadeModiriat_Hokm.Value)
        InfoTemp._Score_Shaghel_Hokm = Convert.ToDouble(NumEmtiazShaghel_Hokm.Value)
        InfoTemp._Score_FogholadeIsargari_Hokm = Convert.ToDouble(NumEmtiazFogholadeIsargari_Hokm.Value)
        InfoTemp._Score_FogholadeShoghl_Hokm = Convert.ToDouble(NumEmtiazFogholAdeShoghl_Hokm.Value)
        InfoTemp._Score_KhGang_Hokm = Convert.ToDouble(NumEmtiazKhGang_Hokm.Value)
        InfoTemp._Score_FogholadeSakhtiKar_Hokm = Convert.ToDouble(NumEmtiazFogholadeSakhtiKar_Hokm.Value)
        InfoTemp._Score_FogholAdeNeshanhaiDolai_Hokm = Convert.ToDouble(NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value)
        InfoTemp._Score_Tadil_Hokm = Convert.ToDouble(NumEmtiazTadil_Hokm.Value)
        InfoTemp._Score_TafavotBandYe98_Hokm = Convert.ToDouble(NumEmtiazTafavotBandYe98_Hokm.Value)
        InfoTemp._Score_Vige_Hokm = Convert.ToDouble(NumEmtiazFogholadeVige_Hokm.Value)
        InfoTemp._Score_RotbeBandi_Hokm = Convert.ToDouble(NumEmtiazFogholadeRotbeBandi_Hokm.Value)
        InfoTemp._Score_Aelemandi_Hokm = Convert.ToDouble(NumEmtiazAeleMandi_Hokm.Value)
        InfoTemp._Score_Olad_Hokm = Convert.ToDouble(NumEmtiazOlad_Hokm.Value)
        InfoTemp._Score_Tarmim_Hokm = Convert.ToDouble(NumEmtiazTarmim_Hokm.Value)
        InfoTemp._Score_FogholadeTakhassosi_Hokm = Convert.ToDouble(NumEmtiazFogholadeTakhassosi_Hokm.Value)
        InfoTemp._Score_FogholadeKhas_Hokm = Convert.ToDouble(NumEmtiazFogholadeKhas_Hokm.Value)
        InfoTemp._Score_FogholadeMashaghelKhadamati_Hokm = Convert.ToDouble(NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value)
        InfoTemp._Score_FogholadeHemayatGhazai_Hokm = Convert.ToDouble(NumEmtiazFogholadeHemayatGhazai_Hokm.Value)
        InfoTemp._Score_FogholadeModiriat_BandZ_Hokm = Convert.ToDouble(NumEmtiazFogholadeModiriat_BandZ_Hokm.Value)
        InfoTemp._Score_FogholadeShoghl_BandZ_Hokm = Convert.ToDouble(NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value)


        R_NEW("Score_Shoghl") = NumEmtiazShoghl.Value
        R_NEW("Score_FogholadeModiriat") = NumEmtiazFogholadeModiriat.Value
        R_NEW("Score_Shaghel") = NumEmtiazShaghel.Value
        R_NEW("Score_FogholadeIsarGari") = NumEmtiazFogholadeIsargari.Value
        R_NEW("Score_FogholadeShoghl") = NumEmtiazFogholAdeShoghl.Value
        R_NEW("Score_KhGang") = NumEmtiazKhGang.Value
        R_NEW("Score_FogholadeSakhtiKar") = NumEmtiazFogholadeSakhtiKar.Value
        R_NEW("Score_FogholAdeNeshanhaiDolai") = NumFogholAdeNeshanhaiDolai.Value
        R_NEW("Score_Tadil") = NumEmtiazTadil.Value
        R_NEW("Score_TafavotBandYe98") = NumEmtiazTafavotBandYe98.Value
        R_NEW("Score_Vige") = NumEmtiazFogholadeVige.Value
        R_NEW("Score_FogholadeRotbeBandi") = NumEmtiazFogholadeRotbeBandi.Value
        R_NEW("Score_Aelemandi") = NumEmtiazAeleMandi.Value
        R_NEW("Score_Olad") = NumEmtiazOlad.Value
        R_NEW("Score_Tarmim") = NumEmtiazTarmim.Value
        R_NEW("Score_FogholadeTakhassosi") = NumEmtiazFogholadeTakhassosi.Value
        R_NEW("Score_FogholadeKhas") = NumEmtiazFogholadeKhas.Value
        R_NEW("Score_FogholadeMashaghelKhadamati") = NumEmtiazFogholadeMashaghelKhadamati.Value
        R_NEW("Score_FogholadeHemayatGhazai") = NumEmtiazFogholadeHemayatGhazai.Value
        R_NEW("Score_FogholadeModiriat_BandZ") = NumEmtiazFogholadeModiriat_BandZ.Value
        R_NEW("Score_FogholadeShoghl_BandZ") = NumEmtiazFogholAdeShoghl_BandZ.Value

        ' Row score columns for the `_Hokm` side. `Score_Tadil_Hokm` and
        ' `Score_TafavotBandYe98_Hokm` are written again further down from the same controls.
        R_NEW("Score_Shoghl_Hokm") = NumEmtiazShoghl_Hokm.Value
        R_NEW("Score_FogholadeModiriat_Hokm") = NumEmtiazFogholadeModiriat_Hokm.Value
        R_NEW("Score_Shaghel_Hokm") = NumEmtiazShaghel_Hokm.Value
        R_NEW("Score_FogholadeIsarGari_Hokm") = NumEmtiazFogholadeIsargari_Hokm.Value
        R_NEW("Score_FogholadeShoghl_Hokm") = NumEmtiazFogholAdeShoghl_Hokm.Value
        R_NEW("Score_KhGang_Hokm") = NumEmtiazKhGang_Hokm.Value
        R_NEW("Score_FogholadeSakhtiKar_Hokm") = NumEmtiazFogholadeSakhtiKar_Hokm.Value
        R_NEW("Score_FogholAdeNeshanhaiDolai_Hokm") = NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value
        R_NEW("Score_Tadil_Hokm") = NumEmtiazTadil_Hokm.Value
        R_NEW("Score_TafavotBandYe98_Hokm") = NumEmtiazTafavotBandYe98_Hokm.Value
        R_NEW("Score_Vige_Hokm") = NumEmtiazFogholadeVige_Hokm.Value
        R_NEW("Score_RotbeBandi_Hokm") = NumEmtiazFogholadeRotbeBandi_Hokm.Value
        R_NEW("Score_Aelemandi_Hokm") = NumEmtiazAeleMandi_Hokm.Value
        R_NEW("Score_Olad_Hokm") = NumEmtiazOlad_Hokm.Value
        R_NEW("Score_Tarmim_Hokm") = NumEmtiazTarmim_Hokm.Value
        R_NEW("Score_FogholadeTakhassosi_Hokm") = NumEmtiazFogholadeTakhassosi_Hokm.Value
        R_NEW("Score_FogholadeKhas_Hokm") = NumEmtiazFogholadeKhas_Hokm.Value
        R_NEW("Score_FogholadeMashaghelKhadamati_Hokm") = NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value
        R_NEW("Score_FogholadeHemayatGhazai_Hokm") = NumEmtiazFogholadeHemayatGhazai_Hokm.Value
        R_NEW("Score_FogholadeModiriat_BandZ_Hokm") = NumEmtiazFogholadeModiriat_BandZ_Hokm.Value
        R_NEW("Score_FogholadeShoghl_BandZ_Hokm") = NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value


        ' Amount columns for the plain side. Most of them are added into `MSum` at the end, so
        ' renaming one here means updating the matching `MSum` line.
        R_NEW("Shoghl") = NumShoghl.Value
        R_NEW("FogholadeModiriat") = NumFogholadeModiriat.Value
        R_NEW("Shaghel") = NumShaghel.Value
        R_NEW("FogholadeIsarGari") = NumFogholadeIsargari.Value
        R_NEW("FogholadeShoghl") = NumFogholAdeShoghl.Value
        R_NEW("KhGang") = NumKhGang.Value
        R_NEW("FogholadeSakhtiKar") = NumFogholadeSakhtiKar.Value
        R_NEW("FogholAdeNeshanhaiDolai") = NumFogholAdeNeshanhaiDolai.Value
        R_NEW("Tadil") = NumTadil.Value
        R_NEW("TafavotBandYe98") = NumTafavotBandYe98.Value
        R_NEW("FogholadeIsarGari51") = NumIsargari51.Value
        R_NEW("Vige") = NumFogholadeVige.Value
        R_NEW("TafavotTatbigh") = NumTafavotTatbigh.Value
        R_NEW("TafavotTatbigh_Maghamat") = numTafavotTatbigh_Maghamat.Value
        R_NEW("MabeoTefavoteT2BandZM87Isaragran") = NumMabeoTefavoteT2BandZM87Isaragran.Value
        R_NEW("HadeaghlDaryafti") = NumHadeaghalDaryafti.Value
        R_NEW("FogholadeIsarGari51") = NumIsargari51.Value
        R_NEW("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400") = NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value
        R_NEW("Aelemandi") = NumAeleMandi.Value
        R_NEW("Olad") = NumOlad.Value
        R_NEW("BadiAbohava") = NumBadiAboHava.Value
        R_NEW("FogholadeRotbeBandi") = NumFogholadeRotbeBandi.Value
        R_NEW("TafavotTatbighSal90") = NumTafavotTatbighSal90.Value
        R_NEW("FogholadeModiriat_BandZ") = NumFogholadeModiriat_BandZ.Value
        R_NEW("FogholadeShoghl_BandZ") = NumFogholAdeShoghl_BandZ.Value
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1403") = IIf(TxtDtStart.Text.Substring(0, 4) > 1402, NumTafavotTatbigh_Yearly.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1402") = IIf(TxtDtStart.Text.Substring(0, 4) = 1402, NumTafavotTatbigh_Yearly.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1401") = IIf(TxtDtStart.Text.Substring(0, 4) = 1401, NumTafavotTatbigh_Yearly.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1400") = IIf(TxtDtStart.Text.Substring(0, 4) = 1400, NumTafavotTatbigh_Yearly.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1399") = IIf(TxtDtStart.Text.Substring(0, 4) = 1399, NumTafavotTatbigh_Yearly.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12") = NumTafavotTatbigh_Yearly.Value
        R_NEW("TafavotTatbighKalanshahr") = NumTafavotTatbighKalanshahr.Value
        R_NEW("FogholadeHemayatGhazai") = NumFogholadeHemayatGhazai.Value
        R_NEW("Tarmim") = NumTarmim.Value
        R_NEW("FogholadeTakhassosi") = NumFogholadeTakhassosi.Value
        R_NEW("FogholadeKhas") = NumFogholadeKhas.Value
        R_NEW("FogholadeMashaghelKhadamati") = NumFogholadeMashaghelKhadamati.Value
        ' This column is taken from `_str_Calculated_Parameter`, not from the
        ' `InfoTemp._Calculated_Parameter` value computed at the top.
        R_NEW("Calculated_Parameter") = _str_Calculated_Parameter
        R_NEW("ToseaYafteh") = NumTosea.Value
        R_NEW("Score_Vige") = NumEmtiazFogholadeVige.Value
        ' Each selection column stores 0 when its combo has no selection. `IIf` evaluates both
        ' branches, so `SelectedValue` is still read, but its Nothing is discarded.
        R_NEW("Course") = IIf(CmbCourse.SelectedIndex = -1, 0, CmbCourse.SelectedValue)
        R_NEW("RotbeShoghli") = IIf(CmbRotbe.SelectedIndex = -1, 0, CmbRotbe.SelectedValue)
        R_NEW("PerfectTalent") = IIf(CmbPerfectTalent.SelectedIndex = -1, 0, CmbPerfectTalent.SelectedValue)
        R_NEW("Rank") = IIf(CmbRank.SelectedIndex = -1, 0, CmbRank.SelectedValue)
        R_NEW("RotbeHerfei") = IIf(CmbRotbeHerfei.SelectedIndex = -1, 0, CmbRotbeHerfei.SelectedValue)
        R_NEW("GradeRotbe") = NumGeradeRotbe.Value
        R_NEW("Tabaghe") = NumTabaghe.Value
        R_NEW("Raste") = IIf(CmbRaste.SelectedIndex = -1, 0, CmbRaste.SelectedValue)
        R_NEW("Post_Maghamat") = IIf(CmbPost_Maghamat.SelectedIndex = -1, 0, CmbPost_Maghamat.SelectedValue)

        ' These InfoTable fields are filled from the `NumEmtiaz..._Hokm` controls, the same
        ' controls that fed the `_Score_..._Hokm` fields earlier.
        InfoTemp._Shoghl_Hokm = Convert.ToDouble(NumEmtiazShoghl_Hokm.Value)
        InfoTemp._FogholadeModiriat_Hokm = Convert.ToDouble(NumEmtiazFogholadeModiriat_Hokm.Value)
        InfoTemp._Shaghel_Hokm = Convert.ToDouble(NumEmtiazShaghel_Hokm.Value)
        InfoTemp._FogholadeIsargari_Hokm = Convert.ToDouble(NumEmtiazFogholadeIsargari_Hokm.Value)
        InfoTemp._FogholadeShoghl_Hokm = Convert.ToDouble(NumEmtiazFogholAdeShoghl_Hokm.Value)
        InfoTemp._KhGang_Hokm = Convert.ToDouble(NumEmtiazKhGang_Hokm.Value)
        InfoTemp._FogholadeSakhtiKar_Hokm = Convert.ToDouble(NumEmtiazFogholadeSakhtiKar_Hokm.Value)
        InfoTemp._FogholAdeNeshanhaiDolai_Hokm = Convert.ToDouble(NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value)
        InfoTemp._MabeoTefavoteT2BandZM87Isaragran_Hokm = Convert.ToDouble(NumEmtiazMabeoTefavoteT2BandZM87Isaragran_Hokm.Value)
        InfoTemp._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = Convert.ToDouble(NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value)
        InfoTemp._Aelemandi_Hokm = Convert.ToInt64(NumEmtiazAeleMandi_Hokm.Value)
        InfoTemp._Olad_Hokm = Convert.ToDouble(NumEmtiazOlad_Hokm.Value)


        ' The Tadil and TafavotBandYe98 scores are assigned again here together with their
        ' `_Update_` flags. The values come from the same controls as in the score block above.
        InfoTemp._Score_Tadil = Convert.ToDouble(NumEmtiazTadil.Value)
        InfoTemp._Update_Score_Tadil = ClsGlobal._Updated._Yes
        InfoTemp._Score_TafavotBandYe98 = Convert.ToDouble(NumEmtiazTafavotBandYe98.Value)
        InfoTemp._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes

        InfoTemp._Score_Tadil_Hokm = Convert.ToDouble(NumEmtiazTadil_Hokm.Value)
        InfoTemp._Update_Score_Tadil_Hokm = ClsGlobal._Updated._Yes
        InfoTemp._Score_TafavotBandYe98_Hokm = Convert.ToDouble(NumEmtiazTafavotBandYe98_Hokm.Value)
        InfoTemp._Update_Score_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes

        ' These two `_Hokm` fields are stored as Int64, so fractional control values round to the
        ' nearest whole number, with ties to even.
        InfoTemp._FogholadeModiriat_BandZ_Hokm = Convert.ToInt64(NumFogholadeModiriat_BandZ_Hokm.Value)
        InfoTemp._Update_FogholadeModiriat_BandZ_Hokm = ClsGlobal._Updated._Yes
        InfoTemp._FogholadeShoghl_BandZ_Hokm = Convert.ToInt64(NumFogholAdeShoghl_BandZ_Hokm.Value)
        InfoTemp._Update_FogholadeShoghl_BandZ_Hokm = ClsGlobal._Updated._Yes

        ' The checkbox becomes 1 or 0. That same `InfoTemp` value is written to the row's `BandZ`
        ' column two lines below, so the row and the InfoTable agree.
        InfoTemp._BandZ = IIf(Ckb_BandZ.Checked, 1, 0)
        InfoTemp._Type_For_Form_Hokm = _var_Type_For_Form
        InfoTemp._Update_BandZ = ClsGlobal._Updated._Yes
        InfoTemp._Update_Type_For_Form_Hokm = ClsGlobal._Updated._Yes
        R_NEW("BandZ") = InfoTemp._BandZ
        R_NEW("Type_For_Form_Hokm") = InfoTemp._Type_For_Form_Hokm


        R_NEW("Show") = InfoTemp._Show_None_Calc
        ' `Or` evaluates both sides. `CDbl` on the first four characters of `TxtDtStart` therefore
        ' runs even when the Show test would already pass, and it throws if those characters are
        ' not numeric. For example, start "1396/02/01" with Show 123 fails both tests. In that
        ' case the Max/Last fields and columns keep their defaults, which is DBNull unless ClsHokm
        ' defines defaults.
        If CDbl(TxtDtStart.Text.Substring(0, 4)) > 1397 Or InfoTemp._Show_None_Calc >= 973 Then

            InfoTemp._Max_Score_Tadil_Hokm = _Max_Score_Tadil_Hokm
            InfoTemp._Update_Max_Score_Tadil_Hokm = ClsGlobal._Updated._Yes
            InfoTemp._Max_Score_Tadil = _Max_Score_Tadil
            InfoTemp._Update_Max_Score_Tadil = ClsGlobal._Updated._Yes
            ' `Math.Round` uses banker's rounding by default. A `_Last_Tadil_Hokm` of 2.5 becomes
            ' 2, and 3.5 becomes 4.
            InfoTemp._Last_Tadil_Hokm = Round(_Last_Tadil_Hokm)
            InfoTemp._Update_Last_Tadil_Hokm = ClsGlobal._Updated._Yes
            InfoTemp._Max_Score_TafavotBandYe98_Hokm = _Max_Score_TafavotBandYe98_Hokm
            InfoTemp._Update_Max_Score_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes
            InfoTemp._Max_Score_TafavotBandYe98 = _Max_Score_TafavotBandYe98
            InfoTemp._Update_Max_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes
            InfoTemp._Last_TafavotBandYe98_Hokm = Round(_Last_TafavotBandYe98_Hokm)
            InfoTemp._Update_Last_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes

            ' The Max/Last values copied to the row are read back from `InfoTemp`, so the row
            ' holds the rounded Last values and not the raw form fields.
            R_NEW("Max_Score_Tadil_Hokm") = InfoTemp._Max_Score_Tadil_Hokm
            R_NEW("Max_Score_TafavotBandYe98_Hokm") = InfoTemp._Max_Score_TafavotBandYe98_Hokm
            R_NEW("Max_Score_Tadil") = InfoTemp._Max_Score_Tadil
            R_NEW("Max_Score_TafavotBandYe98") = InfoTemp._Max_Score_TafavotBandYe98
            R_NEW("Last_Tadil_Hokm") = InfoTemp._Last_Tadil_Hokm
            R_NEW("Last_TafavotBandYe98_Hokm") = InfoTemp._Last_TafavotBandYe98_Hokm
            R_NEW("Last_Tadil_Hokm") = InfoTemp._Last_Tadil_Hokm
            R_NEW("Last_TafavotBandYe98_Hokm") = InfoTemp._Last_TafavotBandYe98_Hokm
            R_NEW("Max_Score_Tadil_Hokm") = InfoTemp._Max_Score_Tadil_Hokm
            R_NEW("Max_Score_TafavotBandYe98_Hokm") = InfoTemp._Max_Score_TafavotBandYe98_Hokm
            ' Inside this branch, `Score_Tadil` and `Score_TafavotBandYe98` are replaced by the
            ' Double copies held in `InfoTemp`. Both were taken from the same controls used
            ' earlier.
            R_NEW("Score_Tadil") = InfoTemp._Score_Tadil
            R_NEW("Score_TafavotBandYe98") = InfoTemp._Score_TafavotBandYe98
        End If

        ' Amount columns for the `_Hokm` side. None of them enters `MSum`. Only `Shoghl_Hokm` is
        ' used further on, as the numerator of `Score`.
        R_NEW("Shoghl_Hokm") = NumShoghl_Hokm.Value
        R_NEW("FogholadeModiriat_Hokm") = NumFogholadeModiriat_Hokm.Value
        R_NEW("Shaghel_Hokm") = NumShaghel_Hokm.Value
        R_NEW("FogholadeIsarGari_Hokm") = NumFogholadeIsargari_Hokm.Value
        R_NEW("FogholadeShoghl_Hokm") = NumFogholAdeShoghl_Hokm.Value
        R_NEW("KhGang_Hokm") = NumKhGang_Hokm.Value
        R_NEW("FogholadeSakhtiKar_Hokm") = NumFogholadeSakhtiKar_Hokm.Value
        R_NEW("FogholAdeNeshanhaiDolai_Hokm") = NumFogholAdeNeshanhaiDolai_Hokm.Value
        R_NEW("Score_Tadil_Hokm") = NumEmtiazTadil_Hokm.Value
        R_NEW("Score_TafavotBandYe98_Hokm") = NumEmtiazTafavotBandYe98_Hokm.Value
        R_NEW("FogholadeIsarGari51_Hokm") = NumIsargari51_Hokm.Value
        R_NEW("Vige_Hokm") = NumFogholadeVige_Hokm.Value
        R_NEW("TafavotTatbigh_Hokm") = NumTafavotTatbigh_Hokm.Value
        R_NEW("TafavotTatbigh_Maghamat_Hokm") = NumTafavotTatbigh_Maghamat_Hokm.Value
        R_NEW("MabeoTefavoteT2BandZM87Isaragran_Hokm") = NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value

        R_NEW("HadeaghlDaryafti_Hokm") = NumHadeaghalDaryafti_Hokm.Value
        R_NEW("FogholadeIsarGari51_Hokm") = NumIsargari51_Hokm.Value
        R_NEW("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm") = NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value
        R_NEW("Aelemandi_Hokm") = NumAeleMandi_Hokm.Value
        R_NEW("Olad_Hokm") = NumOlad_Hokm.Value
        R_NEW("BadiAbohava_Hokm") = NumBadiAboHava_Hokm.Value
        R_NEW("FogholadeRotbeBandi_Hokm") = NumFogholadeRotbeBandi_Hokm.Value
        R_NEW("TafavotTatbighSal90_Hokm") = NumTafavotTatbighSal90_Hokm.Value
        ' Same year routing as the plain side, but using `NumTafavotTatbigh_Yearly_Hokm`. Exactly
        ' one of these five columns is non-zero when the start year is 1399 or above.
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm") = IIf(TxtDtStart.Text.Substring(0, 4) > 1402, NumTafavotTatbigh_Yearly_Hokm.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm") = IIf(TxtDtStart.Text.Substring(0, 4) = 1402, NumTafavotTatbigh_Yearly_Hokm.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm") = IIf(TxtDtStart.Text.Substring(0, 4) = 1401, NumTafavotTatbigh_Yearly_Hokm.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm") = IIf(TxtDtStart.Text.Substring(0, 4) = 1400, NumTafavotTatbigh_Yearly_Hokm.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm") = IIf(TxtDtStart.Text.Substring(0, 4) = 1399, NumTafavotTatbigh_Yearly_Hokm.Value, 0)
        R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = NumTafavotTatbigh_Yearly_Hokm.Value
        R_NEW("TafavotTatbighKalanshahr_Hokm") = NumTafavotTatbighKalanshahr_Hokm.Value
        R_NEW("FogholadeHemayatGhazai_Hokm") = NumFogholadeHemayatGhazai_Hokm.Value
        R_NEW("Tarmim_Hokm") = NumTarmim_Hokm.Value
        R_NEW("FogholadeTakhassosi_Hokm") = NumFogholadeTakhassosi_Hokm.Value
        R_NEW("FogholadeKhas_Hokm") = NumFogholadeKhas_Hokm.Value
        R_NEW("FogholadeMashaghelKhadamati_Hokm") = NumFogholadeMashaghelKhadamati_Hokm.Value
        R_NEW("Tadil_Hokm") = NumTadil_Hokm.Value
        R_NEW("TafavotBandYe98_Hokm") = NumTafavotBandYe98_Hokm.Value
        R_NEW("Score_Tadil_Hokm") = NumEmtiazTadil_Hokm.Value
        R_NEW("Score_TafavotBandYe98_Hokm") = NumEmtiazTafavotBandYe98_Hokm.Value
        R_NEW("ToseaYafteh_Hokm") = NumTosea_Hokm.Value
        ' This hands the caller the `_Hokm` Vige score through the ByRef parameter. The row's
        ' `Vige_Hokm` column above holds the amount control instead.
        _Darsad_Hokm = Convert.ToDouble(NumEmtiazFogholadeVige_Hokm.Value)
        ' `_Hokm` selection columns follow the same rule as the plain side: `SelectedIndex` -1
        ' stores 0.
        R_NEW("Course_Hokm") = IIf(CmbCourse_Hokm.SelectedIndex = -1, 0, CmbCourse_Hokm.SelectedValue)
        R_NEW("Rotbe_Hokm") = IIf(CmbRotbe_Hokm.SelectedIndex = -1, 0, CmbRotbe_Hokm.SelectedValue)
        R_NEW("PerfectTalent_Hokm") = IIf(CmbPerfectTalent_Hokm.SelectedIndex = -1, 0, CmbPerfectTalent_Hokm.SelectedValue)
        R_NEW("Rank_Hokm") = IIf(CmbRank_Hokm.SelectedIndex = -1, 0, CmbRank_Hokm.SelectedValue)
        R_NEW("RotbeHerfei_Hokm") = IIf(CmbRotbeHerfei_Hokm.SelectedIndex = -1, 0, CmbRotbeHerfei_Hokm.SelectedValue)
        R_NEW("GradeRotbe_Hokm") = NumGeradeRotbe_Hokm.Value
        R_NEW("Tabaghe_Hokm") = NumTabaghe_Hokm.Value
        R_NEW("Raste_Hokm") = IIf(CmbRaste_Hokm.SelectedIndex = -1, 0, CmbRaste_Hokm.SelectedValue)
        R_NEW("Post_Maghamat_Hokm") = IIf(CmbPost_Maghamat_Hokm.SelectedIndex = -1, 0, CmbPost_Maghamat_Hokm.SelectedValue)


        R_NEW("FogholadeModiriat_BandZ_Hokm") = NumFogholadeModiriat_BandZ_Hokm.Value
        R_NEW("FogholadeShoghl_BandZ_Hokm") = NumFogholAdeShoghl_BandZ_Hokm.Value

        ' `Post` stores the combo's displayed text, while `ID_TbPost` stores its selected value,
        ' or 0 when nothing is selected.
        R_NEW("Post") = CmbNamePost.Text
        R_NEW("ID_TbPost") = IIf(CmbCodePost.SelectedIndex = -1, 0, CmbCodePost.SelectedValue)
        R_NEW("CodePost_Calrorio") = IIf(cmbCodePostCalrorio.SelectedIndex = -1, 0, cmbCodePostCalrorio.SelectedValue)
        ' `Score` is the `Shoghl_Hokm` amount divided by its score control, and a zero score is
        ' replaced by 1 to avoid dividing by zero. For example, 1,200,000 with score 400 gives
        ' 3000. With score 0 the result is 1,200,000 unchanged. A DBNull amount counts as 0.
        R_NEW("Score") = IIf(IsDBNull(R_NEW("Shoghl_Hokm")), 0, R_NEW("Shoghl_Hokm")) / IIf(NumEmtiazShoghl_Hokm.Value = 0, 1, NumEmtiazShoghl_Hokm.Value)

        ' Both IDs come from form-level serial fields set outside this method. The row carries
        ' them as they are at the time of the call.
        R_NEW("ID_TbH580") = _Serial_TbH580
        R_NEW("Id_TbHokm") = _Serial_TbHokm
        R_NEW("Sal") = NumSal.Value
        R_NEW("Dtstart") = TxtDtStart.Text
        ' A Show value above 1000 keeps the entered end date. Otherwise `DtEnd` equals `Dtstart`.
        ' For example, Show 123 gives a row whose start and end date are the same.
        R_NEW("DtEnd") = IIf(R_NEW("Show") > 1000, TxtDtEnd.Text, TxtDtStart.Text)
        R_NEW("Type") = IIf(cmbTypeHokm.SelectedIndex = -1, 0, cmbTypeHokm.SelectedValue)
        R_NEW("DarsadZarib") = NumDarsadZarib.Value
        ' `Per` must be computed after `Dtstart` and `DtEnd` are set, since it reads both from the
        ' row. Its result is also copied back to `InfoTemp._Per`.
        R_NEW("Per") = ClsGlobal.Calc_Per_Bazneshastegi(R_NEW("Dtstart"), R_NEW("DtEnd"), 0, 0, 0, False)
        InfoTemp._Per = R_NEW("Per")
        ' `MSum` is built by adding amount columns one at a time, with DBNull treated as 0.
        ' `Barjestegi` is never set in this method, so it contributes the table default, or 0 when
        ' that default is DBNull. Every column read here must already be filled above, so these
        ' lines must stay after the assignments.
        R_NEW("MSum") = IIf(IsDBNull(R_NEW("Shoghl")), 0, R_NEW("Shoghl"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("Shaghel")), 0, R_NEW("Shaghel"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeModiriat")), 0, R_NEW("FogholadeModiriat"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("TafavotTatbigh")), 0, R_NEW("TafavotTatbigh"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeSakhtiKar")), 0, R_NEW("FogholadeSakhtiKar"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeShoghl")), 0, R_NEW("FogholadeShoghl"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeIsarGari")), 0, R_NEW("FogholadeIsarGari"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("KhGang")), 0, R_NEW("KhGang"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholAdeNeshanhaiDolai")), 0, R_NEW("FogholAdeNeshanhaiDolai"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("HadeaghlDaryafti")), 0, R_NEW("HadeaghlDaryafti"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("Barjestegi")), 0, R_NEW("Barjestegi"))
        ' `FogholadeIsarGari51` is added only while the form flag
        ' `_Form580_FogholadeIsargari51_Delete` is False.
        If Not _Form580_FogholadeIsargari51_Delete Then R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeIsarGari51")), 0, R_NEW("FogholadeIsarGari51"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("MabeoTefavoteT2BandZM87Isaragran")), 0, R_NEW("MabeoTefavoteT2BandZM87Isaragran"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("Tadil")), 0, R_NEW("Tadil"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("Vige")), 0, R_NEW("Vige"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("TafavotBandYe98")), 0, R_NEW("TafavotBandYe98"))
        ' Only the 1401, 1402 and 1403 yearly columns enter the sum. A start year of 1399 or 1400
        ' therefore puts its yearly amount in the row, but it adds nothing to `MSum`. The undated
        ' `_T_12` column is not added either.
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1403")), 0, R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1403"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1402")), 0, R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1402"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1401")), 0, R_NEW("TafavotTatbigh_J_1_B_Alef_T_12_1401"))
        R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeRotbeBandi")), 0, R_NEW("FogholadeRotbeBandi"))
        ' This is the one term subtracted from `MSum`. A larger
        ' `KaheshNashiazAjraie_J_1_B_Alef_T_12_1400` amount lowers the total.
        R_NEW("MSum") -= IIf(IsDBNull(R_NEW("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")), 0, R_NEW("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"))
        '-------------------------------------------------------Tarmim--------------------------------
        If _Form580_Tarmim AndAlso (IIf(IsDBNull(R_NEW("Dtstart")), "1388/01/01", R_NEW("Dtstart")).ToString.Substring(0, 4) * 10000) + (IIf(IsDBNull(R_NEW("Dtstart")), "1388/01/01", R_NEW("Dtstart")).ToString.Substring(5, 2) * 100) + IIf(IsDBNull(R_NEW("Dtstart")), "1388/01/01", R_NEW("Dtstart")).ToString.Substring(8, 2) >= _Form580_Tarmim_From_Date Then
            ' Added only when `_Form580_Tarmim` is True. `AndAlso` skips the date parsing
            ' otherwise. The check also requires `Dtstart`, read as yyyy/mm/dd at fixed positions,
            ' to be on or after `_Form580_Tarmim_From_Date` when turned into a yyyymmdd number.
            ' For example, "1402/07/15" becomes 14020715. A DBNull start falls back to
            ' "1388/01/01", which becomes 13880101.
            R_NEW("MSum") += IIf(IsDBNull(R_NEW("Tarmim")), 0, R_NEW("Tarmim"))
        End If
        '-----------------------------------------------------FogholadeTakhassosi-------------------------------
        If _Form580_FogholadeTakhassosi_Show Then
            ' A DBNull start falls back to "0000/00/00", which becomes 0 and is below any positive
            ' from-date, so the amount is not added. A start string not in yyyy/mm/dd form throws
            ' while the date number is built.
            Dim _Dtstart As String = IIf(IsDBNull(R_NEW("Dtstart")), "0000/00/00", R_NEW("Dtstart"))
            If (_Dtstart.Substring(0, 4) * 10000) + (_Dtstart.Substring(5, 2) * 100) + _Dtstart.Substring(8, 2) >= _Form580_FogholadeTakhassosi_From_Date Then
                R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeTakhassosi")), 0, R_NEW("FogholadeTakhassosi"))
            End If
        End If
        '-----------------------------------------------------FogholadeKhas-------------------------------
        If _Form580_FogholadeKhas_Show Then
            ' Same flag and from-date gate as above, here controlling whether `FogholadeKhas` is
            ' added to `MSum`.
            Dim _Dtstart As String = IIf(IsDBNull(R_NEW("Dtstart")), "0000/00/00", R_NEW("Dtstart"))
            If (_Dtstart.Substring(0, 4) * 10000) + (_Dtstart.Substring(5, 2) * 100) + _Dtstart.Substring(8, 2) >= _Form580_FogholadeKhas_From_Date Then
                R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeKhas")), 0, R_NEW("FogholadeKhas"))
            End If
        End If
        '-------------------------------------------------------FogholadeMashaghelKhadamati--------------------------------
        If _Form580_FogholadeMashaghelKhadamati_Show Then
            ' Same gate, here for `FogholadeMashaghelKhadamati`, using its own flag and from-date
            ' field.
            Dim _Dtstart As String = IIf(IsDBNull(R_NEW("Dtstart")), "0000/00/00", R_NEW("Dtstart"))
            If (_Dtstart.Substring(0, 4) * 10000) + (_Dtstart.Substring(5, 2) * 100) + _Dtstart.Substring(8, 2) >= _Form580_FogholadeMashaghelKhadamati_From_Date Then
                R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeMashaghelKhadamati")), 0, R_NEW("FogholadeMashaghelKhadamati"))
            End If
        End If
        '-----------------------------------------------------FogholadeHemayatGhazaei-------------------------------
        If _Form580_FogholadeHemayatGhazaei_Show Then
            ' Same gate for the food-support amount. The flag and date fields are spelled
            ' `HemayatGhazaei`, while the column is spelled `HemayatGhazai`.
            Dim _Dtstart As String = IIf(IsDBNull(R_NEW("Dtstart")), "0000/00/00", R_NEW("Dtstart"))
            If (_Dtstart.Substring(0, 4) * 10000) + (_Dtstart.Substring(5, 2) * 100) + _Dtstart.Substring(8, 2) >= _Form580_FogholadeHemayatGhazaei_From_Date Then
                R_NEW("MSum") += IIf(IsDBNull(R_NEW("FogholadeHemayatGhazai")), 0, R_NEW("FogholadeHemayatGhazai"))
            End If
        End If
        ' The returned row is detached from any table. The caller must add it to a DataTable with
        ' the ClsHokm schema before it can be saved.
        Return R_NEW

    End Function
End Class
