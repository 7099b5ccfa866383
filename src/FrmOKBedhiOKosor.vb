''' <summary>
''' Shows the detail rows of one record keyed by _Nserial, computes the amounts owed from them and,
''' for a new entry, proposes an issue date and a serial text. On Load, _initialize first reshapes
''' GrdInfo according to _Var_TypeBedehiKosor. Then _loadData binds the detail rows and calls
''' _Calc_Bedehi, which turns each row's years, months and days into amounts and binds a summary
''' table to GrdBedhi. The public fields _Nserial, _Mabna, _DtEjra, _TypeForm and
''' _Var_TypeBedehiKosor are all read during Load, so they must be set before the form is shown.
''' BtnOk closes with OK only once _Validation passes, and _Sn then holds the number part of the
''' proposed serial.
''' </summary>
Public Class FrmOKBedhiOKosor
#Region "Dclare Variable"


    ''' <summary>
    ''' Key of the record whose detail rows _loadData fetches; every summary row built by
    ''' _Calc_Bedehi except the total row carries it in ID_TbHBedehiKosor. The -1 default stays
    ''' unless it is set before Load.
    ''' </summary>
    Public _Nserial As Long = -1
    ''' <summary>
    ''' Amount that most durations in _Calc_Bedehi are scaled by: it is divided by 30 to get a daily
    ''' figure and multiplied by the day count. At 0 every term based on it is 0, and _Calc_Bedehi
    ''' adds no row for a zero total.
    ''' </summary>
    Public _Mabna As Long = 0
    ''' <summary>
    ''' Number part of the serial, set in Load to one past the last stored number or one past a
    ''' parameter value, or to 0 when the lookup returns one row but neither source gives a number.
    ''' </summary>
    Public _Sn As Long = 0
    ''' <summary>
    ''' Only _state._OK makes Load fill in the issue date and build the serial text.
    ''' </summary>
    Public _TypeForm As _state = _state._OK
    ''' <summary>
    ''' Chooses the grid layout in _initialize and, for Erfaghi_Razmande, adds the extra 13.5 row
    ''' and the total row in _Calc_Bedehi.
    ''' </summary>
    Public _Var_TypeBedehiKosor As _TypeBedehiKosor = _TypeBedehiKosor.GhirRasmi_TamamVaght
    ''' <summary>
    ''' Read by _Calc_Bedehi as text of the form yyyy/mm: characters 0-3 give the year and
    ''' characters 5-6 the month. A string shorter than seven characters makes Substring throw in
    ''' the _Nezam branch.
    ''' </summary>
    Public _DtEjra As String = "1388/01/01"
