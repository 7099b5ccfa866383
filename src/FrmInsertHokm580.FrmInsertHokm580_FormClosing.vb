' When the form closes, this handler copies the entries on the form into info, so whatever reads
' info afterwards gets the last values left on screen. Most inputs come in pairs: a plain control
' and a matching _Hokm control fill a plain field and a _Hokm field on info. Controls whose names
' contain Emtiaz fill the _Score_ fields. Most assignments are followed by setting the matching
' _Update_ field to _Updated._Yes. A few groups depend on the year taken from the first four
' characters of TxtDtStart, and the handler ends by setting _Form_Closed.
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab

Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close, whatever the close reason, and never sets e.Cancel, so it does not stop
    ''' the close itself. An exception part way, for example from Substring on a date text shorter
    ''' than four characters, leaves info partly filled and _Form_Closed unset.
    ''' </summary>
    Private Sub FrmInsertHokm580_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' When _Show_None_Calc is zero, the stored value becomes the text "1" followed by
        ' _CurrentMantaghe; for example, a _CurrentMantaghe of 7 gives "17". Any nonzero value is
        ' kept. IIf evaluates both branches and returns Object, so the concatenation always runs,
        ' and the result is converted on assignment.
        info._Show_None_Calc = IIf(_Show_None_Calc = 0, "1" & _CurrentMantaghe, _Show_None_Calc)
        info._Type_For_Form_Hokm = _var_Type_For_Form
        ' The year is the first four characters of _DtEjra_Global; for example, a text starting
        ' with 1402 gives 1402. Text shorter than four characters makes Substring throw, and
        ' non-digits in those four make CLng throw.
        info._Sal = CLng(_DtEjra_Global.Substring(0, 4))
        ' _Type, the two date texts and _Score get no _Update_ flags in this handler, unlike most
        ' later fields.
        info._Type = cmbTypeHokm.SelectedValue
        ' Start and end are copied as raw text without parsing here; the start text is parsed
        ' again further down for its year.
        info._DtStart = TxtDtStart.Text
        info._DtEnd = TxtDtEnd.Text
        ' CDbl converts the control value to Double before storing, while most later numeric
        ' values are assigned without an explicit conversion.
        info._Score = CDbl(NumDefaultZarib.Value)
        ' A zero percentage is stored as 100, so zero never reaches _DarsadZarib; for example, 0
        ' becomes 100 while 85 stays 85.
        If NumDarsadZarib.Value = 0 Then
            info._DarsadZarib = 100
        Else
            info._DarsadZarib = CDbl(NumDarsadZarib.Value)
        End If

        ' Combo values are taken from SelectedValue as they are; each plain combo feeds the plain
        ' field, and its _Hokm twin feeds the _Hokm field.
        info._Post_Maghamat = CmbPost_Maghamat.SelectedValue
        info._Post_Maghamat_Hokm = CmbPost_Maghamat_Hokm.SelectedValue

        info._Raste = CmbRaste.SelectedValue
        info._Raste_Hokm = CmbRaste_Hokm.SelectedValue

        info._Rotbe = CmbRotbe.SelectedValue
        info._Rotbe_Hokm = CmbRotbe_Hokm.SelectedValue

        ' From here on, the _Update_ flags for both the plain and the _Hokm field are set
        ' unconditionally, whether or not the control's value differs from what info held before.
        info._PerfectTalent = CmbPerfectTalent.SelectedValue
        info._PerfectTalent_Hokm = CmbPerfectTalent_Hokm.SelectedValue
        info._Update_PerfectTalent = _Updated._Yes
        info._Update_PerfectTalent_Hokm = _Updated._Yes

        ' _Rank and _Rank_Hokm read the same two combos as _PerfectTalent and _PerfectTalent_Hokm
        ' above, so after this handler each rank field equals the matching _PerfectTalent field.
        info._Rank = CmbPerfectTalent.SelectedValue
        info._Rank_Hokm = CmbPerfectTalent_Hokm.SelectedValue
        info._Update_Rank = _Updated._Yes
        info._Update_Rank_Hokm = _Updated._Yes

        info._RotbeHerfei = CmbRotbeHerfei.SelectedValue
        info._RotbeHerfei_Hokm = CmbRotbeHerfei_Hokm.SelectedValue
        info._Update_RotbeHerfei = _Updated._Yes
        info._Update_RotbeHerfei_Hokm = _Updated._Yes

        ' Tabaghe and GradeRotbe come from numeric controls rather than combos, one control per
        ' field.
        info._Tabaghe = NumTabaghe.Value
        info._Tabaghe_Hokm = NumTabaghe_Hokm.Value
        info._Update_Tabaghe = _Updated._Yes
        info._Update_Tabaghe_Hokm = _Updated._Yes

        info._GradeRotbe = NumGeradeRotbe.Value
        info._GradeRotbe_Hokm = NumGeradeRotbe_Hokm.Value
        info._Update_GradeRotbe = _Updated._Yes
        info._Update_GradeRotbe_Hokm = _Updated._Yes

        info._Course = Me.CmbCourse.SelectedValue
        info._Course_Hokm = Me.CmbCourse_Hokm.SelectedValue
        info._Update_Course = _Updated._Yes
        info._Update_Course_Hokm = _Updated._Yes

        ' _ID_TbPost gets no _Update_ flag here, unlike _CodePost_Calrorio beside it.
        info._ID_TbPost = Me.CmbCodePost.SelectedValue
        info._CodePost_Calrorio = Me.cmbCodePostCalrorio.SelectedValue
        info._Update_CodePost_Calrorio = _Updated._Yes

        info._TafavotTatbigh = NumTafavotTatbigh.Value
        info._TafavotTatbigh_Hokm = NumTafavotTatbigh_Hokm.Value
        info._Update_TafavotTatbigh = _Updated._Yes
        info._Update_TafavotTatbigh_Hokm = _Updated._Yes

        ' The _Maghamat pair is filled from the same NumTafavotTatbigh controls as the pair above,
        ' so both pairs carry identical numbers.
        info._TafavotTatbigh_Maghamat = NumTafavotTatbigh.Value
        info._TafavotTatbigh_Maghamat_Hokm = NumTafavotTatbigh_Hokm.Value
        info._Update_TafavotTatbigh_Maghamat = _Updated._Yes
        info._Update_TafavotTatbigh_Maghamat_Hokm = _Updated._Yes

        ' From this group on, most items take four controls: the plain and _Hokm amounts, plus the
        ' two Emtiaz controls that feed the _Score_ fields. Each of the four fields has its own
        ' flag, giving eight assignments per item.
        info._Tarmim = NumTarmim.Value
        info._Tarmim_Hokm = NumTarmim_Hokm.Value
        info._Score_Tarmim = NumEmtiazTarmim.Value
        info._Score_Tarmim_Hokm = NumEmtiazTarmim_Hokm.Value
        info._Update_Tarmim = _Updated._Yes
        info._Update_Tarmim_Hokm = _Updated._Yes
        info._Update_Score_Tarmim = _Updated._Yes
        info._Update_Score_Tarmim_Hokm = _Updated._Yes

        info._FogholadeTakhassosi = NumFogholadeTakhassosi.Value
        info._FogholadeTakhassosi_Hokm = NumFogholadeTakhassosi_Hokm.Value
        info._Score_FogholadeTakhassosi = NumEmtiazFogholadeTakhassosi.Value
        info._Score_FogholadeTakhassosi_Hokm = NumEmtiazFogholadeTakhassosi_Hokm.Value
        info._Update_FogholadeTakhassosi = _Updated._Yes
        info._Update_FogholadeTakhassosi_Hokm = _Updated._Yes
        info._Update_Score_FogholadeTakhassosi = _Updated._Yes
        info._Update_Score_FogholadeTakhassosi_Hokm = _Updated._Yes

        info._FogholadeKhas = NumFogholadeKhas.Value
        info._FogholadeKhas_Hokm = NumFogholadeKhas_Hokm.Value
        info._Score_FogholadeKhas = NumEmtiazFogholadeKhas.Value
        info._Score_FogholadeKhas_Hokm = NumEmtiazFogholadeKhas_Hokm.Value
        info._Update_FogholadeKhas = _Updated._Yes
        info._Update_FogholadeKhas_Hokm = _Updated._Yes
        info._Update_Score_FogholadeKhas = _Updated._Yes
        info._Update_Score_FogholadeKhas_Hokm = _Updated._Yes

        info._FogholadeMashaghelKhadamati = NumFogholadeMashaghelKhadamati.Value
        info._FogholadeMashaghelKhadamati_Hokm = NumFogholadeMashaghelKhadamati_Hokm.Value
        info._Score_FogholadeMashaghelKhadamati = NumEmtiazFogholadeMashaghelKhadamati.Value
        info._Score_FogholadeMashaghelKhadamati_Hokm = NumEmtiazFogholadeMashaghelKhadamati_Hokm.Value
        info._Update_FogholadeMashaghelKhadamati = _Updated._Yes
        info._Update_FogholadeMashaghelKhadamati_Hokm = _Updated._Yes
        info._Update_Score_FogholadeMashaghelKhadamati = _Updated._Yes
        info._Update_Score_FogholadeMashaghelKhadamati_Hokm = _Updated._Yes

        ' These values come from form fields, not controls. IIf replaces anything at or below zero
        ' with 0; for example, -2 becomes 0 and 5 stays 5. The comparison needs numeric fields,
        ' and the Object result of IIf is converted back on assignment.
        info._Max_Score_Tadil_Hokm = IIf(_Max_Score_Tadil_Hokm > 0, _Max_Score_Tadil_Hokm, 0)
        info._Update_Max_Score_Tadil_Hokm = _Updated._Yes
        info._Last_Tadil_Hokm = IIf(_Last_Tadil_Hokm > 0, _Last_Tadil_Hokm, 0)
        info._Update_Last_Tadil_Hokm = _Updated._Yes
        info._Year_Last_Fi_Tadil = IIf(_Year_Last_Fi_Tadil > 0, _Year_Last_Fi_Tadil, 0)
        info._Update_Year_Last_Fi_Tadil = _Updated._Yes
        info._Max_Score_Tadil = IIf(_Max_Score_Tadil > 0, _Max_Score_Tadil, 0)
        info._Update_Max_Score_Tadil = _Updated._Yes
        info._Last_TafavotBandYe98_Hokm = IIf(_Last_TafavotBandYe98_Hokm > 0, _Last_TafavotBandYe98_Hokm, 0)
        info._Update_Last_TafavotBandYe98_Hokm = _Updated._Yes
        info._Year_Last_Fi_TafavotBandYe98 = IIf(_Year_Last_Fi_TafavotBandYe98 > 0, _Year_Last_Fi_TafavotBandYe98, 0)
        info._Update_Year_Last_Fi_TafavotBandYe98 = _Updated._Yes
        info._Max_Score_TafavotBandYe98_Hokm = IIf(_Max_Score_TafavotBandYe98_Hokm > 0, _Max_Score_TafavotBandYe98_Hokm, 0)
        info._Update_Max_Score_TafavotBandYe98_Hokm = _Updated._Yes
        info._Max_Score_TafavotBandYe98 = IIf(_Max_Score_TafavotBandYe98 > 0, _Max_Score_TafavotBandYe98, 0)
        info._Update_Max_Score_TafavotBandYe98 = _Updated._Yes


        ' The start year decides whether the Tadil group is read from the controls. A start text
        ' beginning with 1397 gives 1397, which is above 1396, so all four controls are copied;
        ' one beginning with 1396 stores zeros. The text must start with four digits or CInt
        ' throws.
        If CInt(TxtDtStart.Text.Substring(0, 4)) > 1396 Then

            info._Tadil = NumTadil.Value
            info._Tadil_Hokm = NumTadil_Hokm.Value
            info._Score_Tadil = NumEmtiazTadil.Value
            info._Score_Tadil_Hokm = NumEmtiazTadil_Hokm.Value

        Else
            info._Tadil = 0
            info._Tadil_Hokm = 0
            info._Score_Tadil = 0
            info._Score_Tadil_Hokm = 0

        End If


        ' These flags sit outside the If, so they are set on both branches, and the zeros written
        ' for early start years are flagged just like copied values.
        info._Update_Tadil = _Updated._Yes
        info._Update_Tadil_Hokm = _Updated._Yes
        info._Update_Score_Tadil = _Updated._Yes
        info._Update_Score_Tadil_Hokm = _Updated._Yes

        ' The same test one year later: TafavotBandYe98 values are copied only when the start year
        ' is 1398 or later. For example, 1397 stores zero in all four fields; the flags below are
        ' again set on both branches.
        If CInt(TxtDtStart.Text.Substring(0, 4)) > 1397 Then

            info._TafavotBandYe98 = NumTafavotBandYe98.Value
            info._TafavotBandYe98_Hokm = NumTafavotBandYe98_Hokm.Value
            info._Score_TafavotBandYe98 = NumEmtiazTafavotBandYe98.Value
            info._Score_TafavotBandYe98_Hokm = NumEmtiazTafavotBandYe98_Hokm.Value

        Else
            info._TafavotBandYe98 = 0
            info._TafavotBandYe98_Hokm = 0
            info._Score_TafavotBandYe98 = 0
            info._Score_TafavotBandYe98_Hokm = 0

        End If


        info._Update_TafavotBandYe98 = _Updated._Yes
        info._Update_TafavotBandYe98_Hokm = _Updated._Yes
        info._Update_Score_TafavotBandYe98 = _Updated._Yes
        info._Update_Score_TafavotBandYe98_Hokm = _Updated._Yes

        ' _Fi_Tadil_Calc comes from the form field _Tadil_Hokm_Calc rather than from a control.
        info._Fi_Tadil_Calc = _Tadil_Hokm_Calc
        info._Update_Fi_Tadil_Calc = _Updated._Yes

        ' Check boxes are stored as their Checked boolean, each with its own flag.
        info._Load_From_Personli = CkbLoad_From_Personli.Checked
        info._Update_Load_From_Personli = _Updated._Yes

        info._BandZ = Ckb_BandZ.Checked
        info._Update_BandZ = _Updated._Yes

        ' Shoghl through Vige all follow the four-control pattern, each item writing two amounts,
        ' two scores and four flags.
        info._Shoghl = NumShoghl.Value
        info._Shoghl_Hokm = NumShoghl_Hokm.Value
        info._Score_Shoghl = NumEmtiazShoghl.Value
        info._Score_Shoghl_Hokm = NumEmtiazShoghl_Hokm.Value
        info._Update_Shoghl = _Updated._Yes
        info._Update_Shoghl_Hokm = _Updated._Yes
        info._Update_Score_Shoghl = _Updated._Yes
        info._Update_Score_Shoghl_Hokm = _Updated._Yes

        info._Aelemandi = NumAeleMandi.Value
        info._Aelemandi_Hokm = NumAeleMandi_Hokm.Value
        info._Score_Aelemandi = NumEmtiazAeleMandi.Value
        info._Score_Aelemandi_Hokm = NumEmtiazAeleMandi_Hokm.Value
        info._Update_Aelemandi = _Updated._Yes
        info._Update_Aelemandi_Hokm = _Updated._Yes
        info._Update_Score_Aelemandi = _Updated._Yes
        info._Update_Score_Aelemandi_Hokm = _Updated._Yes

        info._FogholadeHemayatGhazai = NumFogholadeHemayatGhazai.Value
        info._FogholadeHemayatGhazai_Hokm = NumFogholadeHemayatGhazai_Hokm.Value
        info._Score_FogholadeHemayatGhazai = NumEmtiazFogholadeHemayatGhazai.Value
        info._Score_FogholadeHemayatGhazai_Hokm = NumEmtiazFogholadeHemayatGhazai_Hokm.Value
        info._Update_FogholadeHemayatGhazai = _Updated._Yes
        info._Update_FogholadeHemayatGhazai_Hokm = _Updated._Yes
        info._Update_Score_FogholadeHemayatGhazai = _Updated._Yes
        info._Update_Score_FogholadeHemayatGhazai_Hokm = _Updated._Yes

        info._FogholadeIsargari = NumFogholadeIsargari.Value
        info._FogholadeIsargari_Hokm = NumFogholadeIsargari_Hokm.Value
        info._Score_FogholadeIsargari = NumEmtiazFogholadeIsargari.Value
        info._Score_FogholadeIsargari_Hokm = NumEmtiazFogholadeIsargari_Hokm.Value
        info._Update_FogholadeIsargari = _Updated._Yes
        info._Update_FogholadeIsargari_Hokm = _Updated._Yes
        info._Update_Score_FogholadeIsargari = _Updated._Yes
        info._Update_Score_FogholadeIsargari_Hokm = _Updated._Yes

        info._FogholadeModiriat = NumFogholadeModiriat.Value
        info._FogholadeModiriat_Hokm = NumFogholadeModiriat_Hokm.Value
        info._Score_FogholadeModiriat = NumEmtiazFogholadeModiriat.Value
        info._Score_FogholadeModiriat_Hokm = NumEmtiazFogholadeModiriat_Hokm.Value
        info._Update_FogholadeModiriat = _Updated._Yes
        info._Update_FogholadeModiriat_Hokm = _Updated._Yes
        info._Update_Score_FogholadeModiriat = _Updated._Yes
        info._Update_Score_FogholadeModiriat_Hokm = _Updated._Yes

        info._FogholadeModiriat_BandZ = NumFogholadeModiriat_BandZ.Value
        info._FogholadeModiriat_BandZ_Hokm = NumFogholadeModiriat_BandZ_Hokm.Value
        info._Score_FogholadeModiriat_BandZ = NumEmtiazFogholadeModiriat_BandZ.Value
        info._Score_FogholadeModiriat_BandZ_Hokm = NumEmtiazFogholadeModiriat_BandZ_Hokm.Value
        info._Update_FogholadeModiriat_BandZ = _Updated._Yes
        info._Update_FogholadeModiriat_BandZ_Hokm = _Updated._Yes
        info._Update_Score_FogholadeModiriat_BandZ = _Updated._Yes
        info._Update_Score_FogholadeModiriat_BandZ_Hokm = _Updated._Yes

        info._FogholadeShoghl_BandZ = NumFogholAdeShoghl_BandZ.Value
        info._FogholadeShoghl_BandZ_Hokm = NumFogholAdeShoghl_BandZ_Hokm.Value
        info._Score_FogholadeShoghl_BandZ = NumEmtiazFogholAdeShoghl_BandZ.Value
        info._Score_FogholadeShoghl_BandZ_Hokm = NumEmtiazFogholAdeShoghl_BandZ_Hokm.Value
        info._Update_FogholadeShoghl_BandZ = _Updated._Yes
        info._Update_FogholadeShoghl_BandZ_Hokm = _Updated._Yes
        info._Update_Score_FogholadeShoghl_BandZ = _Updated._Yes
        info._Update_Score_FogholadeShoghl_BandZ_Hokm = _Updated._Yes

        info._FogholAdeNeshanhaiDolai = NumFogholAdeNeshanhaiDolai.Value
        info._FogholAdeNeshanhaiDolai_Hokm = NumFogholAdeNeshanhaiDolai_Hokm.Value
        info._Score_FogholAdeNeshanhaiDolai = NumEmtiazFogholAdeNeshanhaiDolai.Value
        info._Score_FogholAdeNeshanhaiDolai_Hokm = NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value
        info._Update_FogholAdeNeshanhaiDolai = _Updated._Yes
        info._Update_FogholAdeNeshanhaiDolai_Hokm = _Updated._Yes
        info._Update_Score_FogholAdeNeshanhaiDolai = _Updated._Yes
        info._Update_Score_FogholAdeNeshanhaiDolai_Hokm = _Updated._Yes

        info._FogholadeSakhtiKar = NumFogholadeSakhtiKar.Value
        info._FogholadeSakhtiKar_Hokm = NumFogholadeSakhtiKar_Hokm.Value
        info._Score_FogholadeSakhtiKar = NumEmtiazFogholadeSakhtiKar.Value
        info._Score_FogholadeSakhtiKar_Hokm = NumEmtiazFogholadeSakhtiKar_Hokm.Value
        info._Update_FogholadeSakhtiKar = _Updated._Yes
        info._Update_FogholadeSakhtiKar_Hokm = _Updated._Yes
        info._Update_Score_FogholadeSakhtiKar = _Updated._Yes
        info._Update_Score_FogholadeSakhtiKar_Hokm = _Updated._Yes

        info._FogholadeShoghl = NumFogholAdeShoghl.Value
        info._FogholadeShoghl_Hokm = NumFogholAdeShoghl_Hokm.Value
        info._Score_FogholadeShoghl = NumEmtiazFogholAdeShoghl.Value
        info._Score_FogholadeShoghl_Hokm = NumEmtiazFogholAdeShoghl_Hokm.Value
        info._Update_FogholadeShoghl = _Updated._Yes
        info._Update_FogholadeShoghl_Hokm = _Updated._Yes
        info._Update_Score_FogholadeShoghl = _Updated._Yes
        info._Update_Score_FogholadeShoghl_Hokm = _Updated._Yes

        info._KhGang = NumKhGang.Value
        info._KhGang_Hokm = NumKhGang_Hokm.Value
        info._Score_KhGang = NumEmtiazKhGang.Value
        info._Score_KhGang_Hokm = NumEmtiazKhGang_Hokm.Value
        info._Update_KhGang = _Updated._Yes
        info._Update_KhGang_Hokm = _Updated._Yes
        info._Update_Score_KhGang = _Updated._Yes
        info._Update_Score_KhGang_Hokm = _Updated._Yes

        info._Olad = NumOlad.Value
        info._Olad_Hokm = NumOlad_Hokm.Value
        info._Score_Olad = NumEmtiazOlad.Value
        info._Score_Olad_Hokm = NumEmtiazOlad_Hokm.Value
        info._Update_Olad = _Updated._Yes
        info._Update_Olad_Hokm = _Updated._Yes
        info._Update_Score_Olad = _Updated._Yes
        info._Update_Score_Olad_Hokm = _Updated._Yes

        info._RotbeBandi = NumFogholadeRotbeBandi.Value
        info._RotbeBandi_Hokm = NumFogholadeRotbeBandi_Hokm.Value
        info._Score_RotbeBandi = NumEmtiazFogholadeRotbeBandi.Value
        info._Score_RotbeBandi_Hokm = NumEmtiazFogholadeRotbeBandi_Hokm.Value
        info._Update_RotbeBandi = _Updated._Yes
        info._Update_RotbeBandi_Hokm = _Updated._Yes
        info._Update_Score_RotbeBandi = _Updated._Yes
        info._Update_Score_RotbeBandi_Hokm = _Updated._Yes

        info._Shaghel = NumShaghel.Value
        info._Shaghel_Hokm = NumShaghel_Hokm.Value
        info._Score_Shaghel = NumEmtiazShaghel.Value
        info._Score_Shaghel_Hokm = NumEmtiazShaghel_Hokm.Value
        info._Update_Shaghel = _Updated._Yes
        info._Update_Shaghel_Hokm = _Updated._Yes
        info._Update_Score_Shaghel = _Updated._Yes
        info._Update_Score_Shaghel_Hokm = _Updated._Yes

        info._Vige = NumFogholadeVige.Value
        info._Vige_Hokm = NumFogholadeVige_Hokm.Value
        info._Score_Vige = NumEmtiazFogholadeVige.Value
        info._Score_Vige_Hokm = NumEmtiazFogholadeVige_Hokm.Value
        info._Update_Vige = _Updated._Yes
        info._Update_Vige_Hokm = _Updated._Yes
        info._Update_Score_Vige = _Updated._Yes
        info._Update_Score_Vige_Hokm = _Updated._Yes

        ' BadiAbohava and ToseaYafteh have no Emtiaz controls, so only the amount pair and its two
        ' flags are copied.
        info._BadiAbohava = NumBadiAboHava.Value
        info._BadiAbohava_Hokm = NumBadiAboHava_Hokm.Value
        info._Update_BadiAbohava = _Updated._Yes
        info._Update_BadiAbohava_Hokm = _Updated._Yes

        info._ToseaYafteh = NumTosea.Value
        info._ToseaYafteh_Hokm = NumTosea_Hokm.Value
        info._Update_ToseaYafteh = _Updated._Yes
        info._Update_ToseaYafteh_Hokm = _Updated._Yes

        ' One pair of yearly controls, NumTafavotTatbigh_Yearly and its _Hokm twin, goes to
        ' exactly one of five year-named field pairs, chosen by the start year. A year of 1403 or
        ' later goes to the 1403 pair, and each year from 1399 to 1402 goes to the pair with that
        ' year; every other pair gets zero. For example, 1404 fills the 1403 pair and zeroes the
        ' 1399 to 1402 pairs, while a year below 1399 zeroes all five.
        If CDbl(TxtDtStart.Text.Substring(0, 4)) >= 1403 Then

            info._TafavotTatbigh_J_1_B_Alef_T_12_1403 = NumTafavotTatbigh_Yearly.Value
            info._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = NumTafavotTatbigh_Yearly_Hokm.Value

        Else
            info._TafavotTatbigh_J_1_B_Alef_T_12_1403 = 0
            info._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = 0

        End If
        ' The flags for each year pair sit outside its If, so zeroed pairs are flagged as well.
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 = _Updated._Yes
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = _Updated._Yes

        ' This is an exact match, unlike the >= test above, so only a start year of 1402 fills
        ' this pair. CDbl of the four digits gives a whole number, so the equality holds for that
        ' text.
        If CDbl(TxtDtStart.Text.Substring(0, 4)) = 1402 Then

            info._TafavotTatbigh_J_1_B_Alef_T_12_1402 = NumTafavotTatbigh_Yearly.Value
            info._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = NumTafavotTatbigh_Yearly_Hokm.Value

        Else
            info._TafavotTatbigh_J_1_B_Alef_T_12_1402 = 0
            info._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = 0

        End If
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = _Updated._Yes
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = _Updated._Yes

        ' Only a start year of exactly 1401 fills this pair; any other year stores zero here.
        If CDbl(TxtDtStart.Text.Substring(0, 4)) = 1401 Then

            info._TafavotTatbigh_J_1_B_Alef_T_12_1401 = NumTafavotTatbigh_Yearly.Value
            info._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = NumTafavotTatbigh_Yearly_Hokm.Value

        Else
            info._TafavotTatbigh_J_1_B_Alef_T_12_1401 = 0
            info._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = 0

        End If
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = _Updated._Yes
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = _Updated._Yes

        ' Only a start year of exactly 1400 fills this pair.
        If CDbl(TxtDtStart.Text.Substring(0, 4)) = 1400 Then

            info._TafavotTatbigh_J_1_B_Alef_T_12_1400 = NumTafavotTatbigh_Yearly.Value
            info._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = NumTafavotTatbigh_Yearly_Hokm.Value

        Else
            info._TafavotTatbigh_J_1_B_Alef_T_12_1400 = 0
            info._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = 0

        End If
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 = _Updated._Yes
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = _Updated._Yes

        ' Only a start year of exactly 1399 fills this pair; this is the lowest year that receives
        ' the yearly controls.
        If CDbl(TxtDtStart.Text.Substring(0, 4)) = 1399 Then

            info._TafavotTatbigh_J_1_B_Alef_T_12_1399 = NumTafavotTatbigh_Yearly.Value
            info._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = NumTafavotTatbigh_Yearly_Hokm.Value

        Else
            info._TafavotTatbigh_J_1_B_Alef_T_12_1399 = 0
            info._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = 0

        End If
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 = _Updated._Yes
        info._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = _Updated._Yes


        ' This pair and the ones after it have no start-year test and are copied on every close.
        info._TafavotTatbighSal90 = NumTafavotTatbighSal90.Value
        info._TafavotTatbighSal90_Hokm = NumTafavotTatbighSal90_Hokm.Value
        info._Update_TafavotTatbighSal90 = _Updated._Yes
        info._Update_TafavotTatbighSal90_Hokm = _Updated._Yes

        info._TafavotTatbighKalanshahr = NumTafavotTatbighKalanshahr.Value
        info._TafavotTatbighKalanshahr_Hokm = NumTafavotTatbighKalanshahr_Hokm.Value
        info._Update_TafavotTatbighKalanshahr = _Updated._Yes
        info._Update_TafavotTatbighKalanshahr_Hokm = _Updated._Yes


        info._FogholadeIsargari51 = NumIsargari51.Value
        info._FogholadeIsargari51_Hokm = NumIsargari51_Hokm.Value
        info._Update_FogholadeIsargari51 = _Updated._Yes
        info._Update_FogholadeIsargari51_Hokm = _Updated._Yes

        info._MabeoTefavoteT2BandZM87Isaragran = NumMabeoTefavoteT2BandZM87Isaragran.Value
        info._MabeoTefavoteT2BandZM87Isaragran_Hokm = NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value
        info._Update_MabeoTefavoteT2BandZM87Isaragran = _Updated._Yes
        info._Update_MabeoTefavoteT2BandZM87Isaragran_Hokm = _Updated._Yes


        ' This pair is copied for every start year; no start-year test applies, unlike the
        ' TafavotTatbigh year pairs above.
        info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value
        info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value
        info._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = _Updated._Yes
        info._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = _Updated._Yes

        ' This is the last pair copied before the closing flag, using the same plain, _Hokm and
        ' flag pattern.
        info._HadeaghlDaryafti = NumHadeaghalDaryafti.Value
        info._HadeaghlDaryafti_Hokm = NumHadeaghalDaryafti_Hokm.Value
        info._Update_HadeaghlDaryafti = _Updated._Yes
        info._Update_HadeaghlDaryafti_Hokm = _Updated._Yes

        ' Set last, after every field of info is filled, so a true _Form_Closed means the copy
        ' above ran to the end without throwing.
        _Form_Closed = True

    End Sub


End Class
