''' <summary>
''' Shows one person's period records in a grid and totals them into two figures, each split into
''' Sal, Mah and Roz parts weighted 360, 30 and 1. On load, _Intialize sets up the grid and buttons,
''' then _LoadData fetches rows filtered by the two serial fields and calls _Calc_Periods.
''' _Calc_Periods feeds every row to _Calc_Period_Eblagh and _Calc_Period_Hesab through shared ByRef
''' accumulators. _Calc_Period_Eblagh splits long ranges into 07/01-to-06/31 cycles by recursion,
''' trims some days, and prorates each piece by hours over the value from _Full_Period;
''' _Calc_Period_Hesab reuses that result to cap an hour-based figure. The new, edit and delete
''' buttons write through ClsTbEblaghAccess and then reload, and three print buttons fill report
''' parameters from ClsGlobal and show the report in FrmPrint. The serial fields must be set before
''' the form loads, because _Intialize and _LoadData both read them.
''' </summary>
Public Class FrmCalcPeriod
    ''' <summary>
    ''' -1 means unset. When set, _LoadData filters by it together with _Nserial_prs, and there it
    ''' takes precedence over _Nserial_prs, though not for the BtnoK label.
    ''' </summary>
    Public _Nserial_HBedehiKosor As Int64 = -1
    ''' <summary>
    ''' -1 means unset. Besides filtering the grid, it is the person key for inserts and for all
    ''' three print reports, and it is passed as the filler ID to _Intializ_Print.
    ''' </summary>
    Public _Nserial_prs As Int64 = -1
    ''' <summary>
    ''' Must run before _LoadData. It fills the post column's value list, labels BtnoK according to
    ''' which serial field is set, and enables printing for one region only.
    ''' </summary>
    Sub _Intialize()
        ' The value list maps ID_TbPost codes to names from the domain table for _Post_Eblagh. The
        ' grid shows names, while the cells keep the codes that the calculation reads.
        GrdInfo.RootTable.Columns.Item("ID_TbPost").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Post_Eblagh, False).DefaultView), "Id_Domain", "Name_Domain")
        ' When both fields are -1 the button gets an empty label. _Nserial_prs is tested first, so
        ' its label wins when both fields are set.
        If _Nserial_HBedehiKosor = -1 And _Nserial_prs = -1 Then
            BtnoK.Text = ""
        ElseIf _Nserial_prs <> -1 Then
            BtnoK.Text = "ثبت"
        ElseIf _Nserial_HBedehiKosor <> -1 Then
            BtnoK.Text = "تایید"
        End If
        ' All three print buttons start disabled and are switched on only when the current region
        ' is _Setad_MadaresGhir; every other region leaves them off.
        BtnPrintFormOne.Enabled = Janus.Windows.UI.InheritableBoolean.False
        BtnPrintFormTwo.Enabled = Janus.Windows.UI.InheritableBoolean.False
        BtnPrintFormThree.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Select Case ClsGlobal._CurrentMantaghe
            Case ClsGlobal._Manategh._Setad_MadaresGhir
                BtnPrintFormOne.Enabled = Janus.Windows.UI.InheritableBoolean.True
                BtnPrintFormTwo.Enabled = Janus.Windows.UI.InheritableBoolean.True
                BtnPrintFormThree.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End Select
    End Sub
    ''' <summary>
    ''' Returns the hour count treated as a full load for a post code and date range, with dates as
    ''' yyyymmdd integers such as 13890701 for 1389/07/01. Combinations not listed return 0. The
    ''' ranges mirror the branch conditions in the calculation methods, and those callers divide by
    ''' this result.
    ''' </summary>
    Function _Full_Period(ByVal _Var_post As Int64, ByVal _Start As Int64, ByVal _end As Int64) As Integer
        Dim _Full As Integer = 0
        Select Case _Var_post
            ' For these two codes, the first branch needs both ends before 1389/07/01. A range
            ' that starts before that date and ends after it matches neither branch and yields 0.
            Case 1010, 160001
                If _Start < 13890701 And _end < 13890701 Then
                    _Full = 28
                ElseIf _Start >= 13890701 And _end < 13960701 Then
                    _Full = 24
                End If
            Case 1057, 1451, 160002, 160003
                _Full = 24
            Case 4160
                ' Ranges that start before 13830928, or end on or after 13960701, fall through to
                ' 0.
                If _Start >= 13830928 And _end < 13920701 Then
                    _Full = 30
                ElseIf _Start >= 13920701 And _end < 13960701 Then
                    _Full = 24
                End If
            Case 4644 'Muraghabes
                ' Only the start date is checked here; this code has no upper limit on the end
                ' date.
                If _Start >= 13840906 Then
                    _Full = 24
                End If
        End Select
        Return _Full
    End Function
    ''' <summary>
    ''' Rebuilds the grid from the database, then recomputes the totals. _Calc_Periods reads the
    ''' grid rows, so it must follow the data source assignment.
    ''' </summary>
    Public Sub _LoadData()
        Dim infoTable = New ClsTbEblaghData.infoTable
        ' The HBedehiKosor key wins over the person key. With both at -1 no key is set, and the
        ' filter object is passed as created.
        If _Nserial_HBedehiKosor <> -1 Then
            infoTable._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
            infoTable._ID_TbPrs = _Nserial_prs
            infoTable._Selected = ClsTbEblaghData._Selected._Bedhi
        ElseIf _Nserial_prs <> -1 Then
            infoTable._ID_TbPrs = _Nserial_prs
            infoTable._Selected = ClsTbEblaghData._Selected._Prs
        End If
        ' The search result becomes the grid's data source directly, and _Validation later reads
        ' it as the set of existing ranges.
        Me.GrdInfo.DataSource = New ClsTbEblaghAccess()._Search(infoTable, Nothing, ClsGlobal._TypeDataBase.None, "")
        _Calc_Periods()
    End Sub
    ''' <summary>
    ''' Totals every grid row into the two sets of text boxes. The six accumulators are passed
    ''' ByRef, so each row's call adds onto the running values rather than replacing them.
    ''' </summary>
    Public Sub _Calc_Periods()
        Dim _Tmp_Sum_Hour_Eblagh As Int64
        Dim _Tmp_Sal_Hour_Eblagh As Double
        Dim _Tmp_Mah_Hour_Eblagh As Double
        Dim _Tmp_Roz_Hour_Eblagh As Double
        Dim _Tmp_Sal_Hour_Hesab As Double
        Dim _Tmp_Mah_Hour_Hesab As Double
        Dim _Tmp_Roz_Hour_Hesab As Double

        ' These start at zero before the loop because every row only adds onto them.
        _Tmp_Sal_Hour_Eblagh = 0
        _Tmp_Mah_Hour_Eblagh = 0
        _Tmp_Roz_Hour_Eblagh = 0
        _Tmp_Sal_Hour_Hesab = 0
        _Tmp_Mah_Hour_Hesab = 0
        _Tmp_Roz_Hour_Hesab = 0
        Dim GridRow As Janus.Windows.GridEX.GridEXRow
        For Each GridRow In Me.GrdInfo.GetRows()
            With GridRow
                ' A DBNull Hour or HourHesab becomes 0. With Hour 0 the prorating factor min(0,
                ' full)/full is 0, so that row adds nothing to the Eblagh totals.
                _Calc_Period_Eblagh(.Cells("ID_TbPost").Value, .Cells("DtStart").Value, .Cells("DtEnd").Value, IIf(IsDBNull(.Cells("Hour").Value), 0, .Cells("Hour").Value), _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh)
                _Calc_Period_Hesab(.Cells("ID_TbPost").Value, .Cells("DtStart").Value, .Cells("DtEnd").Value, IIf(IsDBNull(.Cells("Hour").Value), 0, .Cells("Hour").Value), IIf(IsDBNull(.Cells("HourHesab").Value), 0, .Cells("HourHesab").Value), _Tmp_Sal_Hour_Hesab, _Tmp_Mah_Hour_Hesab, _Tmp_Roz_Hour_Hesab)
            End With
        Next
        ' The Eblagh sum is an Int64, so the Double total is rounded on assignment before it is
        ' split. For example, 400.6 becomes 401, which is shown as 1, 1 and 11.
        _Tmp_Sum_Hour_Eblagh = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)
        Me.TxtSalEblagh.Text = Math.Floor(_Tmp_Sum_Hour_Eblagh / 360)
        Me.TxtMahEblagh.Text = Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
        Me.TxtRozEblagh.Text = Math.Floor(_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)

        ' The Hesab sum stays Double, and the Hesab callee does not renormalize its accumulators.
        ' This recombination therefore does the carrying, for example turning 45 Roz into 1 Mah
        ' and 15 Roz, and the Roz box is floored.
        Dim _Tmp_Sum_Hour_Hesab As Double
        _Tmp_Sum_Hour_Hesab = (_Tmp_Sal_Hour_Hesab * 360 + _Tmp_Mah_Hour_Hesab * 30 + _Tmp_Roz_Hour_Hesab)
        Me.TxtSalHesab.Text = Math.Floor(_Tmp_Sum_Hour_Hesab / 360)
        Me.TxtMahHesab.Text = Math.Floor((_Tmp_Sum_Hour_Hesab - Math.Floor(_Tmp_Sum_Hour_Hesab / 360) * 360) / 30)
        Me.TxtRozHesab.Text = Math.Floor(_Tmp_Sum_Hour_Hesab - Math.Floor(_Tmp_Sum_Hour_Hesab / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Hesab - Math.Floor(_Tmp_Sum_Hour_Hesab / 360) * 360) / 30) * 30)

    End Sub
    ''' <summary>
    ''' Adds the prorated length of one date range to the three ByRef accumulators. A range that
    ''' spans more than one 07/01-to-06/31 cycle is split, and recursive calls handle the pieces on
    ''' the same accumulators. A short range is trimmed, turned into a day count by
    ''' ClsGlobal.Calc_Per_Sanavat, scaled by min(Hour, full)/full and added. Every call ends by
    ''' renormalizing the accumulated totals.
    ''' </summary>
    Sub _Calc_Period_Eblagh(ByVal _Var_Post As ClsGlobal._Post_Eblagh, ByVal _StartDate As String, ByVal _EndDate As String, ByVal _Var_Hour_Eblagh As Integer, ByRef _Var_Sal_eblagh As Double, ByRef _Var_Mah_eblagh As Double, ByRef _Var_Roz_eblagh As Double)
        Dim _Tmp_Start_Date As Int64
        Dim _Tmp_End_Date As Int64
        Dim _Tmp_Sum_Hour_Eblagh As Double = 0
        Dim _Tmp_Sal_Hour_Eblagh As Int64
        Dim _Tmp_Mah_Hour_Eblagh As Int64
        Dim _Tmp_Roz_Hour_Eblagh As Int64

        ' Dates are expected as yyyy, one separator, mm, one separator, dd. The string pieces are
        ' implicitly converted to numbers to form yyyymmdd, so 1389/07/01 becomes 13890701.
        _Tmp_Start_Date = _StartDate.Substring(0, 4) * 10000 + _StartDate.Substring(5, 2) * 100 + _StartDate.Substring(8, 2)
        _Tmp_End_Date = _EndDate.Substring(0, 4) * 10000 + _EndDate.Substring(5, 2) * 100 + _EndDate.Substring(8, 2)
        _Tmp_Sal_Hour_Eblagh = 0
        _Tmp_Mah_Hour_Eblagh = 0
        _Tmp_Roz_Hour_Eblagh = 0

        ' With yyyymmdd integers, 9930 is exactly 13900631 minus 13890701. A range from 07/01 to
        ' the next 06/31 therefore still counts as one cycle and takes this branch, and anything
        ' longer is split below.
        If _Tmp_End_Date - _Tmp_Start_Date <= 9930 Then
            ' An end date after 03/31 and before 07/01 of its year is pulled back to 03/31, so
            ' days in months 04 to 06 are not counted.
            If _Tmp_End_Date > (_EndDate.Substring(0, 4) * 10000 + 331) And _Tmp_End_Date < (_EndDate.Substring(0, 4) * 10000 + 701) Then
                _EndDate = _EndDate.Substring(0, 4) & "/03/31"
                _Tmp_End_Date = _EndDate.Substring(0, 4) * 10000 + 331
            End If

            ' A range that crosses into a new year is split. A recursive call adds the part up to
            ' 12/29 of the start year, and the rest restarts at 01/16 of the next year, so 01/01
            ' to 01/15 is skipped. For example, 1389/09/01 to 1390/03/10 adds 1389/09/01 to
            ' 1389/12/29 and then continues with 1390/01/16 to 1390/03/10.
            If _EndDate.Substring(0, 4) <> _StartDate.Substring(0, 4) Then

                If _Tmp_Start_Date < (_EndDate.Substring(0, 4) * 10000 + 101) Then

                    _Calc_Period_Eblagh(_Var_Post, _StartDate, _StartDate.Substring(0, 4) & ClsGlobal._Dt_Seplator & "12/29", _Var_Hour_Eblagh, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh)
                    _StartDate = (_StartDate.Substring(0, 4) + 1) & ClsGlobal._Dt_Seplator & "01/16"
                    _Tmp_Start_Date = _StartDate.Substring(0, 4) * 10000 + _StartDate.Substring(5, 2) * 100 + _StartDate.Substring(8, 2)
                End If
            Else
                ' Within a single year, a start between 01/01 and 01/15 moves to 01/16, which
                ' matches the gap left by the year split above.
                If _Tmp_Start_Date >= (_StartDate.Substring(0, 4) * 10000 + 101) And _Tmp_Start_Date <= (_StartDate.Substring(0, 4) * 10000 + 115) Then
                    _StartDate = _StartDate.Substring(0, 4) & "/01/16"
                    _Tmp_Start_Date = _StartDate.Substring(0, 4) * 10000 + _StartDate.Substring(5, 2) * 100 + _StartDate.Substring(8, 2)
                End If
            End If

            ' Each post group counts only ranges inside its date window. A range outside every
            ' window adds nothing, but the accumulators are still renormalized at the end.
            Select Case _Var_Post

                Case ClsGlobal._Post_Eblagh._Amozegar, ClsGlobal._Post_Eblagh._MorabiTarbiati_Ebtedai
                    ' For example, 360 days with Hour 14 and a full value of 28 adds 360 * 14 / 28
                    ' = 180 days. An Hour above the full value is capped, so 30 hours still gives
                    ' 360.
                    If _Tmp_Start_Date < 13890701 And _Tmp_End_Date < 13890701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        Dim _Tmp_Full As Integer = _Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date)
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > _Tmp_Full, _Tmp_Full, _Var_Hour_Eblagh) / _Tmp_Full)
                    ElseIf _Tmp_Start_Date >= 13890701 And _Tmp_End_Date < 13960701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        Dim _Tmp_Full As Integer = _Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date)
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > _Tmp_Full, _Tmp_Full, _Var_Hour_Eblagh) / _Tmp_Full)
                    End If

                ' This group has no date window, so every range is counted, using the full value
                ' from _Full_Period.
                Case ClsGlobal._Post_Eblagh._HonarAmoz, ClsGlobal._Post_Eblagh._MorabiTarbiati_Motevasete, ClsGlobal._Post_Eblagh._MorabiTarbiati_Rahnami, ClsGlobal._Post_Eblagh._Dabir
                    ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                    Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                    Dim _Tmp_Full As Integer = _Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date)
                    _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > _Tmp_Full, _Tmp_Full, _Var_Hour_Eblagh) / _Tmp_Full)
                Case ClsGlobal._Post_Eblagh._MoshaverTahsili
                    ' The two windows use different full values from _Full_Period. A short range
                    ' that starts before 1392/07/01 and ends after it matches neither window and
                    ' adds nothing.
                    If _Tmp_Start_Date >= 13830928 And _Tmp_End_Date < 13920701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        Dim _Tmp_Full As Integer = _Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date)
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > _Tmp_Full, _Tmp_Full, _Var_Hour_Eblagh) / _Tmp_Full)
                    ElseIf _Tmp_Start_Date >= 13920701 And _Tmp_End_Date < 13960701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        Dim _Tmp_Full As Integer = _Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date)
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > _Tmp_Full, _Tmp_Full, _Var_Hour_Eblagh) / _Tmp_Full)

                    End If
                Case ClsGlobal._Post_Eblagh._MoraghebSalamat
                    ' Only the start is checked, matching the single condition in _Full_Period for
                    ' this group.
                    If _Tmp_Start_Date >= 13840906 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)
                        Dim _Tmp_Full As Integer = _Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date)
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > _Tmp_Full, _Tmp_Full, _Var_Hour_Eblagh) / _Tmp_Full)
                    End If
            End Select
            ' The piece is split into whole Sal (360) and whole Mah (30), and the fractional
            ' remainder goes to Roz. For example, 400.5 adds 1, 1 and 10.5.
            _Var_Sal_eblagh = _Var_Sal_eblagh + Math.Floor(_Tmp_Sum_Hour_Eblagh / 360)
            _Var_Mah_eblagh = _Var_Mah_eblagh + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
            _Var_Roz_eblagh = _Var_Roz_eblagh + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
        Else
            ' A long range is cut into pieces at 06/31 and 07/01. Each piece re-enters this
            ' method, where it passes the 9930 test.
            Dim _Tmp_Cnt_Sal As Integer
            Dim _Tmp_index As Integer
            Dim _Tmp_Sal_Ofs As Integer = 0
            ' The cycle count is the year difference plus one when the end month is past 06, and
            ' one more when the start month is 06 or earlier.
            ' Example: 1388/09/10 to 1392/08/05 gives 4 + 1 = 5 cycles: up to 1389/06/31, three
            ' full 07/01 to 06/31 cycles, then 1392/07/01 to the end.
            If (_StartDate.Substring(5, 2) <= 6) Then _Tmp_Sal_Ofs = 1
            _Tmp_Cnt_Sal = CInt(_EndDate.Substring(0, 4) - _StartDate.Substring(0, 4)) + _Tmp_Sal_Ofs
            If (_EndDate.Substring(5, 2) > 6) Then _Tmp_Cnt_Sal = _Tmp_Cnt_Sal + 1
            ' For example, 1390/03/05 to 1391/05/10 has a year difference of 1, _Tmp_Sal_Ofs 1 and
            ' end month 05, giving 2 pieces: 1390/03/05 to 1390/06/31, then 1390/07/01 to
            ' 1391/05/10.
            For _Tmp_index = 0 To _Tmp_Cnt_Sal - 1
                If _Tmp_index = 0 Then
                    ' Adding numbers to the four-character year substring relies on implicit
                    ' string-to-number conversion before & joins the result into a date string.
                    _Calc_Period_Eblagh(_Var_Post, _StartDate, (_StartDate.Substring(0, 4) + 1 - _Tmp_Sal_Ofs) & ClsGlobal._Dt_Seplator & "06/31", _Var_Hour_Eblagh, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh)
                ElseIf _Tmp_index = _Tmp_Cnt_Sal - 1 Then
                    ' The last piece starts at 07/01 of the start year plus index minus offset,
                    ' and it ends at the real end date.
                    _Calc_Period_Eblagh(_Var_Post, _StartDate.Substring(0, 4) + _Tmp_index - _Tmp_Sal_Ofs & ClsGlobal._Dt_Seplator & "07/01", _EndDate, _Var_Hour_Eblagh, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh)
                Else
                    ' Middle pieces are full 07/01-to-06/31 cycles, and each one passes the 9930
                    ' test when it recurses.
                    _Calc_Period_Eblagh(_Var_Post, _StartDate.Substring(0, 4) + _Tmp_index - _Tmp_Sal_Ofs & ClsGlobal._Dt_Seplator & "07/01", _StartDate.Substring(0, 4) + _Tmp_index + 1 - _Tmp_Sal_Ofs & ClsGlobal._Dt_Seplator & "06/31", _Var_Hour_Eblagh, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh)
                End If
            Next
        End If
        ' Renormalizes the shared totals after either branch, carrying Roz into Mah and Mah into
        ' Sal. For example, 0, 11, 45 becomes 375 days, then 1, 0, 15. Recursive calls do the
        ' same, so the outer totals are normalized after every nested call.
        _Tmp_Sum_Hour_Eblagh = _Var_Sal_eblagh * 360 + _Var_Mah_eblagh * 30 + _Var_Roz_eblagh
        _Var_Sal_eblagh = Math.Floor(_Tmp_Sum_Hour_Eblagh / 360)
        _Var_Mah_eblagh = Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
        _Var_Roz_eblagh = _Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30
    End Sub
    ''' <summary>
    ''' Adds the Hesab figure for one range to its ByRef accumulators. It gets the prorated Eblagh
    ''' length from _Calc_Period_Eblagh into fresh local counters and turns that length into an hour
    ''' cap of full/6*26 hours per month. It then adds either HourHesab converted to Sal, Mah and
    ''' Roz or, once HourHesab reaches the cap, the Eblagh length itself. It does no date splitting
    ''' of its own and does not renormalize the accumulators.
    ''' </summary>
    Sub _Calc_Period_Hesab(ByVal _Var_Post As ClsGlobal._Post_Eblagh, ByVal _StartDate As String, ByVal _EndDate As String, ByVal _Var_Hour_Eblagh As Integer, ByVal _Var_Hour_Hesab As Integer, ByRef _Var_Sal_hesab As Double, ByRef _Var_Mah_hesab As Double, ByRef _Var_Roz_hesab As Double)
        Dim _Tmp_Hour_Hesab_Period As Int64 = 0
        Dim _Tmp_Start_Date As Int64
        Dim _Tmp_End_Date As Int64
        Dim _Tmp_Sum_Hour_Eblagh As Long
        Dim _Tmp_Sal_Hour_Eblagh As Long
        Dim _Tmp_Mah_Hour_Eblagh As Long
        Dim _Tmp_Roz_Hour_Eblagh As Long


        _Tmp_Start_Date = _StartDate.Substring(0, 4) * 10000 + _StartDate.Substring(5, 2) * 100 + _StartDate.Substring(8, 2)
        _Tmp_End_Date = _EndDate.Substring(0, 4) * 10000 + _EndDate.Substring(5, 2) * 100 + _EndDate.Substring(8, 2)
        ' The locals start at zero so the inner call reports only this range. They are Long while
        ' the callee takes Double ByRef, so VB passes converted copies and rounds any fractional
        ' Roz on the way back.
        _Tmp_Sal_Hour_Eblagh = 0
        _Tmp_Mah_Hour_Eblagh = 0
        _Tmp_Roz_Hour_Eblagh = 0

        ' Each branch gates on the same date windows as _Calc_Period_Eblagh. A range outside its
        ' group's window leaves the Hesab accumulators unchanged.
        Select Case _Var_Post
            Case ClsGlobal._Post_Eblagh._Amozegar, ClsGlobal._Post_Eblagh._MorabiTarbiati_Ebtedai
                If _Tmp_Start_Date < 13890701 And _Tmp_End_Date < 13890701 Then
                    _Calc_Period_Eblagh(_Var_Post, _StartDate, _EndDate, _Var_Hour_Eblagh, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Sum_Hour_Eblagh = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)
                    ' The cap is months times hours per month, where months = Sal*12 + Mah +
                    ' Roz/30 and hours per month = full/6*26. With full 28 that is about 121.33
                    ' per month, so 12 months give 1456.
                    _Tmp_Hour_Hesab_Period = (_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26 * ((Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 12) + (Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)) + ((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30) / 30))
                    ' Below the cap, HourHesab is converted using 1456 hours per Sal and full/6*26
                    ' hours per Mah. The leftover hours become a fraction of a 30-day Mah.
                    If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1456)
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1456) * 1456) / ((_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26))
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1456) * 1456 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1456) * 1456) / ((_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26)) * ((_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26)) / ((_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26) * 30
                    Else
                        ' At or above the cap the Eblagh length is added unchanged, which limits
                        ' the Hesab figure to that length.
                        _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Sum_Hour_Eblagh / 360))
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
                    End If
                ElseIf _Tmp_Start_Date >= 13890701 And _Tmp_End_Date < 13960701 Then
                    _Calc_Period_Eblagh(_Var_Post, _StartDate, _EndDate, _Var_Hour_Eblagh, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Sum_Hour_Eblagh = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)

                    ' With full 24 the rate is 104 hours per month and 1248 per 12 months, the
                    ' constants used in the conversion below.
                    _Tmp_Hour_Hesab_Period = (_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26 * ((Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 12) + (Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)) + ((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30) / 30))
                    If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                        ' For example, HourHesab 700 gives 0 Sal, floor(700/104) = 6 Mah, and (700
                        ' - 624)/104*30, about 21.9 Roz.
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1248)
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104) * 104) / 104 * 30
                    Else
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Tmp_Sum_Hour_Eblagh / 360)
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
                    End If
                End If


            Case ClsGlobal._Post_Eblagh._HonarAmoz, ClsGlobal._Post_Eblagh._MorabiTarbiati_Motevasete, ClsGlobal._Post_Eblagh._MorabiTarbiati_Rahnami, ClsGlobal._Post_Eblagh._Dabir
                _Calc_Period_Eblagh(_Var_Post, _StartDate, _EndDate, _Var_Hour_Eblagh, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh)
                _Tmp_Sum_Hour_Eblagh = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)
                _Tmp_Hour_Hesab_Period = (_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26 * ((Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 12) + (Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)) + ((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30) / 30))
                ' This group uses <=, so a HourHesab equal to the cap takes the hour-conversion
                ' branch. The other groups send equality to the Eblagh branch.
                If _Var_Hour_Hesab <= _Tmp_Hour_Hesab_Period Then
                    _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1248)
                    _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104)
                    _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104) * 104) / 104 * 30
                Else
                    _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Sum_Hour_Eblagh / 360))
                    _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
                    _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
                End If

            Case ClsGlobal._Post_Eblagh._MoshaverTahsili
                If _Tmp_Start_Date >= 13830928 And _Tmp_End_Date < 13920701 Then
                    _Calc_Period_Eblagh(_Var_Post, _StartDate, _EndDate, _Var_Hour_Eblagh, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Sum_Hour_Eblagh = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Hour_Hesab_Period = (_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26 * ((Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 12) + (Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)) + ((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30) / 30))
                    If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                        ' Here the conversion uses 1560 hours per Sal (30*26*2, which is 12 times
                        ' 130) and 130 hours per Mah. The cap above still uses full/6*26 with the
                        ' full value from _Full_Period.
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2))
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2) - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130) * 130) / 130 * 30
                    Else
                        _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Sum_Hour_Eblagh / 360))
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
                    End If

                ElseIf _Tmp_Start_Date >= 13920701 And _Tmp_End_Date < 13960701 Then
                    _Calc_Period_Eblagh(_Var_Post, _StartDate, _EndDate, _Var_Hour_Eblagh, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Sum_Hour_Eblagh = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Hour_Hesab_Period = (_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26 * ((Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 12) + (Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)) + ((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30) / 30))
                    If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1248)
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104) * 104) / 104 * 30
                    Else
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Tmp_Sum_Hour_Eblagh / 360)
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
                    End If
                End If
            Case ClsGlobal._Post_Eblagh._MoraghebSalamat

                ' Only the start date is checked. The conversion uses the same 1560 and 130 hour
                ' units as the first _MoshaverTahsili window.
                If _Tmp_Start_Date >= 13840906 Then
                    _Calc_Period_Eblagh(_Var_Post, _StartDate, _EndDate, _Var_Hour_Eblagh, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Sum_Hour_Eblagh = (_Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh)
                    _Tmp_Hour_Hesab_Period = (_Full_Period(_Var_Post, _Tmp_Start_Date, _Tmp_End_Date) / 6) * 26 * ((Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 12) + (Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)) + ((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30) / 30))
                    If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2))
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2) - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130) * 130) / 130 * 30
                    Else
                        _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Sum_Hour_Eblagh / 360))
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
                    End If

                End If
        End Select
    End Sub
    ''' <summary>
    ''' Computes both figures for a range in one pass, with the full values hard-coded in each
    ''' branch (28, 24 or 30) instead of taken from _Full_Period. It trims and splits ranges like
    ''' _Calc_Period_Eblagh. Its Hesab path works from the split day count of the range, and its
    ''' recursion carries both sets of accumulators.
    ''' </summary>
    Sub _Calc_Period(ByVal _Var_Post As ClsGlobal._Post_Eblagh, ByVal _StartDate As String, ByVal _EndDate As String, ByVal _Var_Hour_Eblagh As Integer, ByVal _Var_Hour_Hesab As Integer, ByRef _Var_Sal_eblagh As Double, ByRef _Var_Mah_eblagh As Double, ByRef _Var_Roz_eblagh As Double, ByRef _Var_Sal_hesab As Double, ByRef _Var_Mah_hesab As Double, ByRef _Var_Roz_hesab As Double)
        Dim _Tmp_Start_Date As Int64
        Dim _Tmp_End_Date As Int64
        Dim _Tmp_Hour_Hesab_Period As Int64 = 0
        Dim _Tmp_Sum_Hour_Eblagh As Double = 0
        Dim _Tmp_Sal_Hour_Eblagh As Int64
        Dim _Tmp_Mah_Hour_Eblagh As Int64
        Dim _Tmp_Roz_Hour_Eblagh As Int64

        _Tmp_Start_Date = _StartDate.Substring(0, 4) * 10000 + _StartDate.Substring(5, 2) * 100 + _StartDate.Substring(8, 2)
        _Tmp_End_Date = _EndDate.Substring(0, 4) * 10000 + _EndDate.Substring(5, 2) * 100 + _EndDate.Substring(8, 2)
        _Tmp_Sal_Hour_Eblagh = 0
        _Tmp_Mah_Hour_Eblagh = 0
        _Tmp_Roz_Hour_Eblagh = 0

        ' The same one-cycle test, 03/31 clamp, year split and 01/16 start rules apply as in
        ' _Calc_Period_Eblagh.
        If _Tmp_End_Date - _Tmp_Start_Date <= 9930 Then
            If _Tmp_End_Date > (_EndDate.Substring(0, 4) * 10000 + 331) And _Tmp_End_Date < (_EndDate.Substring(0, 4) * 10000 + 701) Then
                _EndDate = _EndDate.Substring(0, 4) & "/03/31"
                _Tmp_End_Date = _EndDate.Substring(0, 4) * 10000 + 331
            End If

            If _EndDate.Substring(0, 4) <> _StartDate.Substring(0, 4) Then

                If _Tmp_Start_Date < (_EndDate.Substring(0, 4) * 10000 + 101) Then

                    ' The part up to 12/29 of the start year goes through _Calc_Period_Eblagh
                    ' rather than through this method.
                    _Calc_Period_Eblagh(_Var_Post, _StartDate, _StartDate.Substring(0, 4) & ClsGlobal._Dt_Seplator & "12/29", _Var_Hour_Eblagh, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh)
                    _StartDate = (_StartDate.Substring(0, 4) + 1) & ClsGlobal._Dt_Seplator & "01/16"
                    _Tmp_Start_Date = _StartDate.Substring(0, 4) * 10000 + _StartDate.Substring(5, 2) * 100 + _StartDate.Substring(8, 2)
                End If
            Else
                If _Tmp_Start_Date >= (_StartDate.Substring(0, 4) * 10000 + 101) And _Tmp_Start_Date <= (_StartDate.Substring(0, 4) * 10000 + 115) Then
                    _StartDate = _StartDate.Substring(0, 4) & "/01/16"
                    _Tmp_Start_Date = _StartDate.Substring(0, 4) * 10000 + _StartDate.Substring(5, 2) * 100 + _StartDate.Substring(8, 2)
                End If
            End If
            ' The post groups and date windows match _Calc_Period_Eblagh, but each branch writes
            ' its full value as a literal.
            Select Case _Var_Post
                Case ClsGlobal._Post_Eblagh._Amozegar, ClsGlobal._Post_Eblagh._MorabiTarbiati_Ebtedai
                    If _Tmp_Start_Date < 13890701 And _Tmp_End_Date < 13890701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh

                        ' In this branch both the Eblagh proration and the hour cap use the Hour
                        ' count capped at 28. For example, 180 days with Hour 20 adds 180*20/28,
                        ' about 128.6 days, and caps HourHesab at 20/6*26*6 = 520.
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > 28, 28, _Var_Hour_Eblagh) / 28)
                        _Tmp_Hour_Hesab_Period = ((IIf(_Var_Hour_Eblagh > 28, 28, _Var_Hour_Eblagh) / 6) * 26) * ((Math.Floor(_Tmp_Days / 360) * 12) + (Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30)) + ((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) / 30))
                        If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                            _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1456)
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1456) * 1456) / (28 / 6))
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1456) * 1456 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1456) * 1456) / 104) * 104) / 104 * 30
                        Else
                            ' Once HourHesab reaches the cap, each part of the split day count is
                            ' scaled by the Hour ratio capped at 24 and added to the Hesab totals.
                            _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Days / 360) * 12) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        End If


                    ElseIf _Tmp_Start_Date >= 13890701 And _Tmp_End_Date < 13960701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        ' Here 24 is the full value for both the proration and the cap.
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        _Tmp_Hour_Hesab_Period = ((IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 6) * 26) * ((Math.Floor(_Tmp_Days / 360) * 12) + (Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30)) + ((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) / 30))
                        If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                            _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1248)
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104) * 104) / 104 * 30
                        Else
                            _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Days / 360) * 12) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        End If
                    End If


                Case ClsGlobal._Post_Eblagh._HonarAmoz, ClsGlobal._Post_Eblagh._MorabiTarbiati_Motevasete, ClsGlobal._Post_Eblagh._MorabiTarbiati_Rahnami, ClsGlobal._Post_Eblagh._Dabir
                    ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                    Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                    _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                    _Tmp_Hour_Hesab_Period = ((IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 6) * 26) * ((Math.Floor(_Tmp_Days / 360) * 12) + (Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30)) + ((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) / 30))
                    ' As in _Calc_Period_Hesab, this group sends a HourHesab equal to the cap
                    ' through the conversion branch.
                    If _Var_Hour_Hesab <= _Tmp_Hour_Hesab_Period Then
                        _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1248)
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104) * 104) / 104 * 30
                    Else
                        _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Days / 360) * 12) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                    End If
                Case ClsGlobal._Post_Eblagh._MoshaverTahsili
                    If _Tmp_Start_Date >= 13830928 And _Tmp_End_Date < 13920701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        ' The Eblagh proration and the cap in this window use 30 as the full
                        ' value.
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > 30, 30, _Var_Hour_Eblagh) / 30)
                        _Tmp_Hour_Hesab_Period = ((IIf(_Var_Hour_Eblagh > 30, 30, _Var_Hour_Eblagh) / 6) * 26) * ((Math.Floor(_Tmp_Days / 360) * 12) + (Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30)) + ((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) / 30))
                        If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                            _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2))
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2) - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130) * 130) / 104 * 30
                        Else
                            _Var_Sal_hesab = _Var_Sal_hesab + (Math.Floor(_Tmp_Days / 360) * 12) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        End If

                    ElseIf _Tmp_Start_Date >= 13920701 And _Tmp_End_Date < 13960701 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        _Tmp_Hour_Hesab_Period = ((IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 6) * 26) * ((Math.Floor(_Tmp_Days / 360) * 12) + (Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30)) + ((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) / 30))
                        If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                            _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / 1248)
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248 - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / 1248) * 1248) / 104) * 104) / 104 * 30
                        Else
                            _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Tmp_Days / 360) * 12 * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        End If
                    End If
                Case ClsGlobal._Post_Eblagh._MoraghebSalamat
                    If _Tmp_Start_Date >= 13840906 Then
                        ClsGlobal.Calc_Per_Sanavat(_StartDate, _EndDate, _Tmp_Sal_Hour_Eblagh, _Tmp_Mah_Hour_Eblagh, _Tmp_Roz_Hour_Eblagh, False)
                        Dim _Tmp_Days As Double = _Tmp_Sal_Hour_Eblagh * 360 + _Tmp_Mah_Hour_Eblagh * 30 + _Tmp_Roz_Hour_Eblagh
                        _Tmp_Sum_Hour_Eblagh = _Tmp_Sum_Hour_Eblagh + _Tmp_Days * (IIf(_Var_Hour_Eblagh > 30, 30, _Var_Hour_Eblagh) / 30)
                        _Tmp_Hour_Hesab_Period = ((IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 6) * 26) * ((Math.Floor(_Tmp_Days / 360) * 12) + (Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30)) + ((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) / 30))
                        If _Var_Hour_Hesab < _Tmp_Hour_Hesab_Period Then
                            _Var_Sal_hesab = _Var_Sal_hesab + Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2))
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2) - Math.Floor((_Var_Hour_Hesab - Math.Floor(_Var_Hour_Hesab / (30 * 26 * 2)) * (30 * 26 * 2)) / 130) * 130) / 104 * 30
                        Else
                            _Var_Sal_hesab = _Var_Sal_hesab + ((Math.Floor(_Tmp_Days / 360) * 12) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24))
                            _Var_Mah_hesab = _Var_Mah_hesab + Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                            _Var_Roz_hesab = _Var_Roz_hesab + (_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360 - Math.Floor((_Tmp_Days - Math.Floor(_Tmp_Days / 360) * 360) / 30) * 30) * (IIf(_Var_Hour_Eblagh > 24, 24, _Var_Hour_Eblagh) / 24)
                        End If
                    End If
            End Select


            ' Only the Eblagh accumulators are split and added here; the Hesab ones were already
            ' updated inside the post branches.
            _Var_Sal_eblagh = _Var_Sal_eblagh + Math.Floor(_Tmp_Sum_Hour_Eblagh / 360)
            _Var_Mah_eblagh = _Var_Mah_eblagh + Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30)
            _Var_Roz_eblagh = _Var_Roz_eblagh + (_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360 - Math.Floor((_Tmp_Sum_Hour_Eblagh - Math.Floor(_Tmp_Sum_Hour_Eblagh / 360) * 360) / 30) * 30)
        Else
            Dim _Tmp_Cnt_Sal As Integer
            Dim _Tmp_index As Integer
            ' The cycle count is the year difference, plus one when the end month is past 06, with
            ' no start-month offset. For example, 1388/09/10 to 1390/08/05 gives 3 pieces: up to
            ' 1389/06/31, 1389/07/01 to 1390/06/31, and 1390/07/01 to the end.
            _Tmp_Cnt_Sal = CInt(_EndDate.Substring(0, 4) - _StartDate.Substring(0, 4))
            If (_EndDate.Substring(5, 2) > 6) Then _Tmp_Cnt_Sal = _Tmp_Cnt_Sal + 1
            For _Tmp_index = 0 To _Tmp_Cnt_Sal - 1
                If _Tmp_index = 0 Then
                    _Calc_Period(_Var_Post, _StartDate, (_StartDate.Substring(0, 4) + 1) & ClsGlobal._Dt_Seplator & "06/31", _Var_Hour_Eblagh, _Var_Hour_Hesab, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh, _Var_Sal_hesab, _Var_Mah_hesab, _Var_Roz_hesab)
                ElseIf _Tmp_index = _Tmp_Cnt_Sal - 1 Then
                    _Calc_Period(_Var_Post, _StartDate.Substring(0, 4) + _Tmp_index & ClsGlobal._Dt_Seplator & "07/01", _EndDate, _Var_Hour_Eblagh, _Var_Hour_Hesab, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh, _Var_Sal_hesab, _Var_Mah_hesab, _Var_Roz_hesab)
                Else
                    _Calc_Period(_Var_Post, _StartDate.Substring(0, 4) + _Tmp_index & ClsGlobal._Dt_Seplator & "07/01", _StartDate.Substring(0, 4) + _Tmp_index + 1 & ClsGlobal._Dt_Seplator & "06/31", _Var_Hour_Eblagh, _Var_Hour_Hesab, _Var_Sal_eblagh, _Var_Mah_eblagh, _Var_Roz_eblagh, _Var_Sal_hesab, _Var_Mah_hesab, _Var_Roz_hesab)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Checks the candidate range against the rows already bound to the grid using
    ''' ClsGlobal._HamPoshani_Date, passing the column names and captions for its message. On
    ''' failure the returned message is shown in a critical box and False is returned.
    ''' </summary>
    Function _Validation(ByVal _DtS As String, ByVal _DtE As String, Optional ByRef _Str As String = "") As Boolean
        Dim _Msg As String = String.Empty
        Dim _Ans As Boolean = True
        If ClsGlobal._HamPoshani_Date(Me.GrdInfo.DataSource, _DtS, _DtE, "DtStart", "DtEnd", Me.GrdInfo.RootTable.Columns.Item("DtStart").Caption, Me.GrdInfo.RootTable.Columns.Item("DtEnd").Caption, _Msg) = False Then
            MsgBox(_Msg, MsgBoxStyle.Critical, "")
            _Ans = False
        End If
        Return _Ans
    End Function
    ''' <summary>
    ''' Prepares the view for the second report. Numeric ID_TbPost values are replaced by names from
    ''' ClsGlobal.GetString_Post_Eblagh, then blank rows carrying the given ID are appended until
    ''' there are 12. The view is changed in place, and the same object is returned.
    ''' </summary>
    Function _Intializ_Print(ByVal _Var_ClsTbEblaghView As ClsTbEblaghView, ByVal _Var_ID_TbEblagh As Int64) As ClsTbEblaghView
        Dim _Tmp_DataRow As DataRow
        Dim _Tmp_index As Integer
        For Each _Tmp_row As DataRow In _Var_ClsTbEblaghView.Rows
            ' DBNull and non-numeric values are left as they are, so names that were already
            ' converted are not converted again.
            If Not IsDBNull(_Tmp_row.Item("ID_TbPost")) Then
                If IsNumeric(_Tmp_row.Item("ID_TbPost")) Then
                    _Tmp_row.Item("ID_TbPost") = ClsGlobal.GetString_Post_Eblagh(_Tmp_row.Item("ID_TbPost"))
                End If
            End If
        Next
        ' Runs from the current count to 11 inclusive. A view with 5 rows gets 7 blanks, and one
        ' with 12 or more rows gets none.
        For _Tmp_index = _Var_ClsTbEblaghView.Rows.Count To 11
            _Tmp_DataRow = _Var_ClsTbEblaghView.NewRow
            _Tmp_DataRow.Item("ID_TbEblagh") = _Var_ID_TbEblagh
            _Var_ClsTbEblaghView.Rows.Add(_Tmp_DataRow)
        Next
        Return _Var_ClsTbEblaghView
    End Function