#End Region
    ''' <summary>
    ''' Runs before _loadData in Load. For Erfaghi_Estesnaii it puts GrdInfo where GrpHokm was,
    ''' removes GrpHokm and replaces all designer columns with one two-row column set; other kinds
    ''' keep the designer layout.
    ''' </summary>
    Public Sub _initialize()
        If _Var_TypeBedehiKosor = _TypeBedehiKosor.Erfaghi_Estesnaii Then
            GrdInfo.Location = GrpHokm.Location
            GrpBack.Controls.Remove(GrpHokm)
            GrdInfo.RootTable.Columns.Clear()
            GrdInfo.RootTable.ColumnSets.Clear()


            ' Two rows in the set: row 0 holds the order number and the dates, each spanning two
            ' cells, and row 1 holds five single-cell amount columns at positions 0 to 4.
            GrdInfo.RootTable.ColumnSetRowCount = 2

            Dim col As Janus.Windows.GridEX.GridEXColumn
            Dim set1 As New Janus.Windows.GridEX.GridEXColumnSet()
            set1.Key = "one"
            set1.ColumnCount = 6
            set1.Caption = "8- مشخصات احکام استخدامی مورد استناد در تعیین بدهی خدمات ارفاقی"
            set1.HeaderAlignment = Janus.Windows.GridEX.TextAlignment.Center
            set1.HeaderLineAlignment = Janus.Windows.GridEX.TextAlignment.Center
            GrdInfo.RootTable.ColumnSets.Add(set1)

            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "HokmNo"
            col.DataMember = "HokmNo"
            col.Caption = "شماره حکم"
            set1.Add(col, 0, 0)
            ' col is reassigned to a new column before the next Add, so this ColSpan applies only
            ' to HokmNo.
            col.ColSpan = 2

            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "IssueDate"
            col.DataMember = "IssueDate"
            col.Caption = "تاریخ صدور"
            set1.Add(col, 2, 0)
            col.ColSpan = 2



            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "StartDate"
            col.DataMember = "StartDate"
            col.Caption = "تاریخ اجرا"
            set1.Add(col, 5, 0)
            col.ColSpan = 2


            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "Tabageh"
            col.DataMember = "Tabageh"
            col.Caption = "طبقه"
            set1.Add(col, 0, 1)

            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "Fi_Shoghl"
            col.DataMember = "Fi_Shoghl"
            col.Caption = "حق شغل"
            set1.Add(col, 1, 1)

            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "Fi_Shaghel"
            col.DataMember = "Fi_Shaghel"
            col.Caption = "حق شاغل"
            set1.Add(col, 2, 1)

            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "Fi_FogholadeShoghl"
            col.DataMember = "Fi_FogholadeShoghl"
            col.Caption = "فوق العاده شغل"
            set1.Add(col, 3, 1)

            col = New Janus.Windows.GridEX.GridEXColumn()
            col.Key = "Fi_TafavotTatbigh"
            col.DataMember = "Fi_TafavotTatbigh"
            col.Caption = "تفاوت تطبیق"
            set1.Add(col, 4, 1)

        ElseIf _Var_TypeBedehiKosor = _TypeBedehiKosor.Erfaghi_Razmande Then

        End If
    End Sub
    ''' <summary>
    ''' Checks both inputs and marks each failing one through Err.SetError instead of stopping at
    ''' the first, so all problems show at once. Returns False if any check fails.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim valid As Boolean = True

        ' Clears marks from an earlier attempt so a field that is now correct no longer shows an
        ' error.
        Err.Clear()
        If TxtDtSodor_BedehiOKosor.Text = String.Empty Then
            Err.SetError(TxtDtSodor_BedehiOKosor, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
            valid = False
        Else
            ' The date is checked only when it is not empty, so an empty box gets the IsNull
            ' message and not a format message.
            Dim Result As ValidationResult = Validate_Date(TxtDtSodor_BedehiOKosor.Text, "", _TypeHokm_Bazneshastehi580._Shaghel)
            If Result <> ValidationResult.Valid Then
                Err.SetError(TxtDtSodor_BedehiOKosor, Get_Msg_Validation(Result, "", ""))
                valid = False
            End If

        End If

        ' The serial is checked only for emptiness; any text the user types or Load builds is
        ' accepted.
        If TxtSn.Text = String.Empty Then
            Err.SetError(TxtSn, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
            valid = False

        End If

        Return valid
    End Function

    ''' <summary>
    ''' Loads the detail rows for _Nserial into GrdInfo, attaches the display list for the Type
    ''' column, then recomputes the summary, so GrdBedhi matches the rows just bound.
    ''' </summary>
    Public Sub _loadData()

        Dim inf As New ClsTbDBedehiKosorData.infoTable
        inf._ID_TbHBedehiKosor = _Nserial
        inf._selection = ClsTbDBedehiKosorData.Selection.NotLogged
        GrdInfo.DataSource = New ClsTbDBedehiKosorAccess()._Search(inf, Nothing, _TypeDataBase.None, "")
        Dim domain As New ClsDomain(_Enum._TypeGovahiBedehiKosor, False)
        ' Fills the Type column's list from Id_Domain/Name_Domain pairs; _Calc_Bedehi compares the
        ' cell's underlying id value, not the shown name.
        GrdInfo.RootTable.Columns("Type").ValueList.PopulateValueList(domain.DefaultView, "Id_Domain", "Name_Domain")
        _Calc_Bedehi()

    End Sub
    ''' <summary>
    ''' Walks every GrdInfo row, turns its sal/mah/roz cells into a day count using 360-day years
    ''' and 30-day months, and adds shares to four totals chosen by the row's Type. It then fills a
    ''' new ClsTbFiBedehiKosorData with one row per nonzero total and binds it to GrdBedhi. Example:
    ''' _Mabna 3,000,000 with 1 year 2 months 10 days gives 430 days at a daily 100,000, so a
    ''' default row adds 100,000 * 430 * 9 / 100 = 3,870,000 to Fi_shoghl.
    ''' </summary>
    Public Sub _Calc_Bedehi()

        ' Set only in the later _Nezam branch and overwritten by each such row; otherwise it stays
        ' 0. It becomes the Mabna of the Fi_Tafavot row.
        Dim Mabna_Tafavot As Long
        Dim tb As New ClsTbFiBedehiKosorData()
        ' The totals are Long, so each sum, computed as Double, is rounded to a whole number each
        ' time it is assigned back, row by row.
        Dim Fi_shoghl As Long = 0
        Dim Fi_Tafavot As Long = 0
        Dim Fi_Shaghel As Long = 0
        Dim Fi_FogholadeShoghl As Long = 0
        ' Becomes True once any _Nezam row falls on the later side of the date threshold; it adds
        ' the description texts and enables the minimum-pay 13.5 row.
        Dim moshmool_sanavat_22_5 As Boolean = False
        Mabna_Tafavot = 0
        For index As Integer = 0 To GrdInfo.RecordCount - 1
            ' Day parts are reset for each row, so an empty cell counts as 0 for that row instead
            ' of reusing the previous row's value.
            Dim sal_BedehiKosor_27 As Integer = 0
            Dim mah_BedehiKosor_27 As Integer = 0
            Dim roz_BedehiKosor_27 As Integer = 0
            Dim sal_BedehiKosor_22_5_9 = 0
            Dim mah_BedehiKosor_22_5_9 = 0
            Dim roz_BedehiKosor_22_5_9 = 0
            Dim sal_BedehiKosor_22_5_13_5 = 0
            Dim mah_BedehiKosor_22_5_13_5 = 0
            Dim roz_BedehiKosor_22_5_13_5 = 0
            ' Rows with an empty Type add nothing to any total.
            If Not IsDBNull(GrdInfo.GetRow(index).Cells("Type").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("Type").Value) Then
                Select Case GrdInfo.GetRow(index).Cells("Type").Value
                    Case _TypeGovahiBedehiKosor._HagholTadris_22_5
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) Then
                            sal_BedehiKosor_22_5_9 = CInt(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) Then
                            mah_BedehiKosor_22_5_9 = CInt(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) Then
                            roz_BedehiKosor_22_5_9 = CInt(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value)

                        End If
                        ' Uses the value _Calc_Hadeaghal_Daryafti_Base returns for "1396" at the
                        ' married rate, not _Mabna, as the monthly figure. Example: a value of
                        ' 900,000 and a row of 2 months give 900,000 / 30 * 60 * 22.5 / 100 =
                        ' 405,000.
                        Fi_Shaghel = Fi_Shaghel + _Calc_Hadeaghal_Daryafti_Base("1396", 0, _Jensiat.Mard, _Taahol.Moteaahel, "", True) / 30 * (sal_BedehiKosor_22_5_9 * 360 + mah_BedehiKosor_22_5_9 * 30 + roz_BedehiKosor_22_5_9) * (22.5 / 100)
                    Case _TypeGovahiBedehiKosor._BedoneHoghogh, _TypeGovahiBedehiKosor._Jebhe, _TypeGovahiBedehiKosor._Change_Peimani, _TypeGovahiBedehiKosor._Peimani_22_5, _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm, _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) Then
                            sal_BedehiKosor_22_5_13_5 = CInt(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) Then
                            mah_BedehiKosor_22_5_13_5 = CInt(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) Then
                            roz_BedehiKosor_22_5_13_5 = CInt(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value)

                        End If
                        ' These six types share one 22.5 percent total on _Mabna, which is listed
                        ' later in the Fi_Tafavot row.
                        Fi_Tafavot = Fi_Tafavot + _Mabna / 30 * (sal_BedehiKosor_22_5_13_5 * 360 + mah_BedehiKosor_22_5_13_5 * 30 + roz_BedehiKosor_22_5_13_5) * (22.5 / 100)
                    Case _TypeGovahiBedehiKosor._Jebhe_27
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) Then
                            sal_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) Then
                            mah_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) Then
                            roz_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value)

                        End If
                        ' Both rates are raised by half: 9 * 1.5 = 13.5 percent and 13.5 * 1.5 =
                        ' 20.25 percent. In the 430-day example these lines add 5,805,000 and
                        ' 8,707,500.
                        Fi_shoghl = Fi_shoghl + _Mabna / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (9 / 100) * (1.5)
                        Fi_FogholadeShoghl = Fi_FogholadeShoghl + _Mabna / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (13.5 / 100) * (1.5)
                    Case _TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) Then
                            sal_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) Then
                            mah_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) Then
                            roz_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value)

                        End If
                        Fi_shoghl = Fi_shoghl + _Mabna / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (9 / 100)
                        Fi_FogholadeShoghl = Fi_FogholadeShoghl + _Mabna / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (13.5 / 100)
                        ' On top of the plain 9 and 13.5 percent, half the day count, rounded
                        ' down, is charged again at the combined 22.5 percent into
                        ' Fi_FogholadeShoghl. For 431 days at a daily 100,000: Floor(215.5) = 215,
                        ' and 215 * 100,000 * 22.5 / 100 = 4,837,500.
                        Fi_FogholadeShoghl = Fi_FogholadeShoghl + _Mabna / 30 * (Math.Floor((sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) / 2)) * (13.5 + 9) / 100
                    Case _TypeGovahiBedehiKosor._Nezam
                        ' The year and month of _DtEjra pick the branch: any earlier year, or year
                        ' 1403 with a month below 5, gets only the 9 percent share. Year 1403 with
                        ' month 04 takes this branch; month 05 takes the other.
                        If CDbl(_DtEjra.Substring(0, 4)) < 1403 Or (CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) < 5) Then
                            If Not IsDBNull(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) Then
                                sal_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value)

                            End If
                            If Not IsDBNull(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) Then
                                mah_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value)

                            End If
                            If Not IsDBNull(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) Then
                                roz_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value)

                            End If
                            Fi_shoghl = Fi_shoghl + _Mabna / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (9 / 100)

                        Else
                            If Not IsDBNull(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) Then
                                sal_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value)

                            End If
                            If Not IsDBNull(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) Then
                                mah_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value)

                            End If
                            If Not IsDBNull(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) Then
                                roz_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value)

                            End If
                            ' Mabna_Tafavot is the base less the minimum pay for the execution
                            ' year, unmarried rate. The 13.5 percent amounts on that minimum pay
                            ' and on the difference are added to what earlier rows gave.
                            Mabna_Tafavot = _Mabna - _Calc_Hadeaghal_Daryafti_Base(_DtEjra.Substring(0, 4), 0, _Jensiat.Mard, _Taahol.mojarrad, "", True)
                            ' Example: _Mabna 3,000,000 and a minimum of 1,000,000 give
                            ' Mabna_Tafavot 2,000,000. Over 30 days these two lines add 135,000
                            ' and 270,000, and the 9 percent line adds another 270,000.
                            Fi_FogholadeShoghl = Fi_FogholadeShoghl + (_Mabna - Mabna_Tafavot) / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (13.5 / 100)
                            Fi_Tafavot = Fi_Tafavot + Mabna_Tafavot / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (13.5 / 100)
                            Fi_shoghl = Fi_shoghl + _Mabna / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (9 / 100)
                            moshmool_sanavat_22_5 = True
                        End If

                    ' Any other type id, including ids not listed in these cases, gets only the 9
                    ' percent share of _Mabna.
                    Case Else
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value) Then
                            sal_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("sal_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value) Then
                            mah_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("mah_TbDBedehiKosor").Value)

                        End If
                        If Not IsDBNull(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) And Not IsNothing(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value) Then
                            roz_BedehiKosor_27 = CInt(GrdInfo.GetRow(index).Cells("roz_TbDBedehiKosor").Value)

                        End If
                        Fi_shoghl = Fi_shoghl + _Mabna / 30 * (sal_BedehiKosor_27 * 360 + mah_BedehiKosor_27 * 30 + roz_BedehiKosor_27) * (9 / 100)
                End Select

            End If

        Next

        ' With no detail rows the table stays empty, and binding it below still clears GrdBedhi.
        If Not GrdInfo.RecordCount = 0 Then
            ' The 13.5 row and the total row for Erfaghi_Razmande are nested here, so they appear
            ' only when Fi_shoghl is nonzero.
            If Not Fi_shoghl = 0 Then
                Dim row As DataRow

                row = tb.NewRow()
                row("Mabna") = _Mabna
                row("Nerkh") = 9
                row("Sahm_Mostakhdem") = Fi_shoghl
                row("Sahm_Mostakhdem_H") = GetString_Numeric(Fi_shoghl)
                row("TedadGhest") = 1
                row("FiGhest") = Fi_shoghl
                row("ID_TbHBedehiKosor") = _Nserial
                If moshmool_sanavat_22_5 Then
                    row("Sharh_TbFiBedehiKosor") = "9 درصد آخرین حکم (سهم مستخدم)"
                End If

                tb.Rows.Add(row)
                If _Var_TypeBedehiKosor = _TypeBedehiKosor.Erfaghi_Razmande Then
                    row = tb.NewRow()
                    row("Mabna") = _Mabna
                    row("Nerkh") = 13.5
                    row("Sahm_Mostakhdem") = Fi_FogholadeShoghl
                    row("Sahm_Mostakhdem_H") = GetString_Numeric(Fi_FogholadeShoghl)
                    row("TedadGhest") = 1
                    row("FiGhest") = Fi_FogholadeShoghl
                    row("ID_TbHBedehiKosor") = _Nserial

                    tb.Rows.Add(row)
                    row = tb.NewRow()
                    ' The total is Fi_FogholadeShoghl plus Fi_shoghl; with the 430-day _Jebhe_27
                    ' example it is 8,707,500 + 5,805,000 = 14,512,500.
                    row("Mabna") = "مجموع"
                    row("Nerkh") = ""
                    row("Sahm_Mostakhdem") = Fi_FogholadeShoghl + Fi_shoghl
                    row("Sahm_Mostakhdem_H") = GetString_Numeric(Fi_FogholadeShoghl + Fi_shoghl)
                    row("TedadGhest") = ""
                    row("FiGhest") = ""
                    row("ID_TbHBedehiKosor") = -1

                    tb.Rows.Add(row)
                End If

            End If

            ' This row requires moshmool_sanavat_22_5, so 13.5 percent totals from _Jebhe_27 or
            ' _Erfaghi_Estesnaii rows alone are not listed here. Its Mabna is recomputed from the
            ' _DtEjra year.
            If (Not Fi_FogholadeShoghl = 0) And moshmool_sanavat_22_5 Then
                Dim row As DataRow

                row = tb.NewRow()
                row("Mabna") = _Calc_Hadeaghal_Daryafti_Base(_DtEjra.Substring(0, 4), 0, _Jensiat.Mard, _Taahol.mojarrad, "", True)
                row("Nerkh") = 13.5
                row("Sahm_Mostakhdem") = Fi_FogholadeShoghl
                row("Sahm_Mostakhdem_H") = GetString_Numeric(Fi_FogholadeShoghl)
                row("TedadGhest") = 1
                row("FiGhest") = Fi_FogholadeShoghl
                row("ID_TbHBedehiKosor") = _Nserial
                row("Sharh_TbFiBedehiKosor") = "13.5 درصد حداقل حقوق (سهم کارفرما)"
                tb.Rows.Add(row)
            End If

            ' The rate shown follows the flag: 13.5 when a later _Nezam row fed this total,
            ' otherwise 22.5 for the types summed in the 22.5 case.
            If Not Fi_Tafavot = 0 Then
                Dim row As DataRow

                row = tb.NewRow()
                row("Mabna") = Mabna_Tafavot
                row("Sahm_Mostakhdem") = Fi_Tafavot
                row("Sahm_Mostakhdem_H") = GetString_Numeric(Fi_Tafavot)
                row("TedadGhest") = 1
                row("FiGhest") = Fi_Tafavot
                row("ID_TbHBedehiKosor") = _Nserial
                If moshmool_sanavat_22_5 Then


                    row("Nerkh") = 13.5
                    row("Sharh_TbFiBedehiKosor") = "13.5 درصد مابه التفاوت آخرین حکم و حداقل حقوق (سهم مستخدم)"

                Else
                    row("Nerkh") = 22.5

                End If

                tb.Rows.Add(row)
            End If

            ' Fi_Shaghel comes only from _HagholTadris_22_5 rows.
            If Not Fi_Shaghel = 0 Then
                Dim row As DataRow
                row = tb.NewRow()
                row("Mabna") = _Mabna
                row("Nerkh") = 22.5
                row("Sahm_Mostakhdem") = Fi_Shaghel
                row("Sahm_Mostakhdem_H") = GetString_Numeric(Fi_Shaghel)
                row("TedadGhest") = 1
                row("FiGhest") = Fi_Shaghel
                row("ID_TbHBedehiKosor") = _Nserial

                tb.Rows.Add(row)
            End If
        End If
        ' Bound even when empty, so each recomputation replaces the previous summary.
        GrdBedhi.DataSource = tb
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' When validation fails, the form stays open with the Err marks shown.
    ''' </summary>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        If _Validation() Then
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    ''' <summary>
    ''' _initialize runs before _loadData so the rows are bound into the layout it sets. For a new
    ''' entry, the serial is appended to TxtSn in three parts: an optional prefix followed by a
    ''' slash, the number, and an optional slash followed by a suffix. The prefix and suffix come
    ''' from parameter rows for _CurrentMantaghe.
    ''' </summary>
    Private Sub FrmOKBedhiOKosor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _initialize()
        _loadData()


        Dim infSn As New ClsTbSnDabirkhaneData.infoTable
        If _TypeForm = _state._OK Then
            TxtDtSodor_BedehiOKosor.Text = _CurrentDate
            Dim inf As New ClsParameter.InfoTable
            inf._Selection = ClsParameter._Selection.Dabirkhane
            inf._Id_TbMantaghe = _CurrentMantaghe
            Dim acc As New ClsParameterAccess
            Dim dbPara As ClsParameter = acc._Search(inf, _TypeDataBase.None, "")
            Dim DbTbSnDabirkhane As ClsTbSnDabirkhaneData
            Dim V As New DataView
            V.Table = dbPara
            ' The prefix is added only when exactly one parameter row matches and its value is not
            ' null, not empty and not "0".
            V.RowFilter = "Type_TbPara=" & 45
            If V.Count = 1 Then

                If Not IsDBNull(V(0)("Value_TbPara")) Then
                    If V(0)("Value_TbPara") <> String.Empty Then
                        Me.TxtSn.Text += IIf(V(0)("Value_TbPara").ToString() = "0", "", V(0)("Value_TbPara") + "/")
                    End If
                End If
            End If
            ' Looks up the last stored number for the year given by the first four characters of
            ' _CurrentDate.
            infSn._Selection = ClsTbSnDabirkhaneData.Selection.LastSn
            infSn._sal = _CurrentDate.Substring(0, 4)
            Dim accToTbSnDabirkhane As New ClsTbSnDabirkhaneAccess()
            DbTbSnDabirkhane = accToTbSnDabirkhane._Search(infSn)

            ' The filter is switched before the branches, so V now holds the parameter row used as
            ' a fallback starting number.
            V.RowFilter = "Type_TbPara=" & 43
            If DbTbSnDabirkhane.Rows.Count = 1 Then
                If Not IsDBNull(DbTbSnDabirkhane.Rows(0)("Sn")) Then

                    ' The next number is one past the last stored one, so 57 becomes 58; it is
                    ' both appended to the text and kept in _Sn.
                    TxtSn.Text += CStr(DbTbSnDabirkhane.Rows(0)(0) + 1)
                    _Sn = DbTbSnDabirkhane.Rows(0)(0) + 1
                Else
                    If V.Count = 1 Then
                        TxtSn.Text += CStr(V(0)("Value_TbPara") + 1)
                        _Sn = V(0)("Value_TbPara") + 1
                    Else
                        ' With neither a stored number nor a fallback row, the number shown is 0.
                        TxtSn.Text += "0"
                        _Sn = 0
                    End If
                End If
            Else
                ' When the lookup does not return exactly one row, numbering starts one past the
                ' type 43 value too.
                If V.Count = 1 Then
                    Me.TxtSn.Text += CStr(V(0)("Value_TbPara") + 1)
                    _Sn = V(0)("Value_TbPara") + 1
                Else
                    TxtSn.Text += "0"
                End If
            End If

            ' The suffix follows the same rules as the prefix, with the slash placed before the
            ' value.
            V.RowFilter = "Type_TbPara=" & 46

            If V.Count = 1 Then
                If Not IsDBNull(V(0)("Value_TbPara")) Then


                    If V(0)("Value_TbPara") <> String.Empty Then

                        Me.TxtSn.Text += IIf(V(0)("Value_TbPara").ToString() = "0", "", "/" + V(0)("Value_TbPara"))
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the summary from the rows now in GrdInfo and the current field values; nothing is
    ''' reloaded from the database.
    ''' </summary>
    Private Sub NumNerkh_ValueChanged(sender As Object, e As EventArgs)
        _Calc_Bedehi()

    End Sub

End Class
