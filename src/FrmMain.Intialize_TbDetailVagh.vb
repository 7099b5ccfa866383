' Fills a detail table for the form from a set of decree rows, placing up to eight new decrees
' side by side per block of 25 labelled rows. Each decree gets a pair of columns: the even column
' holds new amounts and the odd column holds old amounts. A first pass appends the empty labelled
' rows, and a second pass loads each decree's items through ClsTbItemHokmAccess._Search and writes
' amounts, totals and differences into them. The second pass finds its rows only by arithmetic
' (block start Floor(J/8)*25 plus a fixed offset), so it depends on the first pass having made
' exactly that layout.
Imports System.Data.SqlClient
Imports misarel.ClsGlobal
Imports misarel.ClsGlobal.CodePardakht
Imports Janus.Windows.GridEX
Imports System
Imports Janus.Windows.UI.Tab
Imports Janus.Windows.Common
Imports CrystalDecisions.Shared

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "פונקשן"
    ''' <summary>
    ''' Appends rows to _Var_ClsDetailVagh and fills them in place. Only rows of _Var_ClsTbHokms
    ''' whose State equals _StateHokm._New are used, and both passes must apply that same test so
    ''' that block count and column slots stay aligned. The item table must supply FiNew, FiOld and
    ''' CodePardakht. The decree rows must supply Id_TbHokms, TypeHokm, DtEjra, Goroh and
    ''' Goroh_Past.
    ''' </summary>
    Public Sub _Intialize_TbDetailVagh(ByVal _Var_ClsTbHokms As ClsTbHokms, ByRef _Var_ClsDetailVagh As ClsDetailVagh)
        ' One detached row is kept ready; each label step fills it, adds it, then replaces it with
        ' a fresh row.
        Dim DetailVAgh As DataRow
        DetailVAgh = _Var_ClsDetailVagh.NewRow
        Dim I As Integer = 0
        Dim IJadid As Long = 0
        Dim IKol As Long = 0
        Dim FJadid As Long = 0
        Dim FKol As Long = 0
        ' Index over decree rows in the first pass; in the second pass it counts new decrees
        ' already placed, which selects the block.
        Dim J As Integer

        ' The two AfzayeshSanati sums collect the codes chosen by the DtEjra band for one decree.
        ' They feed rows 23 and 24 and are reset after each decree.
        Dim iAfzayeshSanati As Long = 0
        Dim fAfzayeshSanati As Long = 0
        Dim JamIAzDar As Long = 0
        Dim JamFAzDar As Long = 0
        ' JamPayeh and JamTashvighi sum FiNew and FiOld of the AfzayeshSanavati codes for one
        ' decree and end up in row 4.
        Dim JamPayeh As Long = 0
        Dim JamTashvighi As Long = 0

        ' Each group of up to eight new decrees gets 25 labelled rows. Block b therefore covers rows b*25 to
        ' b*25+24, and the writes below rely on that layout.
        For J = 0 To _Var_ClsTbHokms.Rows.Count - 1
            ' Rows that are not new neither open a block nor take a slot.
            If Not (_Var_ClsTbHokms.Rows(J)("State") = _StateHokm._New) Then Continue For
            I = I + 1
            ' Only the 1st, 9th, 17th and later new decrees open a block. For example, 10 new
            ' decrees pass here at I = 1 and I = 9, giving two blocks and 50 rows; with no new
            ' decrees no rows are added.
            If ((I - 1) Mod 8) <> 0 Then Continue For
            For K As Integer = 0 To 24
                ' K equals the row offset inside the block. Rows 3 to 21 are labelled with the
                ' payment-code names joined by "/", matching the codes the second pass routes to
                ' those offsets. Rows 0 to 2 and 22 to 24 get fixed text.
                Select Case K
                    Case 0
                        DetailVAgh("Sharh") = "نوع حکم"
                    Case 1
                        DetailVAgh("Sharh") = "تاریخ اجرای حکم"
                    Case 2
                        DetailVAgh("Sharh") = "گروه/طبقه شغلی"
                    Case 3
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.HoghoghMabna) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.HaghShoghl)
                    Case 4
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.AfzayeshSanavati) + "/" + GetString_CodePardakht(CodePardakht.HaghShaghel)
                    Case 5
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeShoghl)
                    Case 6
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeSakhtiKar)
                    Case 7
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.mahromiat_Az_Tashilat) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth)
                    Case 8
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.MahrimiatRosta)
                    Case 9
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.Badi_Ab_O_Hava)
                    Case 10
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeBarjestegi) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran)
                    Case 11
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.AeleMandi)
                    Case 12
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.olad)
                    Case 13
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.HadeaghlDaryafti)
                    Case 14
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.HaghMasoliat) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeModiriat)
                    Case 15
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeJazbModiran) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.fogholadeJazb) _
                                   + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh)
                    Case 16
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.KomakHazineMaskan) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeIsargari)
                    Case 17
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.fogholAdeTadil) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.Tadil)

                    Case 18
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeVizheh)
                    Case 19
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.JazbManateghMahrom) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.FogholadeIsargariMade51)
                    Case 20
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbighHamtaraziHeatElmi) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotBandYe98)
                    Case 21
                        DetailVAgh("Sharh") = GetString_CodePardakht(ClsGlobal.CodePardakht.FogholAdeEstesNai) + "/" + GetString_CodePardakht(ClsGlobal.CodePardakht.TafavotTatbigh)
                    Case 22
                        DetailVAgh("Sharh") = "جمع"
                    Case 23

                        DetailVAgh("Sharh") = "مجموع مشمول کسور"
                    Case 24

                        DetailVAgh("Sharh") = "اختلاف کسور"

                End Select
                ' A new row is created after each Add so the next label goes into a separate
                ' DataRow. The row created after the final label is never added.
                _Var_ClsDetailVagh.Rows.Add(DetailVAgh)
                DetailVAgh = _Var_ClsDetailVagh.NewRow()
            Next
        Next
        Dim DataView_TbHokms As DataView = New DataView
        I = 0
        J = 0

        For R As Integer = 0 To _Var_ClsTbHokms.Rows.Count - 1
            If _Var_ClsTbHokms.Rows(R)("State") = _StateHokm._New Then

                If ((I Mod 8) = 0 And I <> 0) Then
                    I = 0
                End If

                ' Items are fetched separately for each decree, using its Id_TbHokms as the search
                ' key.
                Dim _ClsInfoTbItemHokm As New ClsTbItemHokm.InfoTable
                _ClsInfoTbItemHokm._ID_TbHokm = _Var_ClsTbHokms.Rows(R)("Id_TbHokms")
                Dim _AccessClsTbItemHokm As New ClsTbItemHokmAccess
                Dim _ClsTbItemHokmS As ClsTbItemHokm _
                = _AccessClsTbItemHokm._Search(_ClsInfoTbItemHokm, _TypeDataBase.None, "", Nothing)

                ' Every item of the decree passes through routing, the row 22 totals and the band
                ' sums. A decree with no items skips this loop, so its rows 0 and 1 stay empty
                ' while rows 2, 4 and 22 to 24 still get values, zeros for the amounts.
                For K = 0 To _ClsTbItemHokmS.Rows.Count - 1


                    ' The decree's type is written to both columns of its pair. For example, J =
                    ' 10 and I = 2 address row Floor(10/8)*25 = 25, columns 4 and 5.
                    _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25).Item(2 * I) = GetString_TypeHokm(_Var_ClsTbHokms.Rows(R)("TypeHokm"))
                    _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25).Item(2 * I + 1) = _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25).Item(2 * I)
                    'Next row ...DtEjra
                    _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 1).Item(2 * I) = _Var_ClsTbHokms.Rows(R)("DtEjra")
                    ' DtEjra has to be written before the band test further down, because that
                    ' test reads the date back from this cell instead of from the decree row.
                    _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 1).Item(2 * I + 1) = _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 1).Item(2 * I)


                    ' Each code in a case list writes its FiNew and FiOld (DBNull read as 0) into
                    ' one fixed row offset. Codes that share a row replace each other's values, so
                    ' when several items fall on the same row only the last item processed is
                    ' shown. Codes not listed here reach no row through this Select.
                    Select Case _ClsTbItemHokmS.Rows(K)("CodePardakht")
                        Case HoghoghMabna, HaghShoghl
                            'next row 3
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 3).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 3).Item(2 * I + 1) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case FogholadeShoghl
                            'Next row 5
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 5).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 5).Item(2 * I + 1) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case FogholadeSakhtiKar
                            'Next row 6
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 6).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 6).Item(2 * I + 1) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case mahromiat_Az_Tashilat, fogholadeManateghKamtarToseaYafeth
                            'Next row 7
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 7).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 7).Item(2 * I + 1) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case MahrimiatRosta
                            'Next row 8
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 8).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 8).Item(2 * I + 1) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case Badi_Ab_O_Hava
                            'Next row 9
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 9).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 9).Item(2 * I + 1) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case FogholAdeBarjestegi, MabeoTefavoteT2BandZM87Isaragran
                            'Next row 10
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 10).Item(2 * I) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 10).Item(2 * I + 1) = _
                              IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case AeleMandi
                            'Next row 11
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 11).Item(2 * I) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 11).Item(2 * I + 1) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case CodePardakht.olad
                            'Next row 12
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 12).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 12).Item(2 * I + 1) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case HadeaghlDaryafti
                            'Next row 13
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 13).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 13).Item(2 * I + 1) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case HaghMasoliat, FogholAdeModiriat
                            'Next row 14
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 14).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 14).Item(2 * I + 1) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case 144
                            'Next row 15
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 15).Item(2 * I) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 15).Item(2 * I + 1) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case KomakHazineMaskan, FogholAdeIsargari
                            'Next row 16
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 16).Item(2 * I) = _
                              IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 16).Item(2 * I + 1) = _
                           IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case fogholAdeTadil, TarmimFogholAdeJazb, Tadil
                            'Next row 17
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 17).Item(2 * I) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 17).Item(2 * I + 1) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case FogholAdeVizheh
                            'Next row 18
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 18).Item(2 * I) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 18).Item(2 * I + 1) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case JazbManateghMahrom, FogholadeIsargariMade51
                            'Next row 19
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 19).Item(2 * I) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 19).Item(2 * I + 1) = _
                              IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case TafavotTatbighHamtaraziHeatElmi, TafavotBandYe98
                            'Next row 20
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 20).Item(2 * I) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 20).Item(2 * I + 1) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        Case TafavotTatbigh, TafavotTabiigh, FogholAdeEstesNai
                            'Next row21
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 21).Item(2 * I) = _
                            IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 21).Item(2 * I + 1) = _
                             IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                        ' These codes have no row of their own in this Select. Their sums are
                        ' written to row 4 once all items have been processed.
                        Case AfzayeshSanavati, AfzayeshSanavatiBasij
                            JamPayeh += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                            JamTashvighi += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                    End Select

                    ' Row 22 totals count every item whatever its code; DBNull amounts are
                    ' skipped, and other values go through CLng.
                    If Not IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")) Then
                        IJadid += CLng(_ClsTbItemHokmS.Rows(K)("FiNew"))
                    End If

                    If Not IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")) Then
                        IKol += CLng(_ClsTbItemHokmS.Rows(K)("FiOld"))
                    End If

                    ' Items with no code do not count toward the band sums.
                    If Not IsDBNull(_ClsTbItemHokmS.Rows(K)("CodePardakht")) Then
                        ' The band is chosen from the first four characters of the written DtEjra
                        ' read as a number. That value must start with four numeric characters, or
                        ' Substring or CDbl throws. For example, a value starting "1390" is above
                        ' 1387 and uses the first code set, and "1375" falls through to the next
                        ' test.
                        If CDbl(_Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 1).Item(2 * I).ToString.Substring(0, 4)) > 1387 Then
                            Select Case _ClsTbItemHokmS.Rows(K)("CodePardakht")
                                Case HaghShaghel, HaghShoghl, CodePardakht.Shoghl_Herfei, CodePardakht.FogholAdeModiriat, CodePardakht.TafavotTatbighHedeaghlAfzayesh, CodePardakht.AfzayeshJezeBBand11, CodePardakht.TafavotTatbighIsargaran, CodePardakht.TafavotTatbighModiriat
                                    fAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    iAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                    JamFAzDar += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    JamIAzDar += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                ' When _Form580_FogholadeIsargari51_Delete is True, the IIf places
                                ' -1 in the list instead of FogholadeIsargariMade51, so items with
                                ' that code do not match this case.
                                Case CodePardakht.FogholAdeIsargari, CodePardakht.FogholadeShoghl, CodePardakht.TafavotTatbigh, CodePardakht.FogholadeSakhtiKar, CodePardakht.FogholAdeVizheh, CodePardakht.TafavotBandYe98, CodePardakht.Tadil, CodePardakht.TafavotTatbighIsargaran, CodePardakht.TafavotTatbighModiriat, CodePardakht.TafavotTatbighMaghamat, CodePardakht.FogholAdeNeshanhaiDolai, CodePardakht.KhadamatDarManateghJangZadeh, IIf(_Form580_FogholadeIsargari51_Delete = False, CodePardakht.FogholadeIsargariMade51, -1), CodePardakht.HadeaghlDaryafti, CodePardakht.MabeoTefavoteT2BandZM87Isaragran


                                    fAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    iAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                    FJadid += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    FKol += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                            End Select

                        ElseIf CDbl(_Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 1).Item(2 * I).ToString.Substring(0, 4)) > 1369 Then
                            ' Reached when the leading number is above 1369 and no more than 1387.
                            ' This band uses its own, wider set of codes, including HoghoghMabna
                            ' and the AfzayeshSanavati codes.
                            Select Case _ClsTbItemHokmS.Rows(K)("CodePardakht")
                                Case HoghoghMabna, AfzayeshSanavati, AfzayeshSanavatiBasij
                                    fAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    iAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                    JamFAzDar += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    JamIAzDar += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))

                                Case CodePardakht.FogholadeShoghl, CodePardakht.FogholadeSakhtiKar, CodePardakht.fogholadeJazb, CodePardakht.FogholAdeJazbModiran, CodePardakht.FogholAdeBarjestegi, CodePardakht.fogholAdeTadil, CodePardakht.FogholAdeVizheh, CodePardakht.TafavotTabiigh, CodePardakht.TafavotHoghoghBaHiatAlemi, CodePardakht.HaghMasoliat, CodePardakht.MahrimiatRosta, CodePardakht.JazbManateghMahrom, CodePardakht.haghFani, CodePardakht.TarmimFogholAdeJazb, CodePardakht.FogholAdeEstesNai, CodePardakht.HaghSarparasti, CodePardakht.HadeaghlDaryafti, CodePardakht.FogholAdeNobatKari
                                    fAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    iAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                    FJadid += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    FKol += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))

                            End Select

                        ElseIf CDbl(_Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 1).Item(2 * I).ToString.Substring(0, 4)) > 1350 Then
                            ' Above 1350 and up to 1369 only HoghoghMabna and FogholadeShoghl
                            ' count. At 1350 or below no code counts, so rows 23 and 24 come out
                            ' as zero.
                            Select Case _ClsTbItemHokmS.Rows(K)("CodePardakht")
                                Case CodePardakht.HoghoghMabna
                                    fAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    iAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                    JamFAzDar += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    JamIAzDar += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                Case CodePardakht.FogholadeShoghl
                                    fAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    iAfzayeshSanati += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                                    FJadid += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiNew")), 0, _ClsTbItemHokmS.Rows(K)("FiNew"))
                                    FKol += IIf(IsDBNull(_ClsTbItemHokmS.Rows(K)("FiOld")), 0, _ClsTbItemHokmS.Rows(K)("FiOld"))
                            End Select
                        End If

                    End If

                Next

                ' The Sharh label of row 22 is set again here, so it holds the fixed text even if
                ' value writes into this row changed it.
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 22).Item(2 * I) = IJadid
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 22).Item(2 * I + 1) = IKol
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 22)("Sharh") = "جمع"

                ' Row 23 holds the band sums: the FiNew sum in the new column and the FiOld sum in
                ' the old column.
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 23).Item(2 * I) = fAfzayeshSanati
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 23).Item(2 * I + 1) = iAfzayeshSanati


                ' Both columns get the same difference. For example, 5,000,000 new and 4,200,000
                ' old give 800,000 in each column.
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 24).Item(2 * I) = (fAfzayeshSanati) - (iAfzayeshSanati)
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 24).Item(2 * I + 1) = (fAfzayeshSanati) - (iAfzayeshSanati)

                ' Row 4 gets the AfzayeshSanavati sums. Its combined label from the first pass is
                ' replaced with fixed text.
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 4).Item(2 * I) = JamPayeh
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 4).Item(2 * I + 1) = JamTashvighi
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 4)("Sharh") = "افزایش سنواتی"


                'add Goroh And GorohPast
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 2).Item(2 * I) = _Var_ClsTbHokms.Rows(R)("Goroh")
                ' Row 2 is written outside the item loop, so the group values appear even for a
                ' decree that has no items.
                _Var_ClsDetailVagh.Rows(Math.Floor(J / 8) * 25 + 2).Item(2 * I + 1) = _Var_ClsTbHokms.Rows(R)("Goroh_Past")

                ' Move to the next slot and count, then clear the per-decree sums so the next
                ' column reflects only its own decree.
                I = I + 1
                J = J + 1
                IJadid = 0
                IKol = 0
                fAfzayeshSanati = 0
                iAfzayeshSanati = 0
                JamPayeh = 0
                JamTashvighi = 0

            End If
        Next


    End Sub

#End Region

End Class
