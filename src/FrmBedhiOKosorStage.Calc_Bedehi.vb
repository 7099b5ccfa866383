' Computes two debt figures from two grids and shows them on the form. GrdInfo holds service
' periods (years, months, days and a certificate Type). GrdinfoHokm holds payment lines
' (CodePardakht and FiNew). The method first builds a monthly base in NumMabna by adding the FiNew
' of the payment codes chosen for _Var_TypeGhanon and the execution year. It then raises that base
' to a minimum and, for Before70, recomputes it. Finally it charges rates per period row by Type
' into NumBedhiMos and numBedhiDol, and copies both into text boxes.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads GrdInfo, GrdinfoHokm, _Var_TypeGhanon, _var_Type_Hokm_Calc, CmbTaahol, NumGoroh,
    ''' numPaye and _DtEjra as they stand when called, so all of them must be filled before it runs.
    ''' </summary>
    Public Sub _Calc_Bedehi()

        ' Nothing is computed or cleared unless TxtEjraHokm passes ClsGlobal.Validate_Date with
        ' the _Shaghel rule; on failure NumMabna and both debt fields keep their earlier values.
        ' The first four characters of TxtEjraHokm are read as the year throughout, so it must be
        ' at least four characters long.
        If ClsGlobal.Validate_Date(Me.TxtEjraHokm.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            Dim i As Integer
            Dim Sal As Integer = 0
            Dim Mah As Integer = 0
            Dim Roz As Integer = 0
            ' Grand totals over every GrdInfo row, with DBNull cells counting as 0. Apart from the
            ' Sum_Sanavat call, only Sal is read again, and only in the Before70 step.
            For i = 0 To GrdInfo.RecordCount - 1
                If Not IsDBNull(Me.GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then
                    Sal = Sal + Me.GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value
                End If

                If Not IsDBNull(Me.GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then
                    Mah = Mah + Me.GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value
                End If

                If Not IsDBNull(Me.GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then
                    Roz = Roz + Me.GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value
                End If
            Next

            ClsGlobal.Sum_Sanavat(Sal, Mah, Roz, 1)
            ' NumMabna is the running sum of the chosen FiNew amounts. Each addition parses its
            ' text back with CLng, so the box must hold a whole number between steps.
            NumMabna.Text = 0
            Select Case _Var_TypeGhanon
                Case ClsGlobal._TypeGhanon.Khadamat, ClsGlobal._TypeGhanon.Before40, ClsGlobal._TypeGhanon.Before52, ClsGlobal._TypeGhanon.Before54
                    ' In year 1396 with exactly one GrdInfo row of type _HagholTadris_22_5, the
                    ' base is fixed at 10350000 and no payment line is read, so _Sum_Hoghogh is
                    ' not increased either. The first two tests use And, so RowCount is checked
                    ' even in other years; AndAlso keeps GetRow(0) from running unless there is
                    ' exactly one row.
                    If Me.TxtEjraHokm.Text.Substring(0, 4) = "1396" And GrdInfo.RowCount = 1 AndAlso GrdInfo.GetRow(0).Cells("Type").Value = ClsGlobal._TypeGovahiBedehiKosor._HagholTadris_22_5 Then
                        NumMabna.Text = 10350000
                    Else
                        Dim j As Integer
                        For j = 0 To GrdinfoHokm.RecordCount - 1
                            If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value) Then
                                Select Case Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value
                                    ' When _Form580_FogholadeIsargari51_Delete is False, the IIf
                                    ' puts FogholadeIsargariMade51 in this list, so its FiNew is
                                    ' added here. When it is True, the list gets -1 instead, the
                                    ' code falls to the next case, and that case's own flag test
                                    ' adds nothing. So that code feeds the base only while the
                                    ' flag is False.
                                    Case ClsGlobal.CodePardakht.HaghShaghel, ClsGlobal.CodePardakht.Shoghl_Herfei, ClsGlobal.CodePardakht.FogholAdeModiriat, ClsGlobal.CodePardakht.HaghShoghl, ClsGlobal.CodePardakht.FogholAdeIsargari, ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, ClsGlobal.CodePardakht.FogholadeSakhtiKar, _
                                    ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.FogholAdeVizheh, ClsGlobal.CodePardakht.HadeaghlDaryafti, ClsGlobal.CodePardakht.TafavotTatbigh, ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, ClsGlobal.CodePardakht.AfzayeshJezeBBand11, ClsGlobal.CodePardakht.TafavotTatbighIsargaran, ClsGlobal.CodePardakht.TafavotTatbighModiriat, _
                                    ClsGlobal.CodePardakht.TafavotBandYe98, ClsGlobal.CodePardakht.Tadil, ClsGlobal.CodePardakht.TafavotTatbighMaghamat, ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, IIf(ClsGlobal._Form580_FogholadeIsargari51_Delete = False, ClsGlobal.CodePardakht.FogholadeIsargariMade51, -1), ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, ClsGlobal.CodePardakht.FogholadeRotbeBandi, ClsGlobal.CodePardakht.Tarmim, ClsGlobal.CodePardakht.FogholadeTakhassosi, ClsGlobal.CodePardakht.FogholadeKhas, ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                                        If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value) Then
                                            NumMabna.Text = CLng(NumMabna.Text) + Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value
                                        End If
                                    Case ClsGlobal.CodePardakht.FogholadeIsargariMade51
                                        If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value) And ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
                                            NumMabna.Text = CLng(NumMabna.Text) + Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value
                                        End If
                                End Select
                                ' Takes FiNew from every line that has a CodePardakht, whatever
                                ' the code, with DBNull counting as 0. This method does not reset
                                ' _Sum_Hoghogh, so each call adds onto what it already holds.
                                _Sum_Hoghogh = _Sum_Hoghogh + IIf(IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value), 0, Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value)
                            End If
                        Next
                    End If
                Case ClsGlobal._TypeGhanon.Hamahang

                    ' Hamahang chooses its code list by the TxtEjraHokm year. After 1388, or
                    ' whenever _Last_Hokm is selected, the wide list is used. Because _Last_Hokm
                    ' is already caught here, the ElseIf in effect covers 1370 to 1388, and the
                    ' Else covers 1369 and earlier. For example, 1380 with another hokm choice
                    ' takes the second list.
                    If CInt(Me.TxtEjraHokm.Text.Substring(0, 4)) > 1388 Or _var_Type_Hokm_Calc = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm Then
                        Dim j As Integer
                        For j = 0 To Me.GrdinfoHokm.RecordCount - 1
                            If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value) Then
                                Select Case Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value
                                    Case ClsGlobal.CodePardakht.HaghShaghel, ClsGlobal.CodePardakht.Shoghl_Herfei, ClsGlobal.CodePardakht.FogholAdeModiriat, ClsGlobal.CodePardakht.HaghShoghl, ClsGlobal.CodePardakht.FogholAdeIsargari, ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, ClsGlobal.CodePardakht.FogholadeSakhtiKar, _
                                    ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.FogholAdeVizheh, ClsGlobal.CodePardakht.HadeaghlDaryafti, ClsGlobal.CodePardakht.TafavotTatbigh, ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, ClsGlobal.CodePardakht.AfzayeshJezeBBand11, ClsGlobal.CodePardakht.TafavotTatbighIsargaran, ClsGlobal.CodePardakht.TafavotTatbighModiriat, _
                                    ClsGlobal.CodePardakht.TafavotBandYe98, ClsGlobal.CodePardakht.Tadil, ClsGlobal.CodePardakht.TafavotTatbighMaghamat, ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, IIf(ClsGlobal._Form580_FogholadeIsargari51_Delete = False, ClsGlobal.CodePardakht.FogholadeIsargariMade51, -1), ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, ClsGlobal.CodePardakht.FogholadeRotbeBandi, ClsGlobal.CodePardakht.Tarmim, ClsGlobal.CodePardakht.FogholadeTakhassosi, ClsGlobal.CodePardakht.FogholadeKhas, ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                                        If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value) Then
                                            NumMabna.Text = CLng(NumMabna.Text) + Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value
                                        End If
                                    Case ClsGlobal.CodePardakht.FogholadeIsargariMade51
                                        If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value) And ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
                                            NumMabna.Text = CLng(NumMabna.Text) + Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value
                                        End If
                                End Select
                                _Sum_Hoghogh = _Sum_Hoghogh + IIf(IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value), 0, Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value)
                            End If
                        Next
                    ElseIf CInt(Me.TxtEjraHokm.Text.Substring(0, 4)) > 1369 Or _var_Type_Hokm_Calc = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm Then
                        Dim j As Integer
                        For j = 0 To Me.GrdinfoHokm.RecordCount - 1
                            If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value) Then
                                Select Case Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value
                                    ' Only the codes listed here feed NumMabna. A line with any
                                    ' other code is left out of the base but still counts toward
                                    ' _Sum_Hoghogh.
                                    Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.AfzayeshSanavati, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij, ClsGlobal.CodePardakht.FogholadeShoghl, ClsGlobal.CodePardakht.fogholadeJazb, ClsGlobal.CodePardakht.FogholAdeJazbModiran, ClsGlobal.CodePardakht.JazbManateghMahrom, ClsGlobal.CodePardakht.FogholAdeVizheh, ClsGlobal.CodePardakht.FogholAdeBarjestegi, ClsGlobal.CodePardakht.HaghMasoliat, ClsGlobal.CodePardakht.FogholAdeNobatKari, ClsGlobal.CodePardakht.FogholadeSakhtiKar, ClsGlobal.CodePardakht.TafavotTabiigh, ClsGlobal.CodePardakht.HadeaghlDaryafti, ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, ClsGlobal.CodePardakht.fogholAdeTadil, ClsGlobal.CodePardakht.FogholAdeEstesNai, ClsGlobal.CodePardakht.TarmimFogholAdeJazb, ClsGlobal.CodePardakht.HaghSarparasti
                                        If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value) Then
                                            NumMabna.Text = CLng(NumMabna.Text) + Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value
                                        End If
                                End Select
                                _Sum_Hoghogh = _Sum_Hoghogh + IIf(IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value), 0, Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value)
                            End If
                        Next
                    Else
                        Dim j As Integer
                        For j = 0 To Me.GrdinfoHokm.RecordCount - 1
                            If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value) Then
                                Select Case Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value
                                    ' For the oldest Hamahang years only HoghoghMabna and
                                    ' FogholadeShoghl count, the same pair Before70 uses.
                                    Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.FogholadeShoghl
                                        If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value) Then
                                            NumMabna.Text = CLng(NumMabna.Text) + Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value
                                        End If
                                End Select
                                _Sum_Hoghogh = _Sum_Hoghogh + IIf(IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value), 0, Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value)
                            End If
                        Next
                    End If
                ' The sum built here is replaced in the Before70 step after the minimum check; the
                ' _Sum_Hoghogh additions remain.
                Case ClsGlobal._TypeGhanon.Before70
                    Dim j As Integer
                    For j = 0 To Me.GrdinfoHokm.RecordCount - 1
                        If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value) Then
                            Select Case Me.GrdinfoHokm.GetRow(j).Cells("CodePardakht").Value
                                Case ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal.CodePardakht.FogholadeShoghl
                                    If Not IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value) Then
                                        NumMabna.Text = CLng(NumMabna.Text) + Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value
                                    End If
                            End Select
                            _Sum_Hoghogh = _Sum_Hoghogh + IIf(IsDBNull(Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value), 0, Me.GrdinfoHokm.GetRow(j).Cells("FiNew").Value)
                        End If
                    Next
            End Select

            'الزامی نیست ولی درصورت زدن صفر داده نشود
            Dim _hadeaghalBase As Long = 0
            ' With the ClsGlobal flag off, the floor is NumMabna itself, so the comparison below
            ' changes nothing.
            If ClsGlobal._BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh Then

                ' The floor is the minimum base for the TxtEjraHokm year, asked for a male.
                ' Marital status comes from CmbTaahol: no selection passes mojarrad, a selection
                ' whose value is DBNull or Nothing passes Moteaahel, and otherwise the selected
                ' value is passed.
                _hadeaghalBase = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(Me.TxtEjraHokm.Text.Substring(0, 4), 0, ClsGlobal._Jensiat.Mard, IIf(Me.CmbTaahol.SelectedIndex = -1, ClsGlobal._Taahol.mojarrad, IIf(IsDBNull(Me.CmbTaahol.SelectedValue) Or IsNothing(Me.CmbTaahol.SelectedValue), ClsGlobal._Taahol.Moteaahel, Me.CmbTaahol.SelectedValue)), "", True)
            Else
                _hadeaghalBase = Me.NumMabna.Text
            End If
            ' Raises the base to the floor. For example, a sum of 8,000,000 with a floor of
            ' 10,000,000 becomes 10,000,000, while 12,000,000 stays. _hadeaghalBase is also what
            ' _HagholTadris_22_5 rows charge on later, apart from NumMabna.
            If CLng(Me.NumMabna.Text) < _hadeaghalBase Then Me.NumMabna.Text = _hadeaghalBase

            If _Var_TypeGhanon = ClsGlobal._TypeGhanon.Before70 Then
                Dim _Zarib_Met As Double = 0
                Dim _View As New DataView
                ' The assignment needs GrdinfoHokm.DataSource to be a DataTable. Each amount is
                ' taken only if exactly one row has that CodePardakht and its FiNew is not DBNull;
                ' otherwise it stays 0.
                _View.Table = Me.GrdinfoHokm.DataSource
                _View.RowFilter = "CodePardakht=" & 1
                Dim Met1370 As Long = 0
                If _View.Count = 1 AndAlso Not IsDBNull(_View(0).Item("FiNew")) Then
                    Met1370 = _View(0).Item("FiNew")
                End If
                _View.RowFilter = "CodePardakht=" & 2
                Dim Met1360 As Long = 0
                If _View.Count = 1 AndAlso Not IsDBNull(_View(0).Item("FiNew")) Then
                    Met1360 = _View(0).Item("FiNew")
                End If

                If Met1370 <> 0 And Met1360 <> 0 Then _
                _Zarib_Met = (Met1360 / Met1370) * 100

                ' Met1370 is replaced by ClsGlobal.Calc_hoghogh_Before1370 for the NumGoroh group,
                ' times ClsGlobal.Calc_Zarib for the TxtEjraHokm date. The step passed is numPaye
                ' plus half the summed years, rounded down. For example, numPaye 4 and Sal 7 give
                ' step 4 + 3 = 7.
                Met1370 = ClsGlobal.Calc_hoghogh_Before1370(NumGoroh.Value, CInt(numPaye.Value + (Math.Floor(Sal / 2)))) * ClsGlobal.Calc_Zarib(Me.TxtEjraHokm.Text, 0)
                ' The Before70 base becomes that computed amount plus the code 2 FiNew. This
                ' replaces both the earlier sum and the floor, and the floor is not checked again.
                NumMabna.Text = Met1370 + Met1360
            End If

            Dim _Sal As Integer
            Dim _Mah As Integer
            Dim _Roz As Integer
            ' _Sal, _Mah and _Roz hold one row's period at a time. The Long totals add across
            ' rows. _BedDolHadeaghal is only used by the _Nezam split.
            Dim _BedMos22_5 As Long = 0
            Dim _BedMos9 As Long = 0
            Dim _BedMos13_5 As Long = 0
            Dim _BedDol As Long = 0
            Dim _BedDolHadeaghal As Long = 0
            ' Both debts start at 0, so with no period left none is shown.
            NumBedhiMos.Text = 0
            numBedhiDol.Text = 0

            ' Turns each row's period into days, counting 360 per year and 30 per month, and
            ' charges a rate on the daily base NumMabna/30 chosen by Type. For example, a base of
            ' 9,000,000 and 1 year 2 months 10 days give 430 days at 300,000 each. That is
            ' 11,610,000 at 9% and 17,415,000 at 13.5%. Each Double result is rounded to Long as
            ' it is added.
            For i = 0 To GrdInfo.RecordCount - 1
                _Sal = 0
                _Mah = 0
                _Roz = 0
                ' Rows whose Type is DBNull or Nothing are skipped. Each case writes its own
                ' running total into NumBedhiMos, and some cases also write numBedhiDol, replacing
                ' what earlier rows wrote. So with mixed types, the shown figures come from the
                ' case of the last typed row.
                If Not IsDBNull(GrdInfo.GetRow(i).Cells("Type").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("Type").Value) Then
                    Select Case GrdInfo.GetRow(i).Cells("Type").Value
                        Case ClsGlobal._TypeGovahiBedehiKosor._HagholTadris_22_5
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then _
                            _Sal = GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then _
                            _Mah = GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then _
                             _Roz = GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value


                            ' Charges 22.5% of the floor _hadeaghalBase, not of NumMabna, and only
                            ' when the TxtEjraHokm year is 1396; in other years the row adds
                            ' nothing. A floor of 10,000,000 over 30 days gives 2,250,000.
                            If CDbl(Me.TxtEjraHokm.Text.Substring(0, 4)) = 1396 Then _
                            _BedMos13_5 = _BedMos13_5 + ((_hadeaghalBase / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (22.5 / 100))
                            NumBedhiMos.Text = _BedMos13_5
                        ' These types split 22.5% into a 9% and a 13.5% share, but both go into
                        ' NumBedhiMos and numBedhiDol is left as it stands. The example period
                        ' above adds 29,025,000.
                        Case ClsGlobal._TypeGovahiBedehiKosor._BedoneHoghogh, ClsGlobal._TypeGovahiBedehiKosor._Jebhe, ClsGlobal._TypeGovahiBedehiKosor._Change_Peimani, ClsGlobal._TypeGovahiBedehiKosor._Peimani_22_5, ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm, ClsGlobal._TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then _
                            _Sal = GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then _
                            _Mah = GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then _
                            _Roz = GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value
                            _BedMos22_5 = _BedMos22_5 + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (9 / 100))
                            _BedDol = _BedDol + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (13.5 / 100))
                            NumBedhiMos.Text = _BedMos22_5 + _BedDol

                        ' Both shares are multiplied by 1.5, so 13.5% goes to NumBedhiMos and
                        ' 20.25% to numBedhiDol, 33.75% in all. The example period gives
                        ' 17,415,000 and 26,122,500.
                        Case ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then _
                            _Sal = GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value

                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then _
                            _Mah = GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value

                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then _
                             _Roz = GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value
                            _BedMos22_5 = _BedMos22_5 + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (9 / 100) * 1.5)
                            _BedDol = _BedDol + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (13.5 / 100) * 1.5)
                            NumBedhiMos.Text = _BedMos22_5
                            numBedhiDol.Text = _BedDol

                        ' Uses the same 9% and 13.5% rates as the group above, but shows the 13.5%
                        ' share separately in numBedhiDol.
                        Case ClsGlobal._TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then _
                            _Sal = GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then _
                            _Mah = GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then _
                            _Roz = GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value

                            _BedMos22_5 = _BedMos22_5 + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (9 / 100))
                            _BedDol = _BedDol + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (13.5 / 100))
                            NumBedhiMos.Text = _BedMos22_5
                            numBedhiDol.Text = _BedDol

                        Case ClsGlobal._TypeGovahiBedehiKosor._Nezam

                            ' The cut-off reads _DtEjra, not TxtEjraHokm: the year is characters 0
                            ' to 3 and the month characters 5 and 6. And binds tighter than Or, so
                            ' this means year below 1403, or 1403 with month below 5. So 1403/04
                            ' takes this branch and 1403/05 takes the other. Neither operator
                            ' short-circuits, so every Substring runs and _DtEjra needs at least
                            ' seven characters.
                            If CDbl(Me._DtEjra.Substring(0, 4)) < 1403 Or CDbl(Me._DtEjra.Substring(0, 4)) = 1403 And CDbl(Me._DtEjra.Substring(5, 2)) < 5 Then
                                If Not IsDBNull(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then _
                                _Sal = GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value
                                If Not IsDBNull(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then _
                                _Mah = GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value
                                If Not IsDBNull(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then _
                                _Roz = GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value

                                ' Before the cut-off only the 9% share is charged, and the second
                                ' field is set to 0.
                                _BedMos22_5 = _BedMos22_5 + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (9 / 100))
                                NumBedhiMos.Text = _BedMos22_5
                                numBedhiDol.Text = 0
                            Else
                                If Not IsDBNull(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then _
                                _Sal = GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value
                                If Not IsDBNull(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then _
                                _Mah = GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value
                                If Not IsDBNull(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then _
                                _Roz = GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value
                                Dim _BedMos22_5_Khadamati_BeBeimeh_Bazneshastagi As Long
                                ' From month 5 of 1403 on, the employer 13.5% is split. The share
                                ' computed on the married-male minimum wage for the _DtEjra year
                                ' goes to numBedhiDol. Any excess of the base above that share,
                                ' floored at 0, is added to the employee figure. For example, with
                                ' a minimum of 10,000,000, a base of 12,000,000 and 30 days, the
                                ' shares are 1,350,000 and 1,620,000, so 270,000 moves to
                                ' NumBedhiMos. Here _BedDol and the minimum share are added across
                                ' rows.
                                _BedMos22_5_Khadamati_BeBeimeh_Bazneshastagi = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(Me._DtEjra.Substring(0, 4), 0, ClsGlobal._Jensiat.Mard, ClsGlobal._Taahol.Moteaahel, "", True)
                                _BedMos22_5_Khadamati_BeBeimeh_Bazneshastagi = ((_BedMos22_5_Khadamati_BeBeimeh_Bazneshastagi) / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (13.5 / 100)
                                _BedDol = _BedDol + Math.Max(0L, CLng((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (13.5 / 100)) - _BedMos22_5_Khadamati_BeBeimeh_Bazneshastagi)
                                _BedDolHadeaghal = _BedDolHadeaghal + _BedMos22_5_Khadamati_BeBeimeh_Bazneshastagi
                                _BedMos22_5 = _BedMos22_5 + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (9 / 100))
                                ' With the split example above over 30 days, 9% of 12,000,000 is
                                ' 1,080,000, so NumBedhiMos shows 1,350,000 and numBedhiDol shows
                                ' 1,350,000. numBedhiDol carries the full minimum share even when
                                ' NumMabna is below that minimum, since only the excess is
                                ' floored.
                                NumBedhiMos.Text = _BedMos22_5 + _BedDol
                                numBedhiDol.Text = _BedDolHadeaghal
                            End If

                        ' Any Type not matched above charges only the 9% share and sets
                        ' numBedhiDol to 0.
                        Case Else
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value) Then _
                            _Sal = GrdInfo.GetRow(i).Cells("sal_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value) Then _
                            _Mah = GrdInfo.GetRow(i).Cells("mah_TbDBedehiKosor").Value
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value) Then _
                            _Roz = GrdInfo.GetRow(i).Cells("roz_TbDBedehiKosor").Value
                            _BedMos22_5 = _BedMos22_5 + ((NumMabna.Text / 30) * ((_Sal * 360) + (_Mah * 30) + _Roz) * (9 / 100))
                            NumBedhiMos.Text = _BedMos22_5
                            numBedhiDol.Text = 0
                    End Select
                End If
            Next
            ' The text boxes are filled once, after the loop, from the final numeric fields
            ' through ClsGlobal.GetString_Numeric.
            Me.TxtHBedehiMos.Text = ClsGlobal.GetString_Numeric(NumBedhiMos.Text)
            Me.TxtHBedehiDol.Text = ClsGlobal.GetString_Numeric(numBedhiDol.Text)
        End If

    End Sub

End Class