#Region "Event Handles"


    ''' <summary>
    ''' Order matters: _Intialize sets up the post value list and buttons before _LoadData binds
    ''' rows and computes the totals.
    ''' </summary>
    Private Sub FrmCalcPeriod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Intialize()
        _LoadData()
    End Sub
    ''' <summary>
    ''' Opens the entry dialog. On OK it builds a record from the dialog's controls plus the current
    ''' user, the current date and _Nserial_prs. The record is inserted only if its dates pass
    ''' _Validation, and the grid reloads only when _Insert does not return -1.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        Dim _Var_FrmInsertEblagh As New FrmInsertEblagh
        _Var_FrmInsertEblagh._Initialize()
        ' ShowDialog blocks until the entry dialog closes, and only OK leads to a save attempt.
        If _Var_FrmInsertEblagh.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim infoTable = New ClsTbEblaghData.infoTable
            infoTable._DtStart = _Var_FrmInsertEblagh.TxtDtStart.Text
            infoTable._DtEnd = _Var_FrmInsertEblagh.TxtDtEnd.Text
            infoTable._hour = _Var_FrmInsertEblagh.numHour.Value
            infoTable._HourHesab = _Var_FrmInsertEblagh.NumHourHesab.Value
            infoTable._ID_TBUser = ClsGlobal._CurrentUser
            infoTable._ID_TBPost = _Var_FrmInsertEblagh.CmbPost.SelectedValue
            infoTable._Unit_TbEblagh = _Var_FrmInsertEblagh.CmbUnit.Text
            infoTable._Sn_TbEblagh = _Var_FrmInsertEblagh.TxtSn_TbEblagh.Text
            infoTable._Dt_TbEblagh = _Var_FrmInsertEblagh.TxtDt_Eblagh.Text
            infoTable._Dt_Register_TbEblagh = ClsGlobal._CurrentDate
            infoTable._ID_TbPrs = _Nserial_prs
            ' Validation runs after the dialog has closed. On failure nothing is saved and the
            ' dialog is not reopened.
            If _Validation(_Var_FrmInsertEblagh.TxtDtStart.Text, _Var_FrmInsertEblagh.TxtDtEnd.Text) Then
                If (New ClsTbEblaghAccess()._Insert(infoTable) <> -1) Then
                    _LoadData()
                End If
            End If
        End If
        ' The dialog is disposed and the totals recalculated whether or not anything was saved,
        ' including after Cancel.
        _Var_FrmInsertEblagh.Dispose()
        _Calc_Periods()
    End Sub
    ''' <summary>
    ''' Works only on a current row with a non-null ID_TbEblagh. The dialog is pre-filled from that
    ''' row, and DBNull cells are skipped so the dialog keeps its initialized values for those
    ''' fields.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
        If Me.GrdInfo.CurrentRow IsNot Nothing AndAlso Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbEblagh").Value)) Then
            Dim _Var_FrmInsertEblagh As New FrmInsertEblagh
            _Var_FrmInsertEblagh._Initialize()
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("Dt_TbEblagh").Value)) Then
                _Var_FrmInsertEblagh.TxtDt_Eblagh.Text = Me.GrdInfo.CurrentRow.Cells("Dt_TbEblagh").Value
            End If
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("Sn_TbEblagh").Value)) Then
                _Var_FrmInsertEblagh.TxtSn_TbEblagh.Text = Me.GrdInfo.CurrentRow.Cells("Sn_TbEblagh").Value
            End If
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("Unit_TbEblagh").Value)) Then
                _Var_FrmInsertEblagh.CmbUnit.Text = Me.GrdInfo.CurrentRow.Cells("Unit_TbEblagh").Value
            End If
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("DtStart").Value)) Then
                _Var_FrmInsertEblagh.TxtDtStart.Text = Me.GrdInfo.CurrentRow.Cells("DtStart").Value
            End If
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("DtEnd").Value)) Then
                _Var_FrmInsertEblagh.TxtDtEnd.Text = Me.GrdInfo.CurrentRow.Cells("DtEnd").Value
            End If
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("Hour").Value)) Then
                _Var_FrmInsertEblagh.numHour.Value = Me.GrdInfo.CurrentRow.Cells("Hour").Value
            End If
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("HourHesab").Value)) Then
                _Var_FrmInsertEblagh.NumHourHesab.Value = Me.GrdInfo.CurrentRow.Cells("HourHesab").Value
            End If
            ' CmbPost.SelectedValue is set from the raw cell value, so the combo has to hold the
            ' same codes that the grid stores.
            If Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbPost").Value)) Then _Var_FrmInsertEblagh.CmbPost.SelectedValue = Me.GrdInfo.CurrentRow.Cells("ID_TbPost").Value
            If _Var_FrmInsertEblagh.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim infoTable = New ClsTbEblaghData.infoTable
                ' The ID is read from the current row again after the modal dialog closes, and the
                ' record keeps it so that _Update targets the same row.
                infoTable._ID_TbEblagh = Me.GrdInfo.CurrentRow.Cells("ID_TbEblagh").Value
                infoTable._DtStart = _Var_FrmInsertEblagh.TxtDtStart.Text
                infoTable._DtEnd = _Var_FrmInsertEblagh.TxtDtEnd.Text
                infoTable._hour = _Var_FrmInsertEblagh.numHour.Value
                infoTable._HourHesab = _Var_FrmInsertEblagh.NumHourHesab.Value
                infoTable._ID_TBUser = ClsGlobal._CurrentUser
                infoTable._ID_TBPost = _Var_FrmInsertEblagh.CmbPost.SelectedValue
                infoTable._Dt_TbEblagh = _Var_FrmInsertEblagh.TxtDt_Eblagh.Text
                infoTable._Sn_TbEblagh = _Var_FrmInsertEblagh.TxtSn_TbEblagh.Text
                infoTable._Unit_TbEblagh = _Var_FrmInsertEblagh.CmbUnit.Text
                infoTable._Dt_Register_TbEblagh = ClsGlobal._CurrentDate
                If _Validation(_Var_FrmInsertEblagh.TxtDtStart.Text, _Var_FrmInsertEblagh.TxtDtEnd.Text) Then
                    If New ClsTbEblaghAccess()._Update(infoTable) Then
                        _LoadData()
                    End If
                End If
            End If
            ' Disposal and recalculation happen on both OK and Cancel.
            _Var_FrmInsertEblagh.Dispose()
            _Calc_Periods()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the current row's record as soon as the command fires, and reloads only when _Delete
    ''' reports success. Nothing happens when there is no current row or its ID is null.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        If Me.GrdInfo.CurrentRow IsNot Nothing AndAlso Not (IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbEblagh").Value)) Then
            If (New ClsTbEblaghAccess()._Delete(Me.GrdInfo.CurrentRow.Cells("ID_TbEblagh").Value)) Then _LoadData()
        End If
    End Sub
    ''' <summary>
    ''' Closes with OK only when one of the two radio buttons is checked. Otherwise the click has no
    ''' effect and the form stays open.
    ''' </summary>
    Private Sub BtnoK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnoK.Click
        If RdoEblagh.Checked = True Or RdoHesab.Checked = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds the first report from the person record for _Nserial_prs and adds a header line
    ''' derived from the region name. It sets the region and province parameters and shows the
    ''' report modally in FrmPrint. The report is closed and the viewer disposed after the dialog
    ''' returns.
    ''' </summary>
    Private Sub BtnPrintFormOne_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnPrintFormOne.Click
        Dim InfoTable As New ClsPrs.InfoTable
        InfoTable._ID_TbPrs = _Nserial_prs
        Dim _Var_RptOneEblagh As New RptOneEblagh
        ' The person record for _Nserial_prs is this report's whole data source; the grid's rows
        ' are not passed to it.
        _Var_RptOneEblagh.SetDataSource(New ClsPrsAccess()._Search(InfoTable, ClsGlobal._TypeDataBase.None, ""))
        Dim _Str As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Mantaghe, ClsGlobal._CurrentMantaghe)

        ' Branches are tested in order, and the first match wins. The two-word keyword in the
        ' second test contains the single word tested in the last branch, so it has to be checked
        ' first. The first, second and fourth branches strip their keyword before prefixing, the
        ' third and fifth prefix the full name, and a name with none of the keywords gets an empty
        ' header.
        If _Str.Contains("مدیریت") Then
            _Str = "مدیر محترم " & _Str.Replace("مدیریت", String.Empty)
        ElseIf _Str.Contains("اداره کل") Then
            ' The whole "اداره کل" phrase is removed here.
            _Str = "مدیر کل محترم " & _Str.Replace("اداره کل", String.Empty)
        ElseIf _Str.Contains("دبیرخانه") Then
            _Str = "دبیر کل محترم " & _Str
        ElseIf _Str.Contains("معاونت") Then
            _Str = "معاونت محترم " & _Str.Replace("معاونت", String.Empty)
        ElseIf _Str.Contains("سازمان") Or _Str.Contains("اداره") Then
            _Str = "ریاست محترم " & _Str
        Else
            _Str = String.Empty
        End If

        _Var_RptOneEblagh.SetParameterValue("Header", _Str)
        _Var_RptOneEblagh.SetParameterValue(ClsGlobal._NameMantaghe, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Mantaghe, ClsGlobal._CurrentMantaghe))
        _Var_RptOneEblagh.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Ostan, ClsGlobal._CurrentMantaghe))

        Dim _Tmp_FrmPrint As New FrmPrint
        _Tmp_FrmPrint.CrsViw.ReportSource = _Var_RptOneEblagh
        _Tmp_FrmPrint.ShowDialog()
        ' Close runs only after ShowDialog returns, so the viewer is done with the report before
        ' it is closed.
        _Var_RptOneEblagh.Close()
        _Tmp_FrmPrint.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the second report from the view for _Nserial_prs, padded to 12 rows by
    ''' _Intializ_Print. Signer names, posts, region and province all come from
    ''' ClsGlobal._Set_Parameter for the current region.
    ''' </summary>
    Private Sub BtnPrintFormTwo_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnPrintFormTwo.Click

        Dim InfoTable As New ClsTbEblaghView.infoTable
        InfoTable._ID_TbPrs = _Nserial_prs
        Dim _Var_RptTwoEblagh As New RptTwoEblagh
        Dim _Var_ClsTbEblaghAccess As New ClsTbEblaghAccess
        ' The view is searched by person key only, with no database type and no extra condition.
        Dim _Var_ClsTbEblaghView As ClsTbEblaghView = _Var_ClsTbEblaghAccess._SearchView(InfoTable, Nothing, ClsGlobal._TypeDataBase.None, "")

        _Var_RptTwoEblagh.SetDataSource(_Intializ_Print(_Var_ClsTbEblaghView, _Nserial_prs))
        ' Each name parameter joins a first-name setting and a family-name setting with one space.
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NameMsMisarel, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameMisarel, ClsGlobal._CurrentMantaghe) & " " & ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyMisarel, ClsGlobal._CurrentMantaghe))
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NamePostMisarel, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostMisarel, ClsGlobal._CurrentMantaghe))
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NameModir, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameRiasat, ClsGlobal._CurrentMantaghe) & " " & ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyRiasat, ClsGlobal._CurrentMantaghe))
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NamePostModir, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostRiasat, ClsGlobal._CurrentMantaghe))
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NameHesab, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameHesab, ClsGlobal._CurrentMantaghe) & " " & ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyHesab, ClsGlobal._CurrentMantaghe))
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NamePosthesab, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostHesab, ClsGlobal._CurrentMantaghe))
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NameMantaghe, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Mantaghe, ClsGlobal._CurrentMantaghe))
        _Var_RptTwoEblagh.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Ostan, ClsGlobal._CurrentMantaghe))


        Dim _Tmp_FrmPrint As New FrmPrint
        _Tmp_FrmPrint.CrsViw.ReportSource = _Var_RptTwoEblagh
        _Tmp_FrmPrint.ShowDialog()
        _Var_RptTwoEblagh.Close()
        _Tmp_FrmPrint.Dispose()
    End Sub
    ''' <summary>
    ''' Like the first report, it uses the person record and the region and province parameters, but
    ''' it has no header line and passes a fixed Sn value.
    ''' </summary>
    Private Sub BtnPrintFormThree_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnPrintFormThree.Click

        Dim InfoTable As New ClsPrs.InfoTable
        InfoTable._ID_TbPrs = _Nserial_prs
        Dim _Var_RptThreeEblagh As New RptThreeEblagh
        _Var_RptThreeEblagh.SetDataSource(New ClsPrsAccess()._Search(InfoTable, ClsGlobal._TypeDataBase.None, ""))

        _Var_RptThreeEblagh.SetParameterValue(ClsGlobal._NameMantaghe, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Mantaghe, ClsGlobal._CurrentMantaghe))
        _Var_RptThreeEblagh.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Ostan, ClsGlobal._CurrentMantaghe))
        _Var_RptThreeEblagh.SetParameterValue("Sn", "710/5")
        Dim _Tmp_FrmPrint As New FrmPrint
        _Tmp_FrmPrint.CrsViw.ReportSource = _Var_RptThreeEblagh
        _Tmp_FrmPrint.ShowDialog()
        _Var_RptThreeEblagh.Close()
        _Tmp_FrmPrint.Dispose()
    End Sub
#End Region
End Class
