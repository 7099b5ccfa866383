' Copies one source DataRow into a processed row and, in modify mode with a nonzero Score_Shoghl,
' recomputes each amount column from its score. Seven source fields are first packed into a
' ClsHokm.InfoTable and passed with four multipliers to _Calc_Zarib_ClsHokm. The employee
' multiplier then rescales most scores, and the post multiplier rescales the TafavotTatbigh
' values. Most amounts are a score times a yearly coefficient from Calc_Zarib; others are a
' percentage of amounts computed earlier, so the order of the blocks matters. A detached ClsHokm
' row collects the results and is passed to FrmInsertHokm580 at the end for a year-specific value.
Imports misarel.ClsGlobal
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both rows are addressed by column name. In modify mode the processed row's table therefore
    ''' needs every column of the source table, and in all modes it needs the columns written below.
    ''' Only item values are changed; the processed row reference itself is never replaced.
    ''' </summary>
    Public Shared Sub _Proccess_Row_Hokm(ByVal _Var_Row_Source As DataRow, ByRef _Var_Row_Proccessed As DataRow, Optional ByVal _Modify As Boolean = False)
        Dim _ClsHokm As New ClsHokm.InfoTable
        ' These reads run before the Try. A missing column, or a value that cannot be converted to
        ' the field's type, throws to the caller instead of reaching the message box.
        _ClsHokm._Tabaghe_Hokm = _Var_Row_Source("Tabaghe_Hokm")
        _ClsHokm._Rotbe_Hokm = _Var_Row_Source("Rotbe_Hokm")
        _ClsHokm._RotbeHerfei_Hokm = _Var_Row_Source("RotbeHerfei_Hokm")
        _ClsHokm._Raste_Hokm = _Var_Row_Source("Raste_Hokm")
        _ClsHokm._GradeRotbe_Hokm = _Var_Row_Source("GradeRotbe_Hokm")
        _ClsHokm._DtStart = _Var_Row_Source("Dtstart")
        _ClsHokm._Course_Hokm = _Var_Row_Source("Course_Hokm")

        ' All four multipliers start at 1. If _Calc_Zarib_ClsHokm leaves one unchanged, dividing
        ' by it keeps the score as it is.
        Dim Zarib_Emp As Double = 1
        Dim Zarib_Post As Double = 1
        Dim Zarib_Emp_Running As Double = 1
        Dim Zarib_Post_Running As Double = 1
        Try


            ' Zarib_Emp later divides each scaled Score_ column and Zarib_Post divides the three
            ' TafavotTatbigh columns, so the values set here decide how source scores map onto the
            ' processed row.
            _Calc_Zarib_ClsHokm(_Var_Row_Source, Zarib_Emp, Zarib_Post, Zarib_Emp_Running, Zarib_Post_Running, _ClsHokm)

            If _Modify = True Then

                ' Modify mode copies every column, including ID_TbPost, Dtstart and Type. The
                ' recomputation below starts from these source values, and any column it does not
                ' overwrite, such as TafavotTatbigh_Hokm, keeps the source figure.
                For Each _Col As DataColumn In _Var_Row_Source.Table.Columns

                    _Var_Row_Proccessed.Item(_Col.ColumnName) = _Var_Row_Source(_Col.ColumnName)

                Next
            Else

                ' Outside modify mode the identity and period columns are skipped here. ID_TbPost,
                ' Type and Post are copied separately at the end, but Dtstart and DtEnd are not
                ' copied on this path at all.
                For Each _Col As DataColumn In _Var_Row_Source.Table.Columns
                    If _Col.ColumnName <> "ID_TbPost" _
                    And _Col.ColumnName <> "Dtstart" _
                    And _Col.ColumnName <> "DtEnd" _
                    And _Col.ColumnName <> "Type" _
                    And _Col.ColumnName <> "Post" _
                    Then
                        _Var_Row_Proccessed.Item(_Col.ColumnName) = _Var_Row_Source(_Col.ColumnName)
                    End If


                Next
            End If

            ' And evaluates both sides, so Score_Shoghl is read even when _Modify is False.
            ' Outside modify mode, or when Score_Shoghl is 0, control reaches the two closing
            ' branches, and both copy the same three columns.
            If _Var_Row_Source("Score_Shoghl") <> 0 And _Modify Then
                Dim _sum As Double = 0

                Dim _Zarib_98 As Integer = Calc_Zarib(_Var_Row_Source("Dtstart").ToString.Substring(0, 4), 0)

                ' _Row is a detached row of a new ClsHokm table that is never added to it here. It
                ' only gathers the recomputed values under their _Hokm column names for the call
                ' at the end.
                Dim _ClsHokmTable As New ClsHokm
                Dim _Row As DataRow = _ClsHokmTable.NewRow()
                _Row("Dtstart") = _Var_Row_Proccessed("Dtstart")
                If _Var_Row_Source("Dtstart").ToString.Substring(0, 4) = 1397 Then

                    _Zarib_98 = (_Var_Row_Source("Shoghl_Hokm") / _Var_Row_Source("Score_Shoghl")) / Zarib_Post_Running
                End If

                ' Score is the coefficient for the year in the first four characters of Dtstart,
                ' so Dtstart must render with the year first. A shorter string throws and ends in
                ' the message box. Every scaled Score_ column below is multiplied by Score.
                _Var_Row_Proccessed("Score") = Calc_Zarib(_Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4), 0)


                ' The score is the source score divided by Zarib_Emp, and the amount is that score
                ' times Score. For example, a source score of 150 with Zarib_Emp 1.5 becomes 100,
                ' and with Score 123.456 the product is 12345.6.
                _Var_Row_Proccessed("Score_Shoghl") = (_Var_Row_Source("Score_Shoghl") / Zarib_Emp) * 1
                ' A fraction above 0.5 rounds up and anything else rounds down, so an exact .5
                ' goes down: 12345.6 gives 12346 and 12345.5 gives 12345. The same rule is
                ' repeated for every amount in this method.
                If (_Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("Shoghl_Hokm") = Math.Ceiling(_Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("Shoghl_Hokm") = Math.Floor(_Var_Row_Proccessed("Score_Shoghl") * _Var_Row_Proccessed("Score"))
                End If
                _Row("Shoghl_Hokm") = _Var_Row_Proccessed("Shoghl_Hokm")
                ' _sum gathers only the amounts that Vige is a percentage of. Aelemandi, Olad,
                ' Tarmim, FogholadeHemayatGhazai, FogholadeRotbeBandi, ToseaYafteh and BadiAbohava
                ' are never added to it.
                _sum += _Var_Row_Proccessed("Shoghl_Hokm")
                ' The processed row keeps this amount in FogholadeModiriat, while _Row stores it
                ' as FogholadeModiriat_Hokm; Shaghel is renamed the same way.
                _Var_Row_Proccessed("Score_FogholadeModiriat") = (_Var_Row_Source("Score_FogholadeModiriat") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("FogholadeModiriat") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("FogholadeModiriat") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeModiriat") * _Var_Row_Proccessed("Score"))
                End If
                _Row("FogholadeModiriat_Hokm") = _Var_Row_Proccessed("FogholadeModiriat")
                _sum += _Var_Row_Proccessed("FogholadeModiriat")
                _Var_Row_Proccessed("Score_Shaghel") = (_Var_Row_Source("Score_Shaghel") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("Shaghel") = Math.Ceiling(_Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("Shaghel") = Math.Floor(_Var_Row_Proccessed("Score_Shaghel") * _Var_Row_Proccessed("Score"))
                End If
                _Row("Shaghel_Hokm") = _Var_Row_Proccessed("Shaghel")
                _sum += _Var_Row_Proccessed("Shaghel")
                ' The TafavotTatbigh columns are only divided by Zarib_Post, with no coefficient
                ' and no rounding.
                _Var_Row_Proccessed("TafavotTatbigh") = _Var_Row_Source("TafavotTatbigh") / Zarib_Post
                _Var_Row_Proccessed("TafavotTatbigh_Maghamat") = _Var_Row_Source("TafavotTatbigh_Maghamat") / Zarib_Post
                _Row("TafavotTatbigh_Maghamat_Hokm") = _Var_Row_Proccessed("TafavotTatbigh_Maghamat")

                _Var_Row_Proccessed("TafavotTatbighSal90") = _Var_Row_Source("TafavotTatbighSal90") / Zarib_Post
                _Row("TafavotTatbighSal90") = _Var_Row_Proccessed("TafavotTatbighSal90")

                ' ToseaYafteh becomes a whole percentage of the source base Shoghl_Hokm +
                ' FogholadeModiriat + Shaghel + TafavotTatbigh_Hokm, rounded half away from zero.
                ' For example, 150 over a base of 1000 gives 15, and the next step takes 15
                ' percent of the recomputed base.
                _Var_Row_Proccessed("ToseaYafteh") = Math.Round((_Var_Row_Source("ToseaYafteh") / (_Var_Row_Source("Shoghl_Hokm") + _Var_Row_Source("FogholadeModiriat") + _Var_Row_Source("Shaghel") + _Var_Row_Source("TafavotTatbigh_Hokm"))) * 100, 0, MidpointRounding.AwayFromZero)

                ' The recomputed base mixes the new Shoghl_Hokm, FogholadeModiriat and Shaghel
                ' with TafavotTatbigh_Hokm as copied from the source, since that column is not
                ' recalculated here. With 15 percent and a new base of 1234, the product 185.1
                ' rounds down to 185.
                If (_Var_Row_Proccessed("ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm"))) - Math.Floor(_Var_Row_Proccessed("ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm"))) > 0.5 Then
                    _Var_Row_Proccessed("ToseaYafteh_Hokm") = Math.Ceiling(_Var_Row_Proccessed("ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm")))

                Else

                    _Var_Row_Proccessed("ToseaYafteh_Hokm") = Math.Floor(_Var_Row_Proccessed("ToseaYafteh") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm")))
                End If
                ' The BadiAbohava_Hokm column first holds the percentage and is then overwritten
                ' by the amount, so these two steps cannot swap. Its source base reads the
                ' FogholadeModiriat_Hokm and Shaghel_Hokm columns rather than FogholadeModiriat
                ' and Shaghel.
                _Var_Row_Proccessed("BadiAbohava_Hokm") = Math.Round((_Var_Row_Source("BadiAbohava_Hokm") / (_Var_Row_Source("Shoghl_Hokm") + _Var_Row_Source("FogholadeModiriat_Hokm") + _Var_Row_Source("Shaghel_Hokm") + _Var_Row_Source("TafavotTatbigh_Hokm"))) * 100, 0, MidpointRounding.AwayFromZero)
                If (_Var_Row_Proccessed("BadiAbohava_Hokm") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm"))) - Math.Floor(_Var_Row_Proccessed("BadiAbohava_Hokm") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm"))) > 0.5 Then
                    _Var_Row_Proccessed("BadiAbohava_Hokm") = Math.Ceiling(_Var_Row_Proccessed("BadiAbohava_Hokm") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm")))
                Else
                    _Var_Row_Proccessed("BadiAbohava_Hokm") = Math.Floor(_Var_Row_Proccessed("BadiAbohava_Hokm") * 0.01 * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeModiriat") + _Var_Row_Proccessed("Shaghel") + _Var_Row_Proccessed("TafavotTatbigh_Hokm")))

                End If

                _Var_Row_Proccessed("Score_FogholadeIsarGari") = (_Var_Row_Source("Score_FogholadeIsarGari") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_FogholadeIsarGari") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_FogholadeIsarGari") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("FogholadeIsarGari") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeIsarGari") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("FogholadeIsarGari") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeIsarGari") * _Var_Row_Proccessed("Score"))
                End If
                _sum += _Var_Row_Proccessed("FogholadeIsarGari")
                _Row("FogholadeIsarGari_Hokm") = _Var_Row_Proccessed("FogholadeIsarGari")
                '=====================
                _Var_Row_Proccessed("Score_KhGang") = (_Var_Row_Source("Score_KhGang") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("KhGang") = Math.Ceiling(_Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("KhGang") = Math.Floor(_Var_Row_Proccessed("Score_KhGang") * _Var_Row_Proccessed("Score"))
                End If

                _sum += _Var_Row_Proccessed("KhGang")
                ' From here on, _Row receives both the scaled score and the amount for each item.
                _Row("Score_KhGang_Hokm") = _Var_Row_Proccessed("Score_KhGang")
                _Row("KhGang_Hokm") = _Var_Row_Proccessed("KhGang")

                '=================
                _Var_Row_Proccessed("Score_Aelemandi") = (_Var_Row_Source("Score_Aelemandi") / Zarib_Emp) * 1
                ' Aelemandi and Olad follow the same score times Score pattern, but their amounts
                ' are not added to _sum.
                If (_Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("Aelemandi") = Math.Ceiling(_Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("Aelemandi") = Math.Floor(_Var_Row_Proccessed("Score_Aelemandi") * _Var_Row_Proccessed("Score"))
                End If

                _Row("Score_Aelemandi_Hokm") = _Var_Row_Proccessed("Score_Aelemandi")
                _Row("Aelemandi_Hokm") = _Var_Row_Proccessed("Aelemandi")

                '=================
                _Var_Row_Proccessed("Score_Olad") = (_Var_Row_Source("Score_Olad") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("Olad") = Math.Ceiling(_Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("Olad") = Math.Floor(_Var_Row_Proccessed("Score_Olad") * _Var_Row_Proccessed("Score"))
                End If

                _Row("Score_Olad_Hokm") = _Var_Row_Proccessed("Score_Olad")
                _Row("Olad_Hokm") = _Var_Row_Proccessed("Olad")
                '=================
                _Var_Row_Proccessed("Score_FogholadeSakhtiKar") = (_Var_Row_Source("Score_FogholadeSakhtiKar") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("FogholadeSakhtiKar") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("FogholadeSakhtiKar") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeSakhtiKar") * _Var_Row_Proccessed("Score"))
                End If
                _sum += _Var_Row_Proccessed("FogholadeSakhtiKar")
                _Row("Score_FogholadeSakhtiKar_Hokm") = _Var_Row_Proccessed("Score_FogholadeSakhtiKar")
                _Row("FogholadeSakhtiKar_Hokm") = _Var_Row_Proccessed("FogholadeSakhtiKar")
                '================
                _Var_Row_Proccessed("Score_FogholadeShoghl") = (_Var_Row_Source("Score_FogholadeShoghl") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("FogholadeShoghl") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("FogholadeShoghl") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeShoghl") * _Var_Row_Proccessed("Score"))
                End If
                _sum += _Var_Row_Proccessed("FogholadeShoghl")
                _Row("Score_FogholadeShoghl_Hokm") = _Var_Row_Proccessed("Score_FogholadeShoghl")
                _Row("FogholadeShoghl_Hokm") = _Var_Row_Proccessed("FogholadeShoghl")
                ' The year passed to Calc_Zarib is capped: 1402 and later use 1400, and earlier
                ' years use their own value. The result is held in an Integer, so a fractional
                ' coefficient is rounded to a whole number before TafavotBandYe98 and Tadil use
                ' it.
                Dim _Zarib_98_K As Integer = Calc_Zarib(IIf(_Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4) >= 1403, 1400, IIf(_Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4) = 1402, 1400, _Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4))), 0)
                ' This score comes from the source Max_Score_TafavotBandYe98 column. Like
                ' Score_Tadil, it is not divided by Zarib_Emp.
                _Var_Row_Proccessed("Score_TafavotBandYe98") = _Var_Row_Source("Max_Score_TafavotBandYe98")
                If (_Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_98_K) - Math.Floor(_Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_98_K) > 0.5 Then
                    _Var_Row_Proccessed("TafavotBandYe98") = Math.Ceiling(_Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_98_K)
                Else
                    _Var_Row_Proccessed("TafavotBandYe98") = Math.Floor(_Var_Row_Proccessed("Score_TafavotBandYe98") * _Zarib_98_K)
                End If
                _sum += _Var_Row_Proccessed("TafavotBandYe98")
                _Row("Score_TafavotBandYe98_Hokm") = _Var_Row_Proccessed("Score_TafavotBandYe98")
                _Row("TafavotBandYe98_Hokm") = _Var_Row_Proccessed("TafavotBandYe98")

                '==========================

                _Var_Row_Proccessed("Score_Tadil") = _Var_Row_Source("Score_Tadil")
                If (_Var_Row_Proccessed("Score_Tadil") * _Zarib_98_K) - Math.Floor(_Var_Row_Proccessed("Score_Tadil") * _Zarib_98_K) > 0.5 Then
                    _Var_Row_Proccessed("Tadil") = Math.Ceiling(_Var_Row_Proccessed("Score_Tadil") * _Zarib_98_K)
                Else
                    _Var_Row_Proccessed("Tadil") = Math.Floor(_Var_Row_Proccessed("Score_Tadil") * _Zarib_98_K)
                End If
                _sum += _Var_Row_Proccessed("Tadil")
                _Row("Score_Tadil_Hokm") = _Var_Row_Proccessed("Score_Tadil")
                _Row("Tadil_Hokm") = _Var_Row_Proccessed("Tadil")
                '==============================
                _Var_Row_Proccessed("Score_Vige") = _Var_Row_Source("Score_Vige")
                ' Vige is a percentage of _sum, so it must come after every summed amount. For
                ' example, a _sum of 40000 with Score_Vige 7.5 gives 3000.
                If (_sum * _Var_Row_Proccessed("Score_Vige") * 0.01) - Math.Floor(_sum * _Var_Row_Proccessed("Score_Vige") * 0.01) > 0.5 Then
                    _Var_Row_Proccessed("Vige") = Math.Ceiling(_sum * _Var_Row_Proccessed("Score_Vige") * 0.01)
                Else
                    _Var_Row_Proccessed("Vige") = Math.Floor(_sum * _Var_Row_Proccessed("Score_Vige") * 0.01)
                End If
                _Row("Score_Vige_Hokm") = _Var_Row_Proccessed("Score_Vige")
                _Row("Vige_Hokm") = _Var_Row_Proccessed("Vige")
                '============================================
                If _Var_Row_Source("FogholadeIsarGari51") <> 0 Then
                    ' This is recalculated only when the source amount is nonzero, using
                    ' _Calc_Hadeaghal_Hoghogh for the Dtstart year with _Taahol.mojarrad.
                    ' Otherwise the copied source value stays, and _Row receives the value either
                    ' way.
                    _Var_Row_Proccessed("FogholadeIsarGari51") = _Calc_Hadeaghal_Hoghogh(_Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4), _Taahol.mojarrad, True)

                End If
                _Row("FogholadeIsarGari51_Hokm") = _Var_Row_Proccessed("FogholadeIsarGari51")
                '========================================================
                _Var_Row_Proccessed("Score_Tarmim") = (_Var_Row_Source("Score_Tarmim") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("Tarmim") = Math.Ceiling(_Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("Tarmim") = Math.Floor(_Var_Row_Proccessed("Score_Tarmim") * _Var_Row_Proccessed("Score"))
                End If
                ' Tarmim and FogholadeHemayatGhazai are computed after Vige and are not added to
                ' _sum, so they do not change it.
                _Row("Score_Tarmim_Hokm") = _Var_Row_Proccessed("Score_Tarmim")
                _Row("Tarmim_Hokm") = _Var_Row_Proccessed("Tarmim")
                '==========================================================
                _Var_Row_Proccessed("Score_FogholadeHemayatGhazai") = (_Var_Row_Source("Score_FogholadeHemayatGhazai") / Zarib_Emp) * 1
                If (_Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Score")) - Math.Floor(_Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Score")) > 0.5 Then
                    _Var_Row_Proccessed("FogholadeHemayatGhazai") = Math.Ceiling(_Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Score"))
                Else
                    _Var_Row_Proccessed("FogholadeHemayatGhazai") = Math.Floor(_Var_Row_Proccessed("Score_FogholadeHemayatGhazai") * _Var_Row_Proccessed("Score"))
                End If
                _Row("Score_FogholadeHemayatGhazai_Hokm") = _Var_Row_Proccessed("Score_FogholadeHemayatGhazai")
                _Row("FogholadeHemayatGhazai_Hokm") = _Var_Row_Proccessed("FogholadeHemayatGhazai")
                '======================================================
                _Var_Row_Proccessed("Score_FogholadeRotbeBandi") = (_Var_Row_Source("Score_FogholadeRotbeBandi") / Zarib_Emp) * 1
                ' FogholadeRotbeBandi is a percentage of the recomputed Shoghl_Hokm +
                ' FogholadeShoghl + Shaghel rather than a score times Score, so it must follow
                ' those three. For instance, 12 percent of 50000 gives 6000.
                If ((_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01) * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeShoghl") + _Var_Row_Proccessed("Shaghel")) - Math.Floor((_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01) * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeShoghl") + _Var_Row_Proccessed("Shaghel"))) > 0.5) Then
                    _Var_Row_Proccessed("FogholadeRotbeBandi") = Math.Ceiling((_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01) * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeShoghl") + _Var_Row_Proccessed("Shaghel")))

                Else
                    _Var_Row_Proccessed("FogholadeRotbeBandi") = Math.Floor((_Var_Row_Proccessed("Score_FogholadeRotbeBandi") * 0.01) * (_Var_Row_Proccessed("Shoghl_Hokm") + _Var_Row_Proccessed("FogholadeShoghl") + _Var_Row_Proccessed("Shaghel")))

                End If
                ' _Row keeps this score under Score_RotbeBandi_Hokm, without the Fogholade part of
                ' the name.
                _Row("Score_RotbeBandi_Hokm") = _Var_Row_Proccessed("Score_FogholadeRotbeBandi")
                _Row("FogholadeRotbeBandi_Hokm") = _Var_Row_Proccessed("FogholadeRotbeBandi")
                ' Only Dtstart years 1401, 1402 and 1403 onward fetch the
                ' TafavotTatbigh_J_1_B_Alef_T_12 value; earlier years leave those columns
                ' untouched. The year string is compared with numbers through implicit conversion.
                If _Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4) = 1401 Then
                    ' _Row is passed with every value collected above, which is why it is filled
                    ' before this point. The result is the Value field of the first returned row.
                    ' If no rows come back, ElementAtOrDefault gives Nothing and reading Item
                    ' throws, which ends in the message box.
                    _Var_Row_Proccessed("TafavotTatbigh_J_1_B_Alef_T_12_1401") = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4), _Row).AsEnumerable.ElementAtOrDefault(0).Item("Value")
                    _Row("TafavotTatbigh_J_1_B_Alef_T_12_1401") = _Var_Row_Proccessed("TafavotTatbigh_J_1_B_Alef_T_12_1401")
                    ' Each year writes its own year-suffixed column and copies that value into the
                    ' shared TafavotTatbigh_J_1_B_Alef_T_12_Hokm column.
                    _Row("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = _Row("TafavotTatbigh_J_1_B_Alef_T_12_1401")
                ElseIf _Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4) = 1402 Then
                    _Var_Row_Proccessed("TafavotTatbigh_J_1_B_Alef_T_12_1402") = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4), _Row).AsEnumerable.ElementAtOrDefault(0).Item("Value")
                    _Row("TafavotTatbigh_J_1_B_Alef_T_12_1402") = _Var_Row_Proccessed("TafavotTatbigh_J_1_B_Alef_T_12_1402")
                    _Row("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = _Row("TafavotTatbigh_J_1_B_Alef_T_12_1402")

                ElseIf _Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4) >= 1403 Then
                    _Var_Row_Proccessed("TafavotTatbigh_J_1_B_Alef_T_12_1403") = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_Var_Row_Proccessed("Dtstart").ToString.Substring(0, 4), _Row).AsEnumerable.ElementAtOrDefault(0).Item("Value")
                    _Row("TafavotTatbigh_J_1_B_Alef_T_12_1403") = _Var_Row_Proccessed("TafavotTatbigh_J_1_B_Alef_T_12_1403")
                    _Row("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = _Row("TafavotTatbigh_J_1_B_Alef_T_12_1403")
                End If

            ElseIf _Var_Row_Source("Score_Shoghl") = 0 Then
                ' This branch is reached when Score_Shoghl is 0 in either mode. In modify mode
                ' these columns were already copied, so only the non-modify case gains them here.
                _Var_Row_Proccessed("ID_TbPost") = _Var_Row_Source("ID_TbPost")
                _Var_Row_Proccessed("Type") = _Var_Row_Source("Type")
                _Var_Row_Proccessed("Post") = _Var_Row_Source("Post")

            Else
                ' This branch is reached for a nonzero Score_Shoghl outside modify mode and gives
                ' the same result as the branch above.
                _Var_Row_Proccessed("ID_TbPost") = _Var_Row_Source("ID_TbPost")
                _Var_Row_Proccessed("Type") = _Var_Row_Source("Type")
                _Var_Row_Proccessed("Post") = _Var_Row_Source("Post")

            End If


        Catch ex As Exception
            ' Any exception inside the Try is shown to the user and the method returns normally.
            ' Values already written to the processed row stay, so the caller can receive a partly
            ' recomputed row.
            MsgBox(ex.Message)
        End Try


    End Sub
End Class
