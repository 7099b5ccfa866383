' Turns one selected row into a ClsHokm.InfoTable and saves it through ClsHokmAccess. The method
' copies each non-null column of the DataRowView into the matching InfoTable property. Along the
' way it rescales most amount columns from the coefficient of the row's own Sal to the form's
' _Default_Zarib and keeps a running signed total in _MSum. The _Update_ flags are raised whether
' or not the column held a value, so the access layer is asked to write those fields every time.
' The method reads the form state _Default_Zarib, _DtEjra_Global and _Var_Type_For_Form, so these
' must be set before it is called.
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' objrow must expose every column named below, because the DataRowView indexer throws on an
    ''' unknown column name, and that happens before Access._Update is reached, so nothing is
    ''' written. The running total in _MSum depends only on which summed columns are non-null, not
    ''' on the order they are read in.
    ''' </summary>
    Public Sub _Update_Selected_Hokm(ByVal objrow As DataRowView)
        ' A fresh InfoTable is built for each call. A field whose column is DBNull keeps the
        ' type's own default, but its update flag is still raised below, so that default is what
        ' the access layer is asked to store.
        Dim Info_Table As New ClsHokm.InfoTable
        ' _Score is not read from the row. It is always the form's current _Default_Zarib, the
        ' same coefficient the rescaled amounts below are scaled up to.
        Info_Table._Score = _Default_Zarib
        Info_Table._Update_Score = ClsGlobal._Updated._Yes
        ' Key columns are copied only when present and, unlike the value fields, get no _Update_
        ' flag.
        If IsDBNull(objrow("ID_TbH580")) = False Then Info_Table._ID_TbH580 = objrow("ID_TbH580")
        If IsDBNull(objrow("Id_TbHokm")) = False Then Info_Table._Id_TbHokm = objrow("Id_TbHokm")
        If IsDBNull(objrow("ID_TbHokm_Transfer")) = False Then Info_Table._ID_TbHokm_Transfer = objrow("ID_TbHokm_Transfer")
        If IsDBNull(objrow("Id_TbPrs")) = False Then Info_Table._Id_TbPrs = objrow("Id_TbPrs")
        ' Unlike its neighbours, ID_TbUser is copied without a DBNull test, so the row has to
        ' carry a value here.
        Info_Table._ID_TbUser = objrow("ID_TbUser")
        ' In a single-line If, the statement after the colon also belongs to the If, so _MSum only
        ' grows when the column is non-null. Barjestegi is added as stored, without the
        ' coefficient rescale used further down.
        If IsDBNull(objrow("Barjestegi")) = False Then Info_Table._Barjestegi = objrow("Barjestegi") : Info_Table._MSum += Info_Table._Barjestegi
        ' The flag is raised even when Barjestegi was DBNull, and this pairing of conditional copy
        ' then unconditional flag repeats for every value field below.
        Info_Table._Update_Barjestegi = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("DtEnd")) = False Then Info_Table._DtEnd = objrow("DtEnd")
        Info_Table._Update_DtEnd = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Dtstart")) = False Then Info_Table._DtStart = objrow("Dtstart")
        Info_Table._Update_DtStart = ClsGlobal._Updated._Yes
        ' The stored amount is divided by the coefficient Calc_Zarib returns for the row's Sal,
        ' then multiplied by _Default_Zarib. The rescaled value, not the stored one, is what goes
        ' into _MSum. For example, if Calc_Zarib gives 2 and _Default_Zarib is 3, a stored 1000
        ' becomes 1000 / 2 * 3 = 1500. The same shape repeats for FogholadeShoghl,
        ' FogholadeIsarGari, KhGang, FogholAdeNeshanhaiDolai, FogholadeModiriat,
        ' MabeoTefavoteT2BandZM87Isaragran, Shaghel and Shoghl.
        If IsDBNull(objrow("FogholadeSakhtiKar")) = False Then Info_Table._FogholadeSakhtiKar = objrow("FogholadeSakhtiKar") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._FogholadeSakhtiKar
        Info_Table._Update_FogholadeSakhtiKar = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeShoghl")) = False Then Info_Table._FogholadeShoghl = objrow("FogholadeShoghl") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._FogholadeShoghl
        Info_Table._Update_FogholadeShoghl = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeIsarGari")) = False Then Info_Table._FogholadeIsargari = objrow("FogholadeIsarGari") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._FogholadeIsargari
        Info_Table._Update_FogholadeIsargari = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("KhGang")) = False Then Info_Table._KhGang = objrow("KhGang") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._KhGang
        Info_Table._Update_KhGang = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholAdeNeshanhaiDolai")) = False Then Info_Table._FogholAdeNeshanhaiDolai = objrow("FogholAdeNeshanhaiDolai") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._FogholAdeNeshanhaiDolai
        Info_Table._Update_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes
        ' This is the only column subtracted from _MSum. After the same rescale it lowers the
        ' total, so a rescaled 200 takes a running 1500 down to 1300.
        If IsDBNull(objrow("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")) = False Then Info_Table._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = objrow("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum -= Info_Table._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
        Info_Table._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeModiriat")) = False Then Info_Table._FogholadeModiriat = objrow("FogholadeModiriat") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._FogholadeModiriat
        Info_Table._Update_FogholadeModiriat = ClsGlobal._Updated._Yes
        ' From Per through Rank, the values are copied as they stand and do not enter _MSum.
        If IsDBNull(objrow("Per")) = False Then Info_Table._Per = objrow("Per")
        Info_Table._Update_Per = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("ID_TbPost")) = False Then Info_Table._ID_TbPost = objrow("ID_TbPost")
        If IsDBNull(objrow("Post")) = False Then Info_Table._Post = objrow("Post")
        Info_Table._Update_Post = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("CodePost_Calrorio")) = False Then Info_Table._CodePost_Calrorio = objrow("CodePost_Calrorio")
        Info_Table._Update_CodePost_Calrorio = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("RotbeHerfei")) = False Then Info_Table._RotbeHerfei = objrow("RotbeHerfei")
        Info_Table._Update_RotbeHerfei = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("RotbeShoghli")) = False Then Info_Table._Rotbe = objrow("RotbeShoghli")
        Info_Table._Update_Rotbe = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("PerfectTalent")) = False Then Info_Table._PerfectTalent = objrow("PerfectTalent")
        Info_Table._Update_PerfectTalent = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Rank")) = False Then Info_Table._Rank = objrow("Rank")
        Info_Table._Update_Rank = ClsGlobal._Updated._Yes
        ' _Sal takes the first four characters of _DtEjra_Global, not the row's Sal, and the row's
        ' Sal only decides whether it is set at all. Substring(0, 4) throws if _DtEjra_Global is
        ' Nothing or shorter than four characters. The rescales above still divide by the
        ' coefficient of the row's own Sal, not of this value.
        If IsDBNull(objrow("Sal")) = False Then Info_Table._Sal = _DtEjra_Global.Substring(0, 4)
        Info_Table._Update_Sal = ClsGlobal._Updated._Yes
        ' FogholadeIsarGari51 is summed as stored with no rescale, unlike FogholadeIsarGari above.
        If IsDBNull(objrow("FogholadeIsarGari51")) = False Then Info_Table._FogholadeIsargari51 = objrow("FogholadeIsarGari51") : Info_Table._MSum += Info_Table._FogholadeIsargari51
        Info_Table._Update_FogholadeIsargari51 = ClsGlobal._Updated._Yes
        ' MabeoTefavoteT2BandZM87Isaragran, Shaghel and Shoghl follow the rescale-then-add
        ' pattern, so each contributes its value converted to _Default_Zarib.
        If IsDBNull(objrow("MabeoTefavoteT2BandZM87Isaragran")) = False Then Info_Table._MabeoTefavoteT2BandZM87Isaragran = objrow("MabeoTefavoteT2BandZM87Isaragran") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._MabeoTefavoteT2BandZM87Isaragran
        Info_Table._Update_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Shaghel")) = False Then Info_Table._Shaghel = objrow("Shaghel") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._Shaghel
        Info_Table._Update_Shaghel = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Shoghl")) = False Then Info_Table._Shoghl = objrow("Shoghl") / ClsGlobal.Calc_Zarib(objrow("Sal"), 0) * _Default_Zarib : Info_Table._MSum += Info_Table._Shoghl
        Info_Table._Update_Shoghl = ClsGlobal._Updated._Yes
        ' Raste and Tabaghe are copied unchanged and are not part of _MSum.
        If IsDBNull(objrow("Raste")) = False Then Info_Table._Raste = objrow("Raste")
        Info_Table._Update_Raste = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Tabaghe")) = False Then Info_Table._Tabaghe = objrow("Tabaghe")
        Info_Table._Update_Tabaghe = ClsGlobal._Updated._Yes
        ' Tadil, TafavotTatbigh, TafavotTatbigh_Maghamat, HadeaghlDaryafti and Vige are added to
        ' _MSum as stored, with no coefficient rescale. Post_Maghamat, Type, TypeEstekhdam_Hokm
        ' and TypeIsar_Hokm between them are copied only.
        If IsDBNull(objrow("Tadil")) = False Then Info_Table._Tadil = objrow("Tadil") : Info_Table._MSum += Info_Table._Tadil
        Info_Table._Update_Tadil = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("TafavotTatbigh")) = False Then Info_Table._TafavotTatbigh = objrow("TafavotTatbigh") : Info_Table._MSum += Info_Table._TafavotTatbigh
        Info_Table._Update_TafavotTatbigh = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("TafavotTatbigh_Maghamat")) = False Then Info_Table._TafavotTatbigh_Maghamat = objrow("TafavotTatbigh_Maghamat") : Info_Table._MSum += Info_Table._TafavotTatbigh_Maghamat
        Info_Table._Update_TafavotTatbigh_Maghamat = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Post_Maghamat")) = False Then Info_Table._Post_Maghamat = objrow("Post_Maghamat")
        Info_Table._Update_Post_Maghamat = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("HadeaghlDaryafti")) = False Then Info_Table._HadeaghlDaryafti = objrow("HadeaghlDaryafti") : Info_Table._MSum += Info_Table._HadeaghlDaryafti
        Info_Table._Update_HadeaghlDaryafti = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Type")) = False Then Info_Table._Type = objrow("Type")
        Info_Table._Update_Type = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("TypeEstekhdam_Hokm")) = False Then Info_Table._TypeEstekhdam_Hokm = objrow("TypeEstekhdam_Hokm")
        Info_Table._Update_TypeEstekhdam_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("TypeIsar_Hokm")) = False Then Info_Table._TypeIsar_Hokm = objrow("TypeIsar_Hokm")
        Info_Table._Update_TypeIsar_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Vige")) = False Then Info_Table._Vige = objrow("Vige") : Info_Table._MSum += Info_Table._Vige
        Info_Table._Update_Vige = ClsGlobal._Updated._Yes
        ' Each *_Hokm column from here to the end is copied raw. None is rescaled and none touches
        ' _MSum, so they keep the row's values even where the matching column above was converted.
        If IsDBNull(objrow("Tabaghe_Hokm")) = False Then Info_Table._Tabaghe_Hokm = objrow("Tabaghe_Hokm")
        Info_Table._Update_Tabaghe_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Rotbe_Hokm")) = False Then Info_Table._Rotbe_Hokm = objrow("Rotbe_Hokm")
        Info_Table._Update_Rotbe_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("PerfectTalent_Hokm")) = False Then Info_Table._PerfectTalent_Hokm = objrow("PerfectTalent_Hokm")
        Info_Table._Update_PerfectTalent_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Rank_Hokm")) = False Then Info_Table._Rank_Hokm = objrow("Rank_Hokm")
        Info_Table._Update_Rank_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Shoghl_Hokm")) = False Then Info_Table._Shoghl_Hokm = objrow("Shoghl_Hokm")
        Info_Table._Update_Shoghl_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeModiriat_Hokm")) = False Then Info_Table._FogholadeModiriat_Hokm = objrow("FogholadeModiriat_Hokm")
        Info_Table._Update_FogholadeModiriat_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Shaghel_Hokm")) = False Then Info_Table._Shaghel_Hokm = objrow("Shaghel_Hokm")
        Info_Table._Update_Shaghel_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("TafavotTatbigh_Hokm")) = False Then Info_Table._TafavotTatbigh_Hokm = objrow("TafavotTatbigh_Hokm")
        Info_Table._Update_TafavotTatbigh_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("TafavotTatbigh_Maghamat_Hokm")) = False Then Info_Table._TafavotTatbigh_Maghamat_Hokm = objrow("TafavotTatbigh_Maghamat_Hokm")
        Info_Table._Update_TafavotTatbigh_Maghamat_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Post_Maghamat_Hokm")) = False Then Info_Table._Post_Maghamat_Hokm = objrow("Post_Maghamat_Hokm")
        Info_Table._Update_Post_Maghamat_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeIsarGari_Hokm")) = False Then Info_Table._FogholadeIsargari_Hokm = objrow("FogholadeIsarGari_Hokm")
        Info_Table._Update_FogholadeIsargari_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("KhGang_Hokm")) = False Then Info_Table._KhGang_Hokm = objrow("KhGang_Hokm")
        Info_Table._Update_KhGang_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Barjestegi_Hokm")) = False Then Info_Table._Barjestegi_Hokm = objrow("Barjestegi_Hokm")
        Info_Table._Update_Barjestegi_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeShoghl_Hokm")) = False Then Info_Table._FogholadeShoghl_Hokm = objrow("FogholadeShoghl_Hokm")
        Info_Table._Update_FogholadeShoghl_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeSakhtiKar_Hokm")) = False Then Info_Table._FogholadeSakhtiKar_Hokm = objrow("FogholadeSakhtiKar_Hokm")
        Info_Table._Update_FogholadeSakhtiKar_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeIsarGari51_Hokm")) = False Then Info_Table._FogholadeIsargari51_Hokm = objrow("FogholadeIsarGari51_Hokm")
        Info_Table._Update_FogholadeIsargari51_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("MabeoTefavoteT2BandZM87Isaragran_Hokm")) = False Then Info_Table._MabeoTefavoteT2BandZM87Isaragran_Hokm = objrow("MabeoTefavoteT2BandZM87Isaragran_Hokm")
        Info_Table._Update_MabeoTefavoteT2BandZM87Isaragran_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Vige_Hokm")) = False Then Info_Table._Vige_Hokm = objrow("Vige_Hokm")
        Info_Table._Update_Vige_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("RotbeHerfei_Hokm")) = False Then Info_Table._RotbeHerfei_Hokm = objrow("RotbeHerfei_Hokm")
        Info_Table._Update_RotbeHerfei_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("GradeRotbe_Hokm")) = False Then Info_Table._GradeRotbe_Hokm = objrow("GradeRotbe_Hokm")
        Info_Table._Update_GradeRotbe_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("HadeaghlDaryafti_Hokm")) = False Then Info_Table._HadeaghlDaryafti_Hokm = objrow("HadeaghlDaryafti_Hokm")
        Info_Table._Update_HadeaghlDaryafti_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholAdeNeshanhaiDolai_Hokm")) = False Then Info_Table._FogholAdeNeshanhaiDolai_Hokm = objrow("FogholAdeNeshanhaiDolai_Hokm")
        Info_Table._Update_FogholAdeNeshanhaiDolai_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")) = False Then Info_Table._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = objrow("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")
        Info_Table._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = ClsGlobal._Updated._Yes
        ' DarsadZarib is copied as stored and takes no part in the rescale, which uses only
        ' Calc_Zarib and _Default_Zarib.
        If IsDBNull(objrow("DarsadZarib")) = False Then Info_Table._DarsadZarib = objrow("DarsadZarib")
        Info_Table._Update_DarsadZarib = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Course_Hokm")) = False Then Info_Table._Course_Hokm = objrow("Course_Hokm")
        Info_Table._Update_Course_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Raste_Hokm")) = False Then Info_Table._Raste_Hokm = objrow("Raste_Hokm")
        Info_Table._Update_Raste_Hokm = ClsGlobal._Updated._Yes
        ' Tarmim and Tarmim_Hokm are copied unchanged and left out of _MSum.
        If IsDBNull(objrow("Tarmim")) = False Then Info_Table._Tarmim = objrow("Tarmim")
        Info_Table._Update_Tarmim = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("Tarmim_Hokm")) = False Then Info_Table._Tarmim_Hokm = objrow("Tarmim_Hokm")
        Info_Table._Update_Tarmim_Hokm = ClsGlobal._Updated._Yes
        ' FogholadeTakhassosi, FogholadeKhas and FogholadeMashaghelKhadamati are copied without
        ' rescaling and left out of _MSum, unlike most Fogholade amounts above.
        If IsDBNull(objrow("FogholadeTakhassosi")) = False Then Info_Table._FogholadeTakhassosi = objrow("FogholadeTakhassosi")
        Info_Table._Update_FogholadeTakhassosi = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeTakhassosi_Hokm")) = False Then Info_Table._FogholadeTakhassosi_Hokm = objrow("FogholadeTakhassosi_Hokm")
        Info_Table._Update_FogholadeTakhassosi_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeKhas")) = False Then Info_Table._FogholadeKhas = objrow("FogholadeKhas")
        Info_Table._Update_FogholadeKhas = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeKhas_Hokm")) = False Then Info_Table._FogholadeKhas_Hokm = objrow("FogholadeKhas_Hokm")
        Info_Table._Update_FogholadeKhas_Hokm = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeMashaghelKhadamati")) = False Then Info_Table._FogholadeMashaghelKhadamati = objrow("FogholadeMashaghelKhadamati")
        Info_Table._Update_FogholadeMashaghelKhadamati = ClsGlobal._Updated._Yes
        If IsDBNull(objrow("FogholadeMashaghelKhadamati_Hokm")) = False Then Info_Table._FogholadeMashaghelKhadamati_Hokm = objrow("FogholadeMashaghelKhadamati_Hokm")
        Info_Table._Update_FogholadeMashaghelKhadamati_Hokm = ClsGlobal._Updated._Yes

        ' By here _MSum holds InfoTable's own starting value plus the summed non-null columns,
        ' minus the rescaled KaheshNashiazAjraie amount. Raising the flag asks for this computed
        ' total to be written.
        Info_Table._Update_MSum = ClsGlobal._Updated._Yes
        ' This value comes from form state, so the same row is saved with whatever
        ' _Var_Type_For_Form the form currently holds.
        Info_Table._Type_For_Form_Hokm = _Var_Type_For_Form


        Dim Access As New ClsHokmAccess
        ' The populated table is handed to ClsHokmAccess._Update with ClsGlobal._TypeDataBase.None
        ' and an empty string. Any result of the call is discarded and nothing here catches
        ' exceptions, so a failure propagates to whoever called this method.
        Access._Update(Info_Table, ClsGlobal._TypeDataBase.None, "")
    End Sub

End Class
