' Rebuilds one processed row from a source row. It first copies source columns into the target.
' Then, when the source has a nonzero Score_Shoghl and _Modify is set, it recomputes each
' score-based amount as the scaled score times a yearly coefficient, and each percentage-based
' amount against the newly computed base. Scaling factors come from
' _Calc_Zarib_HokmRowKeshvarisView and yearly coefficients from ClsGlobal.Calc_Zarib. Most
' computed amounts are also written into a ClsHokm row, which is finally passed to
' FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12 for a year-specific item. Step order
' matters: copy before recalculation, summed items before Vige, and a complete info row before
' that last call.
Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Var_Row_Proccessed is the row that is written. _Var_Row_Source is only read. _Modify
    ''' decides whether all source columns are copied and whether the amounts are recalculated at
    ''' all.
    ''' </summary>
    Public Shared Sub _Proccess_TbHokmRowKeshvari(ByVal _Var_Row_Source As DataRow, ByRef _Var_Row_Proccessed As DataRow, Optional ByVal _Modify As Boolean = False)

        ' With their 1.0 defaults, the divisions below leave scores and amounts unchanged unless
        ' _Calc_Zarib_HokmRowKeshvarisView replaces these values. _Tafazol_Tatbigh divides the
        ' scores and _Nesbat_Tatbigh divides the ready Fi_ amounts.
        Dim _Tafazol_Tatbigh = 1.0
        Dim _Nesbat_Tatbigh = 1.0
        Dim _Nesbat_Tatbigh_88 = 1.0
        Dim _Tafazol_Tatbigh_88 = 1.0
        ' These conversions run before the Try, so a DBNull or non-numeric source value here
        ' throws to the caller instead of reaching the message box below.
        Dim _Hokm_Info As New ClsHokm.InfoTable
        _Hokm_Info._Tabaghe_Hokm = CLng(_Var_Row_Source("Tabageh"))
        _Hokm_Info._Rotbe_Hokm = CLng(_Var_Row_Source("RotbehShoghli"))
        _Hokm_Info._RotbeHerfei_Hokm = CInt(_Var_Row_Source("RotbehShoghliHerfe"))
        _Hokm_Info._Raste_Hokm = CInt(_Var_Row_Source("RasteType"))
        _Hokm_Info._GradeRotbe_Hokm = CInt(_Var_Row_Source("Rotbe"))
        _Hokm_Info._DtStart = CStr(_Var_Row_Source("StartDate"))
        _Hokm_Info._Course_Hokm = CInt(_Var_Row_Source("Course"))

        Try

            ' Must run before any division that uses the four factors, since it receives them
            ' together with the source row and the info filled above.
            _Calc_Zarib_HokmRowKeshvarisView(_Var_Row_Source, _Tafazol_Tatbigh, _Nesbat_Tatbigh, _Tafazol_Tatbigh_88, _Nesbat_Tatbigh_88, _Hokm_Info)

            ' The target row's own EventCode decides the copy mode, with DBNull read as 0. For
            ' code 2, the filtered copy is used even when _Modify is True.
            If IIf(IsDBNull(_Var_Row_Proccessed("EventCode")) = True, 0, _Var_Row_Proccessed("EventCode")) = 2 Then

                For Each column As DataColumn In _Var_Row_Source.Table.Columns
                    ' The six excluded columns keep the target row's current values. Every other
                    ' source column must also exist in the target table, or the write throws and
                    ' control goes to the Catch.
                    If column.ColumnName <> "SazPostCode" And column.ColumnName <> "StartDate" And column.ColumnName <> "EndDate" And column.ColumnName <> "EventCode" And column.ColumnName <> "SazPostDescription" And column.ColumnName <> "DtEjra" Then
                        _Var_Row_Proccessed(column.ColumnName) = _Var_Row_Source(column.ColumnName)
                    End If
                Next
            Else

                If _Modify = True Then
                    ' The full copy includes StartDate and EventCode, so later reads of the
                    ' target's StartDate see the source date in this path.
                    For Each column As DataColumn In _Var_Row_Source.Table.Columns
                        If 1 = 1 Then
                            _Var_Row_Proccessed(column.ColumnName) = _Var_Row_Source(column.ColumnName)
                        End If
                    Next
                Else
                    For Each column As DataColumn In _Var_Row_Source.Table.Columns
                        If column.ColumnName <> "SazPostCode" And column.ColumnName <> "StartDate" And column.ColumnName <> "EndDate" And column.ColumnName <> "EventCode" And column.ColumnName <> "SazPostDescription" And column.ColumnName <> "DtEjra" Then
                            _Var_Row_Proccessed(column.ColumnName) = _Var_Row_Source(column.ColumnName)
                        End If
                    Next
                End If
            End If


            ' Recalculation needs both conditions. Without _Modify, only the filtered copy above
            ' and the three columns in the Else branch are applied.
            If _Var_Row_Source("Score_Shoghl") <> 0 And _Modify = True Then
                Dim _Sum_Fi_Hokm As Double = 0

                Dim Var_Zarib_Year As Integer = ClsGlobal.Calc_Zarib(_Var_Row_Source("StartDate").ToString().Substring(0, 4), 0)
                Dim _Info_Hokm As New ClsHokm
                ' This row gathers the amounts computed below and is handed to the
                ' FrmInsertHokm580 call at the end, so each _Info_Row write must come before that
                ' call.
                Dim _Info_Row As DataRow = _Info_Hokm.NewRow()

                ' Taken from the target row, which after a filtered copy still holds its own
                ' StartDate rather than the source's.
                _Info_Row("Dtstart") = _Var_Row_Proccessed("StartDate")




                If _Var_Row_Source("StartDate").ToString().Substring(0, 4) = 1397 Then
                    Var_Zarib_Year = _Var_Row_Source("Fi_Shoghl") / (_Var_Row_Source("Score_Shoghl")) / _Nesbat_Tatbigh_88
                End If

                ' The yearly coefficient is looked up from the first four characters of the
                ' target's StartDate. A StartDate shorter than four characters throws here, and
                ' the remaining amounts are left uncomputed.
                _Var_Row_Proccessed("Zarib_Year") = ClsGlobal.Calc_Zarib(_Var_Row_Proccessed("StartDate").ToString().Substring(0, 4), 0)

                'Tafrigh Shogholi 
                _Var_Row_Proccessed("Score_Shoghl") = _Var_Row_Source("Score_Shoghl") / _Tafazol_Tatbigh * 1
                ' Rounding rule used throughout: the product goes up only when its fractional part
                ' exceeds 0.5, so ties go down. For example, 7.5 gives 7, 7.6 gives 8, and -7.5
                ' gives -8. This differs from the Math.Round AwayFromZero calls used for
                ' percentages below.
                If _Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_Shoghl") = Math.Ceiling(_Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_Shoghl") = Math.Floor(_Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Zarib_Year"))
                _Info_Row("Shoghl_Hokm") = _Var_Row_Proccessed("Fi_Shoghl")
                ' _Sum_Fi_Hokm collects nine amounts: Shoghl, FogholadeModiriat, Shaghel,
                ' FogholadeIsargari, KhGang, FogholadeSakhtiKar, FogholadeShoghl, TafavotBandYe98
                ' and Tadil. It is the base for Fi_Vige.
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_Shoghl")

                'Score_FogholadeModiriat
                _Var_Row_Proccessed("Score_FogholadeModiriat") = _Var_Row_Source("Score_FogholadeModiriat") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then
                    _Var_Row_Proccessed("Fi_FogholadeModiriat") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Zarib_Year"))
                Else
                    _Var_Row_Proccessed("Fi_FogholadeModiriat") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Zarib_Year"))
                End If

                _Info_Row("FogholadeModiriat_Hokm") = _Var_Row_Proccessed("Fi_FogholadeModiriat")
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_FogholadeModiriat")

                'Score_Shaghel
                _Var_Row_Proccessed("Score_Shaghel") = _Var_Row_Source("Score_Shaghel") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then
                    _Var_Row_Proccessed("Fi_Shaghel") = Math.Ceiling(_Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Zarib_Year"))
                Else
                    _Var_Row_Proccessed("Fi_Shaghel") = Math.Floor(_Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Zarib_Year"))
                End If
                _Info_Row("Shaghel_Hokm") = _Var_Row_Proccessed("Fi_Shaghel")
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_Shaghel")

                ' Ready amounts are divided by _Nesbat_Tatbigh with no rounding, unlike the
                ' score-based amounts.
                _Var_Row_Proccessed("Fi_TafavotTatbigh") = _Var_Row_Source("Fi_TafavotTatbigh") / _Nesbat_Tatbigh


                'Fi_AfzayeshJezeBBand11
                _Var_Row_Proccessed("Fi_AfzayeshJezeBBand11") = _Var_Row_Source("Fi_AfzayeshJezeBBand11") / _Nesbat_Tatbigh


                'Fi_TafavotTatbighHedeaghlAfzayesh
                _Var_Row_Proccessed("Fi_TafavotTatbighHedeaghlAfzayesh") = _Var_Row_Source("Fi_TafavotTatbighHedeaghlAfzayesh") / _Nesbat_Tatbigh

                ' The _88 amounts are copied unchanged, with no factor applied.
                _Var_Row_Proccessed("Fi_TafavotTatbigh_88") = _Var_Row_Source("Fi_TafavotTatbigh_88")
                _Var_Row_Proccessed("Fi_AfzayeshJezeBBand11_88") = _Var_Row_Source("Fi_AfzayeshJezeBBand11_88")
                _Var_Row_Proccessed("Fi_TafavotTatbighHedeaghlAfzayesh_88") = _Var_Row_Source("Fi_TafavotTatbighHedeaghlAfzayesh_88")

                ' Fi_TafavotTatbigh_All must be computed before Fi_ToseaYafteh and Fi_BadiAbohava,
                ' because it is part of their base.
                _Var_Row_Proccessed("Fi_TafavotTatbigh_All") = _Var_Row_Source("Fi_TafavotTatbigh_All") / _Nesbat_Tatbigh
                _Info_Row("TafavotTatbigh_Hokm") = _Var_Row_Proccessed("Fi_TafavotTatbigh_All")

                _Var_Row_Proccessed("Fi_TafavotTatbighModiriat") = _Var_Row_Source("Fi_TafavotTatbighModiriat") / _Nesbat_Tatbigh

                _Var_Row_Proccessed("Fi_TafavotTatbighIsargaran") = _Var_Row_Source("Fi_TafavotTatbighIsargaran") / _Nesbat_Tatbigh

                _Var_Row_Proccessed("Fi_TafavotTatbigh_Maghamat") = _Var_Row_Source("Fi_TafavotTatbigh_Maghamat") / _Nesbat_Tatbigh
                _Info_Row("TafavotTatbigh_Maghamat_Hokm") = _Var_Row_Proccessed("Fi_TafavotTatbigh_Maghamat")

                _Var_Row_Proccessed("Fi_TafavotTatbighSal90") = _Var_Row_Source("Fi_TafavotTatbighSal90") / _Nesbat_Tatbigh
                _Info_Row("TafavotTatbighSal90") = _Var_Row_Proccessed("Fi_TafavotTatbighSal90")

                ' The source amount is first turned into a whole percentage of the source base
                ' (Shoghl + FogholadeModiriat + Shaghel + TafavotTatbigh_All), held briefly in
                ' this column. For example, 1500 over a base of 10000 gives 15.
                _Var_Row_Proccessed("Fi_ToseaYafteh") = Math.Round(_Var_Row_Source("Fi_ToseaYafteh") / (_Var_Row_Source("Fi_Shoghl") + _Var_Row_Source("Fi_FogholadeModiriat") + _Var_Row_Source("Fi_Shaghel") + _Var_Row_Source("Fi_TafavotTatbigh_All")) * 100, 0, MidpointRounding.AwayFromZero)
                ' That percentage is then applied to the recomputed base with the tie-down
                ' rounding. Continuing the example, 15 percent of a new base of 12000 gives 1800.
                If _Var_Row_Proccessed("Fi_ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All")) - Math.Floor(_Var_Row_Proccessed("Fi_ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All"))) > 0.5 Then _Var_Row_Proccessed("Fi_ToseaYafteh") = Math.Ceiling(_Var_Row_Proccessed("Fi_ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All"))) Else _Var_Row_Proccessed("Fi_ToseaYafteh") = Math.Floor(_Var_Row_Proccessed("Fi_ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All")))
                _Info_Row("ToseaYafteh_Hokm") = _Var_Row_Proccessed("Fi_ToseaYafteh")

                ' Same two-step percentage carry-over as Fi_ToseaYafteh, over the same four-amount
                ' base.
                _Var_Row_Proccessed("Fi_BadiAbohava") = Math.Round(_Var_Row_Source("Fi_BadiAbohava") / (_Var_Row_Source("Fi_Shoghl") + _Var_Row_Source("Fi_FogholadeModiriat") + _Var_Row_Source("Fi_Shaghel") + _Var_Row_Source("Fi_TafavotTatbigh_All")) * 100, 0, MidpointRounding.AwayFromZero)
                If _Var_Row_Proccessed("Fi_BadiAbohava") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All")) - Math.Floor(_Var_Row_Proccessed("Fi_BadiAbohava") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All"))) > 0.5 Then _Var_Row_Proccessed("Fi_BadiAbohava") = Math.Ceiling(_Var_Row_Proccessed("Fi_BadiAbohava") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All"))) Else _Var_Row_Proccessed("Fi_BadiAbohava") = Math.Floor(_Var_Row_Proccessed("Fi_BadiAbohava") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeModiriat") + _Var_Row_Proccessed("Fi_Shaghel") + _Var_Row_Proccessed("Fi_TafavotTatbigh_All")))
                _Info_Row("BadiAbohava_Hokm") = _Var_Row_Proccessed("Fi_BadiAbohava")

                'Score_FogholadeIsargari
                _Var_Row_Proccessed("Score_FogholadeIsargari") = _Var_Row_Source("Score_FogholadeIsargari") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_FogholadeIsargari") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_FogholadeIsargari") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_FogholadeIsargari") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeIsargari") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_FogholadeIsargari") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeIsargari") * _Var_Row_Proccessed("Zarib_Year"))
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_FogholadeIsargari")
                _Info_Row("FogholadeIsarGari_Hokm") = _Var_Row_Proccessed("Fi_FogholadeIsargari")


                'Score_KhGang
                _Var_Row_Proccessed("Score_KhGang") = _Var_Row_Source("Score_KhGang") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_KhGang") = Math.Ceiling(_Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_KhGang") = Math.Floor(_Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Zarib_Year"))
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_KhGang")
                ' For this item, and for the items after it, the info row receives the score as
                ' well as the amount.
                _Info_Row("Score_KhGang_Hokm") = _Var_Row_Proccessed("Score_KhGang")
                _Info_Row("KhGang_Hokm") = _Var_Row_Proccessed("Fi_KhGang")

                'Score_Aelemandi
                _Var_Row_Proccessed("Score_Aelemandi") = _Var_Row_Source("Score_Aelemandi") / _Tafazol_Tatbigh * 1
                ' Aelemandi is not added to _Sum_Fi_Hokm, so it does not affect Fi_Vige. The same
                ' holds for Olad, Tarmim, FogholadeHemayatGhazai and FogholadeRotbeBandi.
                If _Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_Aelemandi") = Math.Ceiling(_Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_Aelemandi") = Math.Floor(_Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Zarib_Year"))
                _Info_Row("Score_Aelemandi_Hokm") = _Var_Row_Proccessed("Score_Aelemandi")
                _Info_Row("Aelemandi_Hokm") = _Var_Row_Proccessed("Fi_Aelemandi")

                'Score_Olad
                _Var_Row_Proccessed("Score_Olad") = _Var_Row_Source("Score_Olad") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_Olad") = Math.Ceiling(_Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_Olad") = Math.Floor(_Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Zarib_Year"))
                _Info_Row("Score_Olad_Hokm") = _Var_Row_Proccessed("Score_Olad")
                _Info_Row("Olad_Hokm") = _Var_Row_Proccessed("Fi_Olad")

                'Score_FogholadeSakhtiKar
                _Var_Row_Proccessed("Score_FogholadeSakhtiKar") = _Var_Row_Source("Score_FogholadeSakhtiKar") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_FogholadeSakhtiKar") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_FogholadeSakhtiKar") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Zarib_Year"))
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_FogholadeSakhtiKar")
                _Info_Row("Score_FogholadeSakhtiKar_Hokm") = _Var_Row_Proccessed("Score_FogholadeSakhtiKar")
                _Info_Row("FogholadeSakhtiKar_Hokm") = _Var_Row_Proccessed("Fi_FogholadeSakhtiKar")

                'Score_FogholadeShoghl
                _Var_Row_Proccessed("Score_FogholadeShoghl") = _Var_Row_Source("Score_FogholadeShoghl") / _Tafazol_Tatbigh * 1
                ' Fi_FogholadeShoghl is computed here before FogholadeRotbeBandi, which uses it in
                ' its percentage base.
                If _Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_FogholadeShoghl") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_FogholadeShoghl") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Zarib_Year"))
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_FogholadeShoghl")
                _Info_Row("Score_FogholadeShoghl_Hokm") = _Var_Row_Proccessed("Score_FogholadeShoghl")
                _Info_Row("FogholadeShoghl_Hokm") = _Var_Row_Proccessed("Fi_FogholadeShoghl")

                ' Start years of 1402 and later use the coefficient for 1400, and earlier years
                ' use their own. For example, 1404 maps to 1400 and 1401 stays 1401. Unlike
                ' Zarib_Year, this coefficient is used only for TafavotBandYe98 and Tadil.
                Dim _Zarib_Year_Tafavot As Integer = ClsGlobal.Calc_Zarib(IIf(CDbl(_Var_Row_Proccessed("StartDate").ToString().Substring(0, 4)) >= 1403, 1400, IIf(CDbl(_Var_Row_Proccessed("StartDate").ToString().Substring(0, 4)) = 1402, 1400, _Var_Row_Proccessed("StartDate").ToString().Substring(0, 4))), 0)

                'Tafavot Band Ye 98
                _Var_Row_Proccessed("Score_TafavotBandYe98") = _Var_Row_Source("Max_Score_TafavotBandYe98")
                If _Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_Year_Tafavot - Math.Floor(_Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_Year_Tafavot) > 0.5 Then _Var_Row_Proccessed("Fi_TafavotBandYe98") = Math.Ceiling(_Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_Year_Tafavot) Else _Var_Row_Proccessed("Fi_TafavotBandYe98") = Math.Floor(_Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_Year_Tafavot)
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_TafavotBandYe98")
                _Info_Row("Score_TafavotBandYe98_Hokm") = _Var_Row_Proccessed("Score_TafavotBandYe98")
                _Info_Row("TafavotBandYe98_Hokm") = _Var_Row_Proccessed("Fi_TafavotBandYe98")

                'Score_Tadil
                _Var_Row_Proccessed("Score_Tadil") = _Var_Row_Source("Score_Tadil")
                If _Var_Row_Proccessed("Score_Tadil") * _Zarib_Year_Tafavot - Math.Floor(_Var_Row_Proccessed("Score_Tadil") * _Zarib_Year_Tafavot) > 0.5 Then _Var_Row_Proccessed("Fi_Tadil") = Math.Ceiling(_Var_Row_Proccessed("Score_Tadil") * _Zarib_Year_Tafavot) Else _Var_Row_Proccessed("Fi_Tadil") = Math.Floor(_Var_Row_Proccessed("Score_Tadil") * _Zarib_Year_Tafavot)
                _Sum_Fi_Hokm += _Var_Row_Proccessed("Fi_Tadil")
                _Info_Row("Score_Tadil_Hokm") = _Var_Row_Proccessed("Score_Tadil")
                _Info_Row("Tadil_Hokm") = _Var_Row_Proccessed("Fi_Tadil")

                'Vige 
                _Var_Row_Proccessed("Zarib_Vige") = _Var_Row_Source("Zarib_Vige")
                ' Zarib_Vige acts as a percentage of the nine summed amounts. For example, a sum
                ' of 20000 with Zarib_Vige 15 gives 3000. It must stay after the last addition to
                ' _Sum_Fi_Hokm.
                If _Sum_Fi_Hokm * _Var_Row_Proccessed("Zarib_Vige") * 0.01 - Math.Floor(_Sum_Fi_Hokm * _Var_Row_Proccessed("Zarib_Vige") * 0.01) > 0.5 Then _Var_Row_Proccessed("Fi_Vige") = Math.Ceiling(_Sum_Fi_Hokm * _Var_Row_Proccessed("Zarib_Vige") * 0.01) Else _Var_Row_Proccessed("Fi_Vige") = Math.Floor(_Sum_Fi_Hokm * _Var_Row_Proccessed("Zarib_Vige") * 0.01)
                _Info_Row("Score_Vige_Hokm") = _Var_Row_Proccessed("Zarib_Vige")
                _Info_Row("Vige_Hokm") = _Var_Row_Proccessed("Fi_Vige")

                ' When the source amount is nonzero, the value comes from
                ' ClsGlobal._Calc_Hadeaghal_Hoghogh for the target's start year rather than from
                ' any score.
                If _Var_Row_Source("Fi_FogholadeIsargari51") <> 0 Then _Var_Row_Proccessed("Fi_FogholadeIsargari51") = ClsGlobal._Calc_Hadeaghal_Hoghogh(_Var_Row_Proccessed("StartDate").ToString().Substring(0, 4), ClsGlobal._Taahol.mojarrad, True)
                ' The summary row keeps the Isargari51 amount in its own column, beside the
                ' FogholadeIsarGari_Hokm value written above. When the source amount is 0, that
                ' amount is the copied source value.
                _Info_Row("FogholadeIsarGari51_Hokm") = _Var_Row_Proccessed("Fi_FogholadeIsargari51")

                'Score_Tarmim
                _Var_Row_Proccessed("Score_Tarmim") = _Var_Row_Source("Score_Tarmim") / _Tafazol_Tatbigh * 1
                ' Computed with Zarib_Year and the tie-down rounding, and kept out of the Vige
                ' base.
                If _Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_Tarmim") = Math.Ceiling(_Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_Tarmim") = Math.Floor(_Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Zarib_Year"))
                _Info_Row("Score_Tarmim_Hokm") = _Var_Row_Proccessed("Score_Tarmim")
                _Info_Row("Tarmim_Hokm") = _Var_Row_Proccessed("Fi_Tarmim")

                'Score_FogholadeHemayatGhazai
                _Var_Row_Proccessed("Score_FogholadeHemayatGhazai") = _Var_Row_Source("Score_FogholadeHemayatGhazai") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Zarib_Year") - Math.Floor(_Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Zarib_Year")) > 0.5 Then _Var_Row_Proccessed("Fi_FogholadeHemayatGhazai") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Zarib_Year")) Else _Var_Row_Proccessed("Fi_FogholadeHemayatGhazai") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Zarib_Year"))
                _Info_Row("Score_FogholadeHemayatGhazai_Hokm") = _Var_Row_Proccessed("Score_FogholadeHemayatGhazai")
                _Info_Row("FogholadeHemayatGhazai_Hokm") = _Var_Row_Proccessed("Fi_FogholadeHemayatGhazai")


                ' The ratio is carried over from the source unchanged.
                _Var_Row_Proccessed("Zarib_RotbrBandi") = _Var_Row_Source("Zarib_RotbrBandi")
                _Var_Row_Proccessed("Score_FogholadeRotbeBandi") = _Var_Row_Proccessed("Zarib_RotbrBandi")

                'Score_FogholadeRotbeBandi
                _Var_Row_Proccessed("Score_FogholadeRotbeBandi") = _Var_Row_Source("Score_FogholadeRotbeBandi") / _Tafazol_Tatbigh * 1
                If _Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel")) - Math.Floor(_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel"))) > 0.5 Then _Var_Row_Proccessed("Fi_FogholadeRotbeBandi") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel"))) Else _Var_Row_Proccessed("Fi_FogholadeRotbeBandi") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel")))
                _Info_Row("Score_RotbeBandi_Hokm") = _Var_Row_Proccessed("Score_FogholadeRotbeBandi")
                _Info_Row("FogholadeRotbeBandi_Hokm") = _Var_Row_Proccessed("Fi_FogholadeRotbeBandi")


                ' Fallback for when the scaled score yields 0 but the source held a nonzero
                ' amount, with DBNull read as 0. The percentage is then derived from the source
                ' amounts, as for Fi_ToseaYafteh.
                If IIf(IsDBNull(_Var_Row_Source("Fi_FogholadeRotbeBandi")) = True, 0, _Var_Row_Source("Fi_FogholadeRotbeBandi")) <> 0 And _Var_Row_Proccessed("Fi_FogholadeRotbeBandi") = 0 Then

                    ' For example, 600 over a source base of 6000 gives 10. Applied to a new base
                    ' of 7000, the next line yields 700.
                    _Var_Row_Proccessed("Score_FogholadeRotbeBandi") = Math.Round(_Var_Row_Source("Fi_FogholadeRotbeBandi") / (_Var_Row_Source("Fi_Shoghl") + _Var_Row_Source("Fi_FogholadeShoghl") + _Var_Row_Source("Fi_Shaghel")) * 100, 0, MidpointRounding.AwayFromZero)


                    If _Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel")) - Math.Floor(_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel"))) > 0.5 Then _Var_Row_Proccessed("Fi_FogholadeRotbeBandi") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel"))) Else _Var_Row_Proccessed("Fi_FogholadeRotbeBandi") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01 * (_Var_Row_Proccessed("Fi_Shoghl") + _Var_Row_Proccessed("Fi_FogholadeShoghl") + _Var_Row_Proccessed("Fi_Shaghel")))

                    ' Overwrites the info-row values written just before this block, so the final
                    ' call sees the fallback result.
                    _Info_Row("Score_RotbeBandi_Hokm") = _Var_Row_Proccessed("Score_FogholadeRotbeBandi")
                    _Info_Row("FogholadeRotbeBandi_Hokm") = _Var_Row_Proccessed("Fi_FogholadeRotbeBandi")

                End If

                ' The four-character string is compared numerically because the other operand is a
                ' number. Start years before 1401 skip this item entirely.
                If _Var_Row_Proccessed("StartDate").ToString().Substring(0, 4) = 1401 Then
                    ' The call receives the completed info row, and its first result row's Value
                    ' is taken. An empty result makes ElementAtOrDefault return Nothing, and
                    ' indexing it throws into the Catch.
                    _Var_Row_Proccessed("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401") = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_Var_Row_Proccessed("StartDate").ToString().Substring(0, 4), _Info_Row).AsEnumerable().ElementAtOrDefault(0)("Value")
                    _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_1401") = _Var_Row_Proccessed("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401")
                    ' The generic _Hokm column mirrors the year-specific one, so later readers
                    ' need not know the year.
                    _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_1401")
                ElseIf _Var_Row_Proccessed("StartDate").ToString().Substring(0, 4) = 1402 Then
                    _Var_Row_Proccessed("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402") = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_Var_Row_Proccessed("StartDate").ToString().Substring(0, 4), _Info_Row).AsEnumerable().ElementAtOrDefault(0)("Value")
                    _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_1402") = _Var_Row_Proccessed("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402")
                    _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_1402")
                ElseIf _Var_Row_Proccessed("StartDate").ToString().Substring(0, 4) >= 1403 Then
                    _Var_Row_Proccessed("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403") = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_Var_Row_Proccessed("StartDate").ToString().Substring(0, 4), _Info_Row).AsEnumerable().ElementAtOrDefault(0)("Value")
                    _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_1403") = _Var_Row_Proccessed("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403")
                    _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = _Info_Row("TafavotTatbigh_J_1_B_Alef_T_12_1403")
                End If
            Else
                ' When no recalculation runs, the three columns kept out of the filtered copy are
                ' still taken from the source here. The dates and DtEjra are not.
                If _Var_Row_Source("Score_Shoghl") = 0 Then
                    _Var_Row_Proccessed("SazPostCode") = _Var_Row_Source("SazPostCode")
                    _Var_Row_Proccessed("EventCode") = _Var_Row_Source("EventCode")
                    _Var_Row_Proccessed("SazPostDescription") = _Var_Row_Source("SazPostDescription")
                Else
                    _Var_Row_Proccessed("SazPostCode") = _Var_Row_Source("SazPostCode")
                    _Var_Row_Proccessed("EventCode") = _Var_Row_Source("EventCode")
                    _Var_Row_Proccessed("SazPostDescription") = _Var_Row_Source("SazPostDescription")
                End If
            End If
        Catch ex As Exception
            ' Any failure in the block ends processing with a message box. Columns already written
            ' to the target row stay written, because nothing here undoes them.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
