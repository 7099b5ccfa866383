' Builds the pay items of a ruling for the person and effective date on the form, and returns them
' as one ClsTbItemHokm. The single method first runs a ClsTbHokmsAccess search keyed on the
' person, the date text and the SelectLastSanavat mode, and turns any single-row result into a
' count passed to _Calc_HadeaGHALdARYAfti. It then picks a set of _Calc_ helpers by the ruling
' type in _Type and by the year at the start of TxtDtNew.Text: dates from 1370 through 1387 use
' one family of helpers, dates from 1388 on another, and earlier dates run none. Every helper
' receives the same result object, created empty at the start and returned after the last call,
' and most also get a multiplier of 1 or one half. The form must already hold _Nserial_Prs, the
' date text, _Type, the checkboxes, CmbMaghta and objClsTbHokms before this runs.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports Janus.Data
Imports Janus.Windows.UI.Dock


Partial Public Class FrmHokm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates a new result on every call. The method itself only reads form controls and fields
    ''' and runs one search; the _Calc_ helpers it calls do the filling.
    ''' </summary>
    Public Function _Calc_Hoghogh() As ClsTbItemHokm
        ' Shared by every helper call below. Each helper receives this one instance, and it is the
        ' value returned, so it must not be replaced inside the Select.
        Dim objClsTbItemHokmResult = New ClsTbItemHokm
        Dim objClsTbItemHokmOld = New ClsTbItemHokm
        ' Count handed to _Calc_HadeaGHALdARYAfti in the full-factor branches. It is raised above
        ' 0 only when the search below returns exactly one row.
        Dim intAfzayeshSanavatiOld As Integer

        If (IsNothing(GrdinfoOld.DataSource) = False) Then
            objClsTbItemHokmOld = GrdinfoOld.DataSource
        End If

        ' The search criteria are the person id from _Nserial_Prs, the date exactly as typed in
        ' TxtDtNew, and the SelectLastSanavat selection mode.
        Dim objInfoTable = New ClsTbHokms.InfoTable
        objInfoTable._Id_TbPrs = _Nserial_Prs
        objInfoTable._DtEjra = TxtDtNew.Text
        objInfoTable._Selection = ClsTbHokms.Selection.SelectLastSanavat
        Dim objClsTbHokmsAccess = New ClsTbHokmsAccess
        ' The returned table is used twice: to derive the count below, and passed whole to the
        ' sanavati and basij helpers in most branches.
        Dim objClsTbHokmsLastSanavatBeforeEjra = objClsTbHokmsAccess._Search(objInfoTable, ClsGlobal._TypeDataBase.None, "", Nothing)
        intAfzayeshSanavatiOld = 0
        ' Only a single-row result is used. With zero rows or several rows the count stays 0, and
        ' the extra 1 for EetaieGorohTashvighi is not added either.
        If (objClsTbHokmsLastSanavatBeforeEjra.Rows.Count = 1) Then
            ' A DBNull GorohTashvighi adds nothing, so the count can still be 1 from the type
            ' check. Examples: GorohTashvighi 3 with type EetaieGorohTashvighi gives 4; DBNull
            ' with that type gives 1; 3 with any other type gives 3.
            If (IsDBNull(objClsTbHokmsLastSanavatBeforeEjra.Rows(0)("GorohTashvighi")) = False) Then
                intAfzayeshSanavatiOld += objClsTbHokmsLastSanavatBeforeEjra.Rows(0)("GorohTashvighi")
            End If
            If (_Type = ClsGlobal._TypeHokm.EetaieGorohTashvighi) Then
                intAfzayeshSanavatiOld += 1
            End If
        End If
        ' FaseleKhedmati and BedonHoghogh skip the year check. Every other branch converts the
        ' first four characters of TxtDtNew.Text with CDbl before any helper runs. A text shorter
        ' than four characters makes Substring throw ArgumentOutOfRangeException, and non-numeric
        ' leading characters make CDbl throw InvalidCastException. Example: "1387/05/01" gives
        ' 1387 and the earlier set; "1390/01/01" gives 1390 and the later set.
        Select Case _Type
            ' For both transfer types, the earlier-year set runs the sanavati and basij helpers
            ' without consulting the checkboxes. Unlike Case Else, this set has no
            ' MahromitAzTashilat, Rosta, Badi_Ab_Hava or JazbManateghMahrom calls.
            Case ClsGlobal._TypeHokm.EnteghalDaemKhoroji, ClsGlobal._TypeHokm.EnteghalmOVAGHATKhoroji
                ' A year below 1370 skips both inner sets, so the result comes back exactly as
                ' created.
                If CDbl(TxtDtNew.Text.Substring(0, 4)) >= 1370 Then
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                        ' Every helper in this set gets factor 1. The sanavati call also receives
                        ' the search table and four zero arguments.
                        _Calc_HoghoghMabna(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        _calc_AfzayeshSanavati(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1, 0, 0, 0, 0)
                        _Calc_AfzayeshgSanavatiBasij(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1)
                        _Calc_FogholadeSakhtiKar(objClsTbItemHokmResult, CmbMaghta.SelectedValue, 1, Nothing)
                        _Calc_FogholAdeBarjestegi(objClsTbItemHokmResult, 1, Nothing)
                        _calc_Aaelemandi(objClsTbItemHokmResult, 1)
                        _calc_Olad(objClsTbItemHokmResult, 1)
                        _Calc_Masoliat(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeEstesnaii(objClsTbItemHokmResult, 1, Nothing)
                        ' Passes the count derived from the search, as Case Else, MamorTahsil and
                        ' EhtesabSanavat do.
                        _Calc_HadeaGHALdARYAfti(objClsTbItemHokmResult, intAfzayeshSanavatiOld, 1)
                        _Calc_FogholadeJazb(objClsTbItemHokmResult, 1, Nothing)
                        _calc_hamtarazi(objClsTbItemHokmResult, 1)
                        _Calc_FogholAdeVijeh(objClsTbItemHokmResult, 1)
                        _calc_Tarmi(objClsTbItemHokmResult, 1)
                        _Calc_KomakHazineMaskan(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_HaghNavarMarzi(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_TafavotTatbighBefore88(objClsTbItemHokmResult, 1, Nothing)
                    Else
                        ' Year 1388 or later. This family shares only _Calc_FogholAdeShoghl with
                        ' the earlier-year set; _Calc_HoghoghMabna and the sanavati helpers are
                        ' not called here.
                        _Calc_HaghShoghl(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeModiriat(objClsTbItemHokmResult, 1)
                        _Calc_HaghShaghel(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh(objClsTbItemHokmResult, 1)
                        _Calc_Tosea(objClsTbItemHokmResult, 1)
                        _Calc_BadiAboHava_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_Fogholadeisargari(objClsTbItemHokmResult, 1)
                        _Calc_KhadamatDarManateghJangZadeh(objClsTbItemHokmResult, 1)
                        _calc_Aaelemandi_Kh(objClsTbItemHokmResult, 1)
                        _calc_Olad_Kh(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeSakhtiKar_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholadeIsargariMade51(objClsTbItemHokmResult, 1)
                        _Calc_Tadil(objClsTbItemHokmResult, 1)
                        _Calc_TafavotBandYe98(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeVige(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh_90(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeHemayatGhazai(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeRotbebandi(objClsTbItemHokmResult, 1)
                        _Calc_TarmimHoghogh(objClsTbItemHokmResult, 1)
                    End If
                End If
            ' A reduced set: four helpers before 1388 and two from 1388 on, all with factor 1. The
            ' sanavati and basij calls run here without consulting the checkboxes.
            Case ClsGlobal._TypeHokm.AmadeBeKhedmatTaSixMonth, ClsGlobal._TypeHokm.AmadeBeKhedmatExtraSixMonth
                If CDbl(TxtDtNew.Text.Substring(0, 4)) >= 1370 Then
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                        _Calc_HoghoghMabna(objClsTbItemHokmResult, 1, Nothing)
                        _calc_AfzayeshSanavati(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1, 0, 0, 0, 0)
                        _Calc_AfzayeshgSanavatiBasij(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                    Else
                        _Calc_HaghShoghl(objClsTbItemHokmResult, 1)
                        _Calc_HaghShaghel(objClsTbItemHokmResult, 1)
                    End If
                End If
            ' No year check, so any date, including one before 1370 or a malformed date text, gets
            ' this single call with factor 1.
            Case ClsGlobal._TypeHokm.FaseleKhedmati
                _Calc_HoghoghMabna(objClsTbItemHokmResult, 1, Nothing)
            ' The three half types share one branch in which most helpers get 1 / 2. In Visual
            ' Basic the / operator yields the Double 0.5, not the integer 0, so these items are
            ' scaled rather than zeroed. Some calls keep 1: the sanavati and basij calls,
            ' _Calc_HadeaGHALdARYAfti, and, from 1388, _Calc_Tosea and _Calc_BadiAboHava_Khadamat.
            Case ClsGlobal._TypeHokm.NimeBanovanLess, ClsGlobal._TypeHokm.NimeBanovanHigh, ClsGlobal._TypeHokm.MamorTahsilNime
                If CDbl(TxtDtNew.Text.Substring(0, 4)) >= 1370 Then
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                        _Calc_HoghoghMabna(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        ' Runs when objClsTbHokms holds exactly one row or CkbAfzayeshSanavati is
                        ' ticked. Or evaluates both sides, so objClsTbHokms is read, and must be
                        ' set, even when the box is checked. The factor stays 1 although the
                        ' surrounding calls are halved.
                        If (objClsTbHokms.Rows.Count = 1 Or CkbAfzayeshSanavati.Checked = True) Then
                            _calc_AfzayeshSanavati(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1, 0, 0, 0, 0)
                        End If
                        ' Follows the same rule with CkbAfzayeshBasiji, independently of the
                        ' sanavati box. For example, with two rows in objClsTbHokms and only the
                        ' basij box ticked, this call runs and the one above is skipped.
                        If (objClsTbHokms.Rows.Count = 1 Or CkbAfzayeshBasiji.Checked = True) Then
                            _Calc_AfzayeshgSanavatiBasij(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1)
                        End If
                        _Calc_FogholadeSakhtiKar(objClsTbItemHokmResult, CmbMaghta.SelectedValue, ((1 / 2)), Nothing)
                        _Calc_FogholAdeBarjestegi(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        ' MahromitAzTashilat and Rosta are called here, in EhtesabSanavat and in
                        ' Case Else, but in neither the transfer nor the MamorTahsil branch.
                        _calc_MahromitAzTashilat(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _calc_Rosta(objClsTbItemHokmResult, ((1 / 2)), Nothing)

                        _Calc_Badi_Ab_Hava(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _calc_JazbManateghMahrom(objClsTbItemHokmResult, ((1 / 2)), Nothing)

                        _calc_Aaelemandi(objClsTbItemHokmResult, ((1 / 2)))
                        _calc_Olad(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_Masoliat(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _Calc_FogholAdeEstesnaii(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        ' Passes 0 instead of intAfzayeshSanavatiOld, so the count from the search
                        ' has no effect for the half types. The last argument stays 1, not one
                        ' half.
                        _Calc_HadeaGHALdARYAfti(objClsTbItemHokmResult, 0, 1)
                        _calc_hamtarazi(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_FogholadeJazb(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _Calc_FogholAdeVijeh(objClsTbItemHokmResult, ((1 / 2)))
                        _calc_Tarmi(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_KomakHazineMaskan(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _Calc_HaghNavarMarzi(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _Calc_TafavotTatbighBefore88(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                    Else
                        ' From 1388 the half types run the same twenty helpers as the full-factor
                        ' branches, in the same order, only with the multiplier changed.
                        _Calc_HaghShoghl(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_FogholadeModiriat(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_HaghShaghel(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_Tabigh(objClsTbItemHokmResult, ((1 / 2)))
                        ' These two calls keep factor 1 while the rest of this set is halved.
                        _Calc_Tosea(objClsTbItemHokmResult, 1)
                        _Calc_BadiAboHava_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_Fogholadeisargari(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_KhadamatDarManateghJangZadeh(objClsTbItemHokmResult, ((1 / 2)))
                        _calc_Aaelemandi_Kh(objClsTbItemHokmResult, ((1 / 2)))
                        _calc_Olad_Kh(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_FogholadeSakhtiKar_Khadamat(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, ((1 / 2)), Nothing)
                        _Calc_FogholadeIsargariMade51(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_Tadil(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_TafavotBandYe98(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_FogholadeVige(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_Tabigh_90(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_FogholadeHemayatGhazai(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_FogholadeRotbebandi(objClsTbItemHokmResult, ((1 / 2)))
                        _Calc_TarmimHoghogh(objClsTbItemHokmResult, ((1 / 2)))
                    End If
                End If
            ' Before 1388 this matches Case Else, with the same checkbox rules, but without the
            ' FogholadeSakhtiKar, MahromitAzTashilat, Badi_Ab_Hava, JazbManateghMahrom and Rosta
            ' calls. From 1388 it is the standard full-factor set.
            Case ClsGlobal._TypeHokm.MamorTahsil
                If CDbl(TxtDtNew.Text.Substring(0, 4)) >= 1370 Then
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                        _Calc_HoghoghMabna(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        ' Same rule as in the half branch: exactly one row in objClsTbHokms or a
                        ' ticked box; both operands are evaluated.
                        If (objClsTbHokms.Rows.Count = 1 Or CkbAfzayeshSanavati.Checked = True) Then
                            _calc_AfzayeshSanavati(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1, 0, 0, 0, 0)
                        End If
                        If (objClsTbHokms.Rows.Count = 1 Or CkbAfzayeshBasiji.Checked = True) Then
                            _Calc_AfzayeshgSanavatiBasij(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1)
                        End If
                        _Calc_FogholAdeBarjestegi(objClsTbItemHokmResult, 1, Nothing)
                        _calc_Aaelemandi(objClsTbItemHokmResult, 1)
                        _calc_Olad(objClsTbItemHokmResult, 1)
                        _Calc_Masoliat(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeEstesnaii(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_HadeaGHALdARYAfti(objClsTbItemHokmResult, intAfzayeshSanavatiOld, 1)
                        _calc_hamtarazi(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeJazb(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeVijeh(objClsTbItemHokmResult, 1)
                        _calc_Tarmi(objClsTbItemHokmResult, 1)
                        _Calc_KomakHazineMaskan(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_HaghNavarMarzi(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_TafavotTatbighBefore88(objClsTbItemHokmResult, 1, Nothing)
                    Else
                        _Calc_HaghShoghl(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeModiriat(objClsTbItemHokmResult, 1)
                        _Calc_HaghShaghel(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh(objClsTbItemHokmResult, 1)
                        _Calc_Tosea(objClsTbItemHokmResult, 1)
                        _Calc_BadiAboHava_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_Fogholadeisargari(objClsTbItemHokmResult, 1)
                        _Calc_KhadamatDarManateghJangZadeh(objClsTbItemHokmResult, 1)
                        _calc_Aaelemandi_Kh(objClsTbItemHokmResult, 1)
                        _calc_Olad_Kh(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeSakhtiKar_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholadeIsargariMade51(objClsTbItemHokmResult, 1)
                        _Calc_Tadil(objClsTbItemHokmResult, 1)
                        _Calc_TafavotBandYe98(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeVige(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh_90(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeHemayatGhazai(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeRotbebandi(objClsTbItemHokmResult, 1)
                        _Calc_TarmimHoghogh(objClsTbItemHokmResult, 1)
                    End If
                End If
            ' Returns the empty result for any date. The date text is not parsed, so a malformed
            ' date does not throw here.
            Case ClsGlobal._TypeHokm.BedonHoghogh
                ' do nothing
            Case ClsGlobal._TypeHokm.EhtesabSanavat
                If CDbl(TxtDtNew.Text.Substring(0, 4)) >= 1370 Then
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                        _Calc_HoghoghMabna(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        ' Passes a newly constructed ClsTbHokms instead of the search result, so
                        ' the row found by the search is not passed to this call.
                        _calc_AfzayeshSanavati(objClsTbItemHokmResult, New ClsTbHokms, 1, 0, 0, 0, 0)
                        _Calc_FogholadeSakhtiKar(objClsTbItemHokmResult, CmbMaghta.SelectedValue, 1, Nothing)
                        _Calc_FogholAdeBarjestegi(objClsTbItemHokmResult, 1, Nothing)
                        _calc_MahromitAzTashilat(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_Badi_Ab_Hava(objClsTbItemHokmResult, 1, Nothing)
                        _calc_JazbManateghMahrom(objClsTbItemHokmResult, 1, Nothing)

                        _calc_Aaelemandi(objClsTbItemHokmResult, 1)
                        _calc_Olad(objClsTbItemHokmResult, 1)
                        _Calc_Masoliat(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeEstesnaii(objClsTbItemHokmResult, 1, Nothing)
                        ' The search-derived count is still passed here even though the sanavati
                        ' call above does not receive the search table.
                        _Calc_HadeaGHALdARYAfti(objClsTbItemHokmResult, intAfzayeshSanavatiOld, 1)
                        _calc_hamtarazi(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeJazb(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeVijeh(objClsTbItemHokmResult, 1)
                        _calc_Tarmi(objClsTbItemHokmResult, 1)
                        _calc_Rosta(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_KomakHazineMaskan(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_HaghNavarMarzi(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_TafavotTatbighBefore88(objClsTbItemHokmResult, 1, Nothing)
                    Else
                        _Calc_HaghShoghl(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeModiriat(objClsTbItemHokmResult, 1)
                        _Calc_HaghShaghel(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh(objClsTbItemHokmResult, 1)
                        _Calc_Tosea(objClsTbItemHokmResult, 1)
                        _Calc_BadiAboHava_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_Fogholadeisargari(objClsTbItemHokmResult, 1)
                        _Calc_KhadamatDarManateghJangZadeh(objClsTbItemHokmResult, 1)
                        _calc_Aaelemandi_Kh(objClsTbItemHokmResult, 1)
                        _calc_Olad_Kh(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeSakhtiKar_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholadeIsargariMade51(objClsTbItemHokmResult, 1)
                        _Calc_Tadil(objClsTbItemHokmResult, 1)
                        _Calc_TafavotBandYe98(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeVige(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh_90(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeHemayatGhazai(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeRotbebandi(objClsTbItemHokmResult, 1)
                        _Calc_TarmimHoghogh(objClsTbItemHokmResult, 1)
                    End If
                End If
            ' The default for every type not listed above. Before 1388 this is the widest set,
            ' with the sanavati and basij calls gated by the checkboxes as in the half branch.
            Case Else
                If CDbl(TxtDtNew.Text.Substring(0, 4)) >= 1370 Then
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                        _Calc_HoghoghMabna(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        ' Exactly one row in objClsTbHokms or a ticked CkbAfzayeshSanavati; both
                        ' operands are evaluated.
                        If (objClsTbHokms.Rows.Count = 1 Or CkbAfzayeshSanavati.Checked = True) Then
                            _calc_AfzayeshSanavati(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1, 0, 0, 0, 0)
                        End If
                        If (objClsTbHokms.Rows.Count = 1 Or CkbAfzayeshBasiji.Checked = True) Then
                            _Calc_AfzayeshgSanavatiBasij(objClsTbItemHokmResult, objClsTbHokmsLastSanavatBeforeEjra, 1)
                        End If
                        ' CmbMaghta.SelectedValue is passed as is, so the combo must have a
                        ' selection when a date from 1370 through 1387 reaches this call.
                        _Calc_FogholadeSakhtiKar(objClsTbItemHokmResult, CmbMaghta.SelectedValue, 1, Nothing)
                        _Calc_FogholAdeBarjestegi(objClsTbItemHokmResult, 1, Nothing)
                        _calc_MahromitAzTashilat(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_Badi_Ab_Hava(objClsTbItemHokmResult, 1, Nothing)
                        _calc_JazbManateghMahrom(objClsTbItemHokmResult, 1, Nothing)

                        _calc_Aaelemandi(objClsTbItemHokmResult, 1)
                        _calc_Olad(objClsTbItemHokmResult, 1)
                        _Calc_Masoliat(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeEstesnaii(objClsTbItemHokmResult, 1, Nothing)
                        ' Uses the count from the search, so for EetaieGorohTashvighi with a
                        ' single-row search it is at least 1.
                        _Calc_HadeaGHALdARYAfti(objClsTbItemHokmResult, intAfzayeshSanavatiOld, 1)
                        _calc_hamtarazi(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeJazb(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholAdeVijeh(objClsTbItemHokmResult, 1)
                        _calc_Tarmi(objClsTbItemHokmResult, 1)
                        _calc_Rosta(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_KomakHazineMaskan(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_HaghNavarMarzi(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_TafavotTatbighBefore88(objClsTbItemHokmResult, 1, Nothing)
                    Else
                        ' The same twenty calls, in the same order, as the transfer, MamorTahsil
                        ' and EhtesabSanavat branches, so a change meant for all full-factor types
                        ' has to be made in each of the four copies.
                        _Calc_HaghShoghl(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeModiriat(objClsTbItemHokmResult, 1)
                        _Calc_HaghShaghel(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh(objClsTbItemHokmResult, 1)
                        _Calc_Tosea(objClsTbItemHokmResult, 1)
                        _Calc_BadiAboHava_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_Fogholadeisargari(objClsTbItemHokmResult, 1)
                        _Calc_KhadamatDarManateghJangZadeh(objClsTbItemHokmResult, 1)
                        _calc_Aaelemandi_Kh(objClsTbItemHokmResult, 1)
                        _calc_Olad_Kh(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeSakhtiKar_Khadamat(objClsTbItemHokmResult, 1)
                        _Calc_FogholAdeShoghl(objClsTbItemHokmResult, 1, Nothing)
                        _Calc_FogholadeIsargariMade51(objClsTbItemHokmResult, 1)
                        _Calc_Tadil(objClsTbItemHokmResult, 1)
                        _Calc_TafavotBandYe98(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeVige(objClsTbItemHokmResult, 1)
                        _Calc_Tabigh_90(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeHemayatGhazai(objClsTbItemHokmResult, 1)
                        _Calc_FogholadeRotbebandi(objClsTbItemHokmResult, 1)
                        ' This is the last helper to run, so it sees whatever the nineteen calls
                        ' above have already done to the shared result.
                        _Calc_TarmimHoghogh(objClsTbItemHokmResult, 1)
                    End If

                End If
        End Select


        ' This is the empty instance created at the top when no helper ran: the type is
        ' BedonHoghogh, or a year-checked branch saw a year below 1370.
        Return objClsTbItemHokmResult
    End Function
End Class
