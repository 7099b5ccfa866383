' Copies each row of objClsTbItemHokmBazneshastegiView into the confirmed store behind
' ClsTbHokmBazneshastegiConfirmedAccess, using BgwMain so the form stays responsive. On load the
' form finds the ClsPrs record for _NSerial and shows its code and name. It then loads that
' record's rows through _SearchView_Last and clicks BtnProcess itself to start the worker. DoWork
' turns each row into an InfoTable, resolving text-coded columns to domain ids, then inserts,
' updates or replaces the stored record keyed by ID_TbPrs and Serial. Progress appears in
' LblconfiuredAhkam as a running count, and a clean finish closes the form.
Imports System.Data.SqlClient
Imports System.Math

Public Class FrmShowConfigureData

    ''' <summary>
    ''' Serves as both Cancel and Close. While the worker runs it only requests cancellation, and
    ''' DoWork checks that request at the start of each row. A second click after the worker has
    ''' finished closes the form.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        If BgwMain.IsBusy Then
            BgwMain.CancelAsync()
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Routes closing through BtnCancel so that a worker still running receives a cancellation
    ''' request instead of continuing unnoticed.
    ''' </summary>
    Private Sub FrmWelCome_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        BtnCancel.PerformClick()
    End Sub
    ''' <summary>
    ''' The button stays disabled until RunWorkerCompleted sees a successful run, so repeated clicks
    ''' cannot queue a second pass; the IsBusy check guards the same case for PerformClick calls.
    ''' </summary>
    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If Not BgwMain.IsBusy Then
            BtnProcess.Enabled = False
            BgwMain.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' ID_TbPrs of the record this form works on. The caller must set it before the form loads,
    ''' because Load uses it for both the ClsPrs lookup and the row search.
    ''' </summary>
    Public _NSerial As Long = -1
    ''' <summary>
    ''' Source rows for DoWork. Load replaces this instance with the search result, so anything
    ''' assigned here before Load is discarded.
    ''' </summary>
    Public objClsTbItemHokmBazneshastegiView As New ClsTbItemHokmBazneshastegiView
    ''' <summary>
    ''' Runs on the worker thread. For every source row it builds an InfoTable and writes it so that
    ''' exactly one stored record remains for the row's ID_TbPrs and Serial. Any exception thrown
    ''' here ends the run and reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BgwMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgwMain.DoWork

        ' Only the _ByForm580 input mode does any work; in every other mode the worker completes
        ' at once without touching the store.
        If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByForm580 Then
            ' Rows are handled in view order, and each row is written before the next is read, so
            ' a cancel or error leaves the earlier rows already stored.
            For It As Integer = 0 To objClsTbItemHokmBazneshastegiView.Rows.Count - 1
                ' Cancellation is seen only here, between rows, so the row being written when
                ' Cancel is pressed is always finished first.
                If BgwMain.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' A fresh InfoTable per row, so values from one row never carry into the next. A
                ' DBNull column leaves its field at whatever the new InfoTable holds.
                Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Dtstart")) Then objInfo._DtStart = objClsTbItemHokmBazneshastegiView.Rows(It)("Dtstart")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Barjestegi")) Then objInfo._Barjestegi = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Barjestegi")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeSakhtiKar")) Then objInfo._FogholadeSakhtiKar = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeSakhtiKar")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeSakhtiKar")) Then objInfo._Score_FogholadeSakhtiKar = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeSakhtiKar")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeShoghl")) Then objInfo._FogholadeShoghl = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeShoghl")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeShoghl")) Then objInfo._Score_FogholadeShoghl = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeShoghl")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeIsargari")) Then objInfo._FogholadeIsargari = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeIsargari")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeIsargari")) Then objInfo._Score_FogholadeIsargari = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeIsargari")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_KhGang")) Then objInfo._KhGang = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_KhGang")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_KhGang")) Then objInfo._Score_KhGang = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_KhGang")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeModiriat")) Then objInfo._FogholadeModiriat = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeModiriat")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeModiriat")) Then objInfo._Score_FogholadeModiriat = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeModiriat")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeIsargari51")) Then objInfo._FogholadeIsargari51 = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeIsargari51")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_MabeoTefavoteT2BandZM87Isaragran")) Then objInfo._MabeoTefavoteT2BandZM87Isaragran = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_MabeoTefavoteT2BandZM87Isaragran")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Shaghel")) Then objInfo._Shaghel = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Shaghel")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Shaghel")) Then objInfo._Score_Shaghel = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Shaghel")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Shoghl")) Then objInfo._Shoghl = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Shoghl")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Shoghl")) Then objInfo._Score_Shoghl = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Shoghl")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_ShoghlHefei")) Then objInfo._Shoghl_Herfei = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_ShoghlHefei")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Shoghl_Herfei")) Then objInfo._Score_Shoghl_Herfei = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Shoghl_Herfei")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Tadil")) Then objInfo._Tadil = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Tadil")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Tadil")) Then objInfo._Score_Tadil = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Tadil")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotBandYe98")) Then objInfo._TafavotBandYe98 = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotBandYe98")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_TafavotBandYe98")) Then objInfo._Score_TafavotBandYe98 = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_TafavotBandYe98")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeHemayatGhazai")) Then objInfo._FogholadeHemayatGhazai = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeHemayatGhazai")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeHemayatGhazai")) Then objInfo._Score_FogholadeHemayatGhazai = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeHemayatGhazai")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Aelemandi")) Then objInfo._Aelemandi = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Aelemandi")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Aelemandi")) Then objInfo._Score_Aelemandi = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Aelemandi")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Olad")) Then objInfo._Olad = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Olad")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Olad")) Then objInfo._Score_Olad = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Olad")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholAdeNeshanhaiDolai")) Then objInfo._FogholAdeNeshanhaiDolai = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholAdeNeshanhaiDolai")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholAdeNeshanhaiDolai")) Then objInfo._Score_FogholAdeNeshanhaiDolai = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholAdeNeshanhaiDolai")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbigh_Maghamat")) Then objInfo._TafavotTatbighMaghamat = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbigh_Maghamat")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbigh")) Then objInfo._TafavotTatbigh = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbigh")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Vige")) Then objInfo._Vige = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Vige")

                ' The columns below are copied as-is; the ones that follow them may hold either a
                ' numeric id or a display name and are resolved separately.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("ID_TbPrs")) Then objInfo._ID_TbPrs = objClsTbItemHokmBazneshastegiView.Rows(It)("ID_TbPrs")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Per")) Then objInfo._Per = objClsTbItemHokmBazneshastegiView.Rows(It)("Per")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Post")) Then objInfo._Post = objClsTbItemHokmBazneshastegiView.Rows(It)("Post")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("NoSodor")) Then objInfo._NoSodor = objClsTbItemHokmBazneshastegiView.Rows(It)("NoSodor")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("DtSodor")) Then objInfo._DtSodor = objClsTbItemHokmBazneshastegiView.Rows(It)("DtSodor")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Madrak")) Then objInfo._Madrak = objClsTbItemHokmBazneshastegiView.Rows(It)("Madrak")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("ReshteMadrak")) Then objInfo._ReshteMadrak = objClsTbItemHokmBazneshastegiView.Rows(It)("ReshteMadrak")
                ' A numeric value is taken as the id directly. Otherwise the text is normalised
                ' with _FixFarsi and matched against Name_Domain of the _Rotbe domain. If that
                ' gives no unique match, the _RotbeHerfei_Hokm domain is tried as well.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbehShoghli")) Then
                    If IsNumeric(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbehShoghli")) Then
                        objInfo._RotbehShoghli = objClsTbItemHokmBazneshastegiView.Rows(It)("RotbehShoghli")
                    Else
                        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._Rotbe, False)
                        Dim objDataView As New DataView With {.Table = objClsDomain}
                        ' The filter is an exact string comparison on the normalised text, so
                        ' spacing or letter-form differences that _FixFarsi does not remove will
                        ' not match.
                        objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbehShoghli"))) & "'"
                        ' Only a single match is accepted. For example, zero or two rows with the
                        ' same Name_Domain both fall through to the second domain rather than
                        ' choosing one.
                        If objDataView.Count = 1 Then
                            objInfo._RotbehShoghli = objDataView.Item(0)("Id_Domain")
                        Else
                            ' The same DataView is reused: assigning the new table and then a new
                            ' RowFilter re-evaluates the filter against the second domain.
                            objClsDomain = New ClsDomain(ClsGlobal._Enum._RotbeHerfei_Hokm, False)
                            objDataView.Table = objClsDomain
                            objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbehShoghli"))) & "'"
                            ' If neither domain yields exactly one match, _RotbehShoghli keeps its
                            ' default and no error is raised.
                            If objDataView.Count = 1 Then objInfo._RotbehShoghli = objDataView.Item(0)("Id_Domain")
                        End If
                    End If
                End If
                ' Same numeric-or-name rule against the _Estedad domain, with no fallback domain;
                ' an unmatched name leaves _PerfectTalent at its default.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("PerfectTalent")) Then
                    If IsNumeric(objClsTbItemHokmBazneshastegiView.Rows(It)("PerfectTalent")) Then
                        objInfo._PerfectTalent = objClsTbItemHokmBazneshastegiView.Rows(It)("PerfectTalent")
                    Else
                        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._Estedad, False)
                        Dim objDataView As New DataView With {.Table = objClsDomain}
                        objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("PerfectTalent"))) & "'"
                        If objDataView.Count = 1 Then objInfo._PerfectTalent = objDataView.Item(0)("Id_Domain")
                    End If
                End If
                ' Resolved like RotbehShoghli: the _RotbeHerfei domain first, then
                ' _RotbeHerfei_Hokm when the first lookup is not a unique match.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbeHerfei")) Then
                    If IsNumeric(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbeHerfei")) Then
                        objInfo._RotbeHerfei = objClsTbItemHokmBazneshastegiView.Rows(It)("RotbeHerfei")
                    Else
                        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)
                        Dim objDataView As New DataView With {.Table = objClsDomain}
                        objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbeHerfei"))) & "'"
                        If objDataView.Count = 1 Then
                            objInfo._RotbeHerfei = objDataView.Item(0)("Id_Domain")
                        Else
                            objClsDomain = New ClsDomain(ClsGlobal._Enum._RotbeHerfei_Hokm, False)
                            objDataView.Table = objClsDomain
                            objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("RotbeHerfei"))) & "'"
                            If objDataView.Count = 1 Then objInfo._RotbeHerfei = objDataView.Item(0)("Id_Domain")
                        End If
                    End If
                End If

                ' Resolved against _Rasteh. Unlike the fields above, both the numeric path and the
                ' looked-up id go through CInt, so a number outside Integer range throws.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Raste_TbInputHeaderAllHokm")) Then
                    If IsNumeric(objClsTbItemHokmBazneshastegiView.Rows(It)("Raste_TbInputHeaderAllHokm")) Then
                        objInfo._Raste_TbItemHokmBazneshastegiConfirmed = CInt(objClsTbItemHokmBazneshastegiView.Rows(It)("Raste_TbInputHeaderAllHokm"))
                    Else
                        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._Rasteh, False)
                        Dim objDataView As New DataView With {.Table = objClsDomain}
                        objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("Raste_TbInputHeaderAllHokm"))) & "'"
                        If objDataView.Count = 1 Then objInfo._Raste_TbItemHokmBazneshastegiConfirmed = CInt(objDataView.Item(0)("Id_Domain"))
                    End If
                End If

                ' Same numeric-or-name rule against the _TypeEstekhdam domain, with CInt applied
                ' to both paths.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeEstekhdam_TbInputHeaderAllHokm")) Then
                    If IsNumeric(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeEstekhdam_TbInputHeaderAllHokm")) Then
                        objInfo._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed = CInt(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeEstekhdam_TbInputHeaderAllHokm"))
                    Else
                        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)
                        Dim objDataView As New DataView With {.Table = objClsDomain}
                        objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeEstekhdam_TbInputHeaderAllHokm"))) & "'"
                        If objDataView.Count = 1 Then objInfo._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed = CInt(objDataView.Item(0)("Id_Domain"))
                    End If
                End If

                ' Same numeric-or-name rule against the _Isargari domain, with CInt applied to
                ' both paths.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeIsar_TbInputHeaderAllHokm")) Then
                    If IsNumeric(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeIsar_TbInputHeaderAllHokm")) Then
                        objInfo._TypeIsar_TbItemHokmBazneshastegiConfirmed = CInt(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeIsar_TbInputHeaderAllHokm"))
                    Else
                        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._Isargari, False)
                        Dim objDataView As New DataView With {.Table = objClsDomain}
                        objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("TypeIsar_TbInputHeaderAllHokm"))) & "'"
                        If objDataView.Count = 1 Then objInfo._TypeIsar_TbItemHokmBazneshastegiConfirmed = CInt(objDataView.Item(0)("Id_Domain"))
                    End If
                End If

                ' Serial is copied here for the write, and read again below as part of the search
                ' key.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Serial")) Then objInfo._Serial = objClsTbItemHokmBazneshastegiView.Rows(It)("Serial")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Tabaghe")) Then objInfo._Tabaghe = objClsTbItemHokmBazneshastegiView.Rows(It)("Tabaghe")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbighHedeaghlAfzayesh")) Then objInfo._TafavotTatbighHedeaghlAfzayesh = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbighHedeaghlAfzayesh")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbighIsargaran")) Then objInfo._TafavotTatbighIsargaran = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbighIsargaran")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbighModiriat")) Then objInfo._TafavotTatbighModiriat = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_TafavotTatbighModiriat")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_AfzayeshJezeBBand11")) Then objInfo._AfzayeshJezeBBand11 = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_AfzayeshJezeBBand11")

                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Course")) Then objInfo._Course = objClsTbItemHokmBazneshastegiView.Rows(It)("Course")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("GradeRotbe")) Then objInfo._GradeRotbe = objClsTbItemHokmBazneshastegiView.Rows(It)("GradeRotbe")
                ' Rank follows the numeric-or-name rule against the _Rank domain, with no fallback
                ' domain and no CInt.
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Rank")) Then
                    If IsNumeric(objClsTbItemHokmBazneshastegiView.Rows(It)("Rank")) Then
                        objInfo._Rank = objClsTbItemHokmBazneshastegiView.Rows(It)("Rank")
                    Else
                        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._Rank, False)
                        Dim objDataView As New DataView With {.Table = objClsDomain}
                        objDataView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi(CStr(objClsTbItemHokmBazneshastegiView.Rows(It)("Rank"))) & "'"
                        If objDataView.Count = 1 Then objInfo._Rank = objDataView.Item(0)("Id_Domain")
                    End If
                End If
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeRotbeBandi")) Then objInfo._Rotbebandi = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeRotbeBandi")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Tarmim")) Then objInfo._Score_Tarmim = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_Tarmim")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Tarmim")) Then objInfo._Tarmim = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_Tarmim")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeTakhassosi")) Then objInfo._Score_FogholadeTakhassosi = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeTakhassosi")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeTakhassosi")) Then objInfo._FogholadeTakhassosi = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeTakhassosi")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeKhas")) Then objInfo._Score_FogholadeKhas = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeKhas")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeKhas")) Then objInfo._FogholadeKhas = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeKhas")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeMashaghelKhadamati")) Then objInfo._Score_FogholadeMashaghelKhadamati = objClsTbItemHokmBazneshastegiView.Rows(It)("Score_FogholadeMashaghelKhadamati")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeMashaghelKhadamati")) Then objInfo._FogholadeMashaghelKhadamati = objClsTbItemHokmBazneshastegiView.Rows(It)("Fi_FogholadeMashaghelKhadamati")
                If Not IsDBNull(objClsTbItemHokmBazneshastegiView.Rows(It)("EventCode")) Then objInfo._EventCode = objClsTbItemHokmBazneshastegiView.Rows(It)("EventCode")

                ' Every update flag is set to _Yes so the update in the single-match branch writes
                ' each listed column. A field left unassigned because its column was DBNull is
                ' therefore written with its InfoTable default instead of keeping the stored
                ' value.
                objInfo._Update_ID_TbPrs = ClsGlobal._Updated._Yes
                objInfo._Update_DtStart = ClsGlobal._Updated._Yes
                ' DtEnd has no column read above, so it is always written from the InfoTable's own
                ' value.
                objInfo._Update_DtEnd = ClsGlobal._Updated._Yes
                objInfo._Update_Per = ClsGlobal._Updated._Yes
                objInfo._Update_Tabaghe = ClsGlobal._Updated._Yes
                objInfo._Update_RotbehShoghli = ClsGlobal._Updated._Yes
                objInfo._Update_Post = ClsGlobal._Updated._Yes
                objInfo._Update_Shoghl = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeModiriat = ClsGlobal._Updated._Yes
                objInfo._Update_Shaghel = ClsGlobal._Updated._Yes
                objInfo._Update_TafavotTatbigh = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeIsargari = ClsGlobal._Updated._Yes
                objInfo._Update_KhGang = ClsGlobal._Updated._Yes
                objInfo._Update_Barjestegi = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeShoghl = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeSakhtiKar = ClsGlobal._Updated._Yes
                objInfo._Update_Tadil = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeIsargari51 = ClsGlobal._Updated._Yes
                objInfo._Update_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes
                objInfo._Update_Vige = ClsGlobal._Updated._Yes
                objInfo._Update_Serial = ClsGlobal._Updated._Yes
                objInfo._Update_TafavotTatbighHedeaghlAfzayesh = ClsGlobal._Updated._Yes
                objInfo._Update_TafavotTatbighIsargaran = ClsGlobal._Updated._Yes
                objInfo._Update_TafavotTatbighModiriat = ClsGlobal._Updated._Yes
                objInfo._Update_AfzayeshJezeBBand11 = ClsGlobal._Updated._Yes

                objInfo._Update_Raste_TbItemHokmBazneshastegiConfirmed = ClsGlobal._Updated._Yes
                objInfo._Update_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed = ClsGlobal._Updated._Yes
                objInfo._Update_TypeIsar_TbItemHokmBazneshastegiConfirmed = ClsGlobal._Updated._Yes

                objInfo._Update_RotbeHerfei = ClsGlobal._Updated._Yes
                objInfo._Update_Shoghl_Herfei = ClsGlobal._Updated._Yes
                objInfo._Update_Tarmim = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeTakhassosi = ClsGlobal._Updated._Yes

                objInfo._Update_FogholadeKhas = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeMashaghelKhadamati = ClsGlobal._Updated._Yes
                objInfo._Update_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes
                ' This flag and the others below such as HadeaghlDaryafti, ToseaYafteh,
                ' BadiAbohava, ChildNo, Score_RotbeBandi and Score_TafavotBandYe98_Hokm also have
                ' no source column in this loop, so their fields carry only what the new InfoTable
                ' holds.
                objInfo._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
                objInfo._Update_Score_TafavotBandYe98_Hokm = ClsGlobal._Updated._Yes
                objInfo._Update_HadeaghlDaryafti = ClsGlobal._Updated._Yes


                objInfo._Update_TafavotBandYe98 = ClsGlobal._Updated._Yes
                objInfo._Update_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes
                objInfo._Update_Score_Tadil = ClsGlobal._Updated._Yes
                objInfo._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes

                objInfo._Update_Aelemandi = ClsGlobal._Updated._Yes
                objInfo._Update_Olad = ClsGlobal._Updated._Yes
                objInfo._Update_ToseaYafteh = ClsGlobal._Updated._Yes
                objInfo._Update_BadiAbohava = ClsGlobal._Updated._Yes
                objInfo._Update_Score_Shoghl = ClsGlobal._Updated._Yes
                objInfo._Update_Score_Shoghl_Herfei = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeModiriat = ClsGlobal._Updated._Yes

                objInfo._Update_Score_Shaghel = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeIsargari = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeShoghl = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeSakhtiKar = ClsGlobal._Updated._Yes

                objInfo._Update_Score_KhGang = ClsGlobal._Updated._Yes
                objInfo._Update_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes
                objInfo._Update_Score_Aelemandi = ClsGlobal._Updated._Yes
                objInfo._Update_Score_Olad = ClsGlobal._Updated._Yes

                objInfo._Update_Score_Tarmim = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeTakhassosi = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeKhas = ClsGlobal._Updated._Yes
                objInfo._Update_Score_FogholadeMashaghelKhadamati = ClsGlobal._Updated._Yes

                objInfo._Update_GradeRotbe = ClsGlobal._Updated._Yes
                objInfo._Update_Course = ClsGlobal._Updated._Yes
                objInfo._Update_TafavotTatbighMaghamat = ClsGlobal._Updated._Yes
                objInfo._Update_ChildNo = ClsGlobal._Updated._Yes


                objInfo._Update_Rotbebandi = ClsGlobal._Updated._Yes
                objInfo._Update_Score_RotbeBandi = ClsGlobal._Updated._Yes
                objInfo._Update_Rank = ClsGlobal._Updated._Yes
                objInfo._Update_EventCode = ClsGlobal._Updated._Yes

                ' The search key is ID_TbPrs plus Serial. Both are read with CLng, so a DBNull in
                ' either column throws here and stops the whole run.
                Dim objInfoSearch As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                objInfoSearch._ID_TbPrs = CLng(objClsTbItemHokmBazneshastegiView.Rows(It)("ID_TbPrs"))
                objInfoSearch._Serial = CLng(objClsTbItemHokmBazneshastegiView.Rows(It)("Serial"))

                ' The lookup reads with FromTemp while every write below passes None; the match
                ' count decides between insert, replace and update.
                Dim objData As ClsTbHokmBazneshastegiConfirmed_ForForm580Data = New ClsTbHokmBazneshastegiConfirmedAccess()._Search(objInfoSearch, ClsGlobal._TypeDataBase.FromTemp, "")

                ' Zero matches: the row is new and is simply inserted. The insert's result is not
                ' acted on in this branch; only the duplicate branch throws when it returns -1.
                If objData.Rows.Count = 0 Then
                    If New ClsTbHokmBazneshastegiConfirmedAccess()._Insert(objInfo, ClsGlobal._TypeDataBase.None, "") <> -1 Then

                    End If
                ElseIf objData.Rows.Count > 1 Then
                    ' The fresh row is inserted before the duplicates are deleted, so afterwards the
                    ' key holds one row with this order's values.
                    If New ClsTbHokmBazneshastegiConfirmedAccess()._Insert(objInfo, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                        ' Each duplicate is deleted by its own id. The ids come from objData,
                        ' which was read before the insert, so the new row is not among them. For
                        ' example, three matches become one new row after three deletes.
                        For Each row As DataRow In objData.Rows
                            Call New ClsTbHokmBazneshastegiConfirmedAccess()._Delete(row("ID_TbHokmBazneshastegiConfirmed_ForForm580"), ClsGlobal._TypeDataBase.None, "")
                        Next
                    Else
                        ' Throwing here keeps the duplicates untouched and ends the run, and the
                        ' message reaches the user through RunWorkerCompleted.
                        Throw New Exception("عدم ثبت اطلاعات")
                    End If
                Else
                    ' Exactly one match: its id is copied into objInfo so the update targets that
                    ' record. A DBNull id becomes 0 through IIf.
                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = IIf(IsDBNull(objData.Rows(0)("ID_TbHokmBazneshastegiConfirmed_ForForm580")), 0, objData.Rows(0)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                    ' The update writes every flagged column of the matched record.
                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                End If
                ' Reports how many rows are done rather than a percentage: after the first row it
                ' sends 1, after the third 3.
                BgwMain.ReportProgress(It + 1)
            Next
            ' After the loop the total from LblNumAhkam is reported, so the progress label ends on
            ' the same count as the loaded rows.
            BgwMain.ReportProgress(LblNumAhkam.Text)
        ElseIf ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByAllItemHokm Then
        End If

    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so the label can be set directly. ProgressPercentage holds the row
    ''' count sent from DoWork.
    ''' </summary>
    Private Sub BgwMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwMain.ProgressChanged
        LblconfiuredAhkam.Text = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Decides what happens after the worker stops.
    ''' </summary>
    Private Sub BgwMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwMain.RunWorkerCompleted
        ' On cancel nothing is reset, so BtnProcess stays disabled and the form remains open until
        ' Cancel is clicked again.
        If e.Cancelled Then

        ElseIf Not IsNothing(e.Error) Then
            ' On error the form stays open with BtnProcess still disabled. Rows written before the
            ' failure remain stored.
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "خطا")
        Else
            ' Only a clean finish re-enables the button, sets the progress label to the total and
            ' closes the form.
            BtnProcess.Enabled = True
            LblconfiuredAhkam.Text = LblNumAhkam.Text
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Prepares the display and then starts processing without user input.
    ''' </summary>
    Private Sub FrmShowConfigureData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' _NSerial is used as ID_TbPrs. With the default -1 the search is expected to find no
        ' single record, and the text boxes stay as designed.
        Dim objPrsInfoSearch As New ClsPrs.InfoTable With {._ID_TbPrs = _NSerial}
        Dim objPrs As ClsPrs = New ClsPrsAccess()._Search(objPrsInfoSearch, ClsGlobal._TypeDataBase.None, "")
        If objPrs.Rows.Count = 1 Then
            ' The fields are filled only when exactly one record matches; each DBNull column is
            ' skipped on its own.
            If Not IsDBNull(objPrs.Rows(0)("Code")) Then TxtCode.Text = objPrs.Rows(0)("Code")
            If Not IsDBNull(objPrs.Rows(0)("Name")) Then TxtName.Text = objPrs.Rows(0)("Name")
            ' Family is appended after a space, so a record with a Family but no Name shows a
            ' leading space.
            If Not IsDBNull(objPrs.Rows(0)("Family")) Then TxtName.Text += " " + objPrs.Rows(0)("Family")
        End If
        LblNumAhkam.Text = objClsTbItemHokmBazneshastegiView.Rows.Count
        ' The same _NSerial is the key for the rows that DoWork will copy.
        Dim objSearch As New ClsTbItemHokmBazneshastegiView.InfoTable With {._ID_TbPrs = _NSerial}

        ' The form field is replaced before the worker starts, so DoWork always reads this search
        ' result.
        objClsTbItemHokmBazneshastegiView = New ClsTbInputHeaderAllHokmAccess()._SearchView_Last(objSearch, ClsGlobal._TypeDataBase.None, "")
        LblNumAhkam.Text = objClsTbItemHokmBazneshastegiView.Rows.Count
        ' Starts the worker as soon as the form loads. BtnProcess_Click disables the button and
        ' calls RunWorkerAsync.
        BtnProcess.PerformClick()
    End Sub

End Class
