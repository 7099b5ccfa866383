' Recomputes the derived pay amounts of one person's sorted rows and writes changed rows back
' through ClsHokmAccess. _Update_All_Hokm loads the rows with ClsHokmAccess._Search and sorts them
' by Dtstart, then Show. It moves its start date back to the earliest row that disagrees with a
' pending edit, then walks forward from just before that date. For each row it builds a fresh
' ClsHokm.InfoTable, adds up base amounts, and recalculates Shoghl, Shaghel, Tadil, Vige,
' RotbeBandi and related columns with helpers on this form and on FrmInsertHokm580; it sends an
' update when a computed value or a pending edit differs from what is stored. Pending edits live
' in form-level *_Modify fields, where -1 means no edit; the walk clears the grade edits as it
' goes and resets most of the others to -1 at the end.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Var_Dt_Start must be a date string in yyyy/mm/dd form, with the year at position 0, the
    ''' month at 5 and the day at 8, because every date in the method is cut out of strings at those
    ''' fixed positions. Besides the argument, the method reads form state: TxtCode, _Nserial,
    ''' _Nserial_TbH580, _Var_Type_For_Form, _DtEjra_Global, the _Form580_* options and the *_Modify
    ''' edits. It changes only the edits.
    ''' </summary>
    Sub _Update_All_Hokm(ByVal _Var_Dt_Start As String)
        Try
            ' Turns the start date into a yyyymmdd number so it can be compared with row dates as
            ' a Long; "1399/07/15" gives 1399 * 10000 + 7 * 100 + 15 = 13990715. The value comes
            ' from the argument as passed and is not recomputed when the start date is moved
            ' earlier below, so the grade-edit window keeps using the caller's date.
            Dim _Date_Var As Long = IIf(IsDBNull(_Var_Dt_Start), "1388/01/01", _Var_Dt_Start).ToString.Substring(0, 4) * 10000 + IIf(IsDBNull(_Var_Dt_Start), "1388/01/01", _Var_Dt_Start).ToString.Substring(5, 2) * 100 + IIf(IsDBNull(_Var_Dt_Start), "1388/01/01", _Var_Dt_Start).ToString.Substring(8, 2)

            Dim _dtSat_580 As New HokmKeshvariesData.InfoTable
            _dtSat_580._EmpID = TxtCode.Text


            ' Search criteria for the rows: the ID from _Nserial_TbH580, the person from _Nserial,
            ' selection by header and the form type. The same variable is later reused as each
            ' row's update record.
            Dim _Hokm_Class As New ClsHokm.InfoTable
            _Hokm_Class._ID_TbH580 = _Nserial_TbH580
            _Hokm_Class._Id_TbPrs = _Nserial
            _Hokm_Class._selected = _Selection._By_Header
            _Hokm_Class._Type_For_Form_Hokm = _Var_Type_For_Form

            Dim dv As New DataView
            dv.Table = New ClsHokmAccess()._Search(_Hokm_Class, Nothing, _TypeDataBase.None, "")
            ' The whole method depends on this ascending Dtstart, then Show, order: the scan below
            ' stops at the first matching row, the start position is worked out from counts over
            ' this order, and the run rule for grade edits assumes the rows arrive in it.
            dv.Sort = "Dtstart asc,Show asc "
            ' Total row count with no filter applied. It is taken before any RowFilter so that the
            ' start position can be derived from the difference between it and a filtered count.
            Dim _Max_Index_DataView As Integer = dv.Count

            ' Limits the scan for the earliest disagreeing row to rows whose Show is at most
            ' 10000. Setting RowFilter again further down replaces this filter rather than adding
            ' to it.
            dv.RowFilter = "Show<=10000"
            Dim _Tmp_DtStart As String = String.Empty
            Dim _Index As Integer = 0
            ' Walks the filtered rows in date order, skipping _AzKarOftadegi rows, until a row
            ' where some pending edit is set (not -1) and differs from the stored column, with a
            ' null column read as 0. On that row _Tmp_DtStart becomes the earlier of the row's
            ' Dtstart and _Var_Dt_Start. The string comparison orders zero-padded yyyy/mm/dd dates
            ' correctly, so "1398/11/02" < "1399/01/01". Once _Tmp_DtStart is no longer empty the
            ' loop ends, so later rows are not examined.
            While _Index < dv.Count And _Tmp_DtStart = String.Empty
                If _Tmp_DtStart = String.Empty AndAlso
                  IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._AzKarOftadegi Then
                    If _TafavotTatbigh_Modify <> IIf(IsDBNull(dv(_Index)("TafavotTatbigh")), 0, dv(_Index)("TafavotTatbigh")) And _TafavotTatbigh_Modify <> -1 Then
                        _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                    End If

                    If _TafavotTatbigh_Hokm_Modify <> IIf(IsDBNull(dv(_Index)("TafavotTatbigh_Hokm")), 0, dv(_Index)("TafavotTatbigh_Hokm")) And _TafavotTatbigh_Hokm_Modify <> -1 Then
                        _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                    End If

                    If _TafavotTatbigh_Maghamat_Modify <> IIf(IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat")), 0, dv(_Index)("TafavotTatbigh_Maghamat")) And _TafavotTatbigh_Maghamat_Modify <> -1 Then
                        _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                    End If

                    If _TafavotTatbigh_Maghamat_Hokm_Modify <> IIf(IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat_Hokm")), 0, dv(_Index)("TafavotTatbigh_Maghamat_Hokm")) And _TafavotTatbigh_Maghamat_Hokm_Modify <> -1 Then
                        _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                    End If

                    ' The score, year and maximum-score edits are compared only on rows whose year
                    ' is above 1397. A null Dtstart is read as year 1388 and so skips these
                    ' checks.
                    If CDbl(IIf(IsDBNull(dv(_Index)("Dtstart")), 1388, dv(_Index)("Dtstart")).ToString.Substring(0, 4)) > 1397 Then

                        If _Year_Last_Fi_Tadil_Modify <> IIf(IsDBNull(dv(_Index)("Year_Last_Fi_Tadil")), 0, dv(_Index)("Year_Last_Fi_Tadil")) And _Year_Last_Fi_Tadil_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If

                        If _Year_Last_Fi_TafavotBandYe98_Modify <> IIf(IsDBNull(dv(_Index)("Year_Last_Fi_TafavotBandYe98")), 0, dv(_Index)("Year_Last_Fi_TafavotBandYe98")) And _Year_Last_Fi_TafavotBandYe98_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If


                        If _Max_Score_Tadil_Hokm_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_Tadil_Hokm")), 0, dv(_Index)("Max_Score_Tadil_Hokm")) And _Max_Score_Tadil_Hokm_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If

                        If _Max_Score_TafavotBandYe98_Hokm_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_TafavotBandYe98_Hokm")), 0, dv(_Index)("Max_Score_TafavotBandYe98_Hokm")) And _Max_Score_TafavotBandYe98_Hokm_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If

                        If _Max_Score_Tadil_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_Tadil")), 0, dv(_Index)("Max_Score_Tadil")) And _Max_Score_Tadil_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If

                        If _Max_Score_TafavotBandYe98_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_TafavotBandYe98")), 0, dv(_Index)("Max_Score_TafavotBandYe98")) And _Max_Score_TafavotBandYe98_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If


                        If _Score_Tadil_Modify <> IIf(IsDBNull(dv(_Index)("Score_Tadil")), 0, dv(_Index)("Score_Tadil")) And _Score_Tadil_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If

                        If _Score_Tadil_Modify <> IIf(IsDBNull(dv(_Index)("Score_Tadil")), 0, dv(_Index)("Score_Tadil")) And _Score_Tadil_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If

                        If _Score_TafavotBandYe98_Modify <> IIf(IsDBNull(dv(_Index)("Score_TafavotBandYe98")), 0, dv(_Index)("Score_TafavotBandYe98")) And _Score_TafavotBandYe98_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If

                        If _Score_TafavotBandYe98_Modify <> IIf(IsDBNull(dv(_Index)("Score_TafavotBandYe98")), 0, dv(_Index)("Score_TafavotBandYe98")) And _Score_TafavotBandYe98_Modify <> -1 Then
                            _Tmp_DtStart = IIf(dv(_Index)("Dtstart") < _Var_Dt_Start, dv(_Index)("Dtstart"), _Var_Dt_Start)
                        End If
                    End If


                End If

                ' A row that raised no disagreement leaves _Tmp_DtStart empty, so the scan moves
                ' on to the next row.
                _Index = _Index + 1
            End While
            ' The start date moves back only when the scan found a disagreeing row; otherwise the
            ' caller's date stands.
            If _Tmp_DtStart <> String.Empty Then _Var_Dt_Start = _Tmp_DtStart

            ' Selects rows dated after the start date, plus rows on the start date whose Show is
            ' at most 1000. Only dv.Count is used from this filter.
            dv.RowFilter = "Dtstart>'" & _Var_Dt_Start & "' or ( Show<=1000 and Dtstart>='" & _Var_Dt_Start & "')"

            ' Derives the loop's first position from counts alone. With 10 rows of which 4 match,
            ' _Index = 10 - 4 - 1 = 5, one position before the last four rows in sort order, so
            ' the row just ahead of them is processed too. When all rows match, the extra 1 is not
            ' subtracted and the walk starts at 0. When none match, it starts at 10 - 0 - 1 = 9,
            ' the last row.
            _Index = _Max_Index_DataView - dv.Count - IIf(_Max_Index_DataView = dv.Count, 0, 1)
            ' Clears the filter and reapplies the same sort so that positions in dv refer to the
            ' full sorted list the counts were taken from.
            dv.RowFilter = ""
            dv.Sort = "Dtstart asc,Show asc "

            ' These values live across loop iterations, unlike the per-row locals declared inside
            ' the loop. _TmpForTart holds the stored _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 of
            ' the latest 1399 row. _Tmp_Score_Tadil_97 uses -1 for "not yet set".
            ' _Tmp_Last_Remain_BandZ_Before_Tadil and _TmpNegativeZarib_Band_Ye are passed to the
            ' Tadil helpers for each row and are not reset inside the loop.
            Dim _TmpForTart As Long = 0
            Dim _TmpNegativeZarib As Long = 0
            Dim _TmpVige As Long = 0
            Dim _TmpNewVige As Long = 0
            Dim _TmpRotbeBandi As Long = -1
            Dim _Tmp_Score_Tadil_97 As Long = -1
            Dim _Tmp_Last_Remain_BandZ_Before_Tadil As Long = 0
            Dim _TmpNewGheir As Long = -1
            Dim _TmpNegativeZarib_Band_Ye As Long = 0
            Dim _Tmp_Moafiat_Moghta As Integer = 0
            Dim _Tmp_Moafiat_Not_Moghta As Integer = 0
            ' Processes every row from the start position to the end of the full sorted view. Each
            ' pass reads one row through dv(_Index) and may write it back before moving on.
            Do While _Index < dv.Count
                ' A new record for each row keeps update flags and sums from the previous row out
                ' of this row's update. Dtstart and Sal are copied first because the date tests
                ' below read _Hokm_Class._DtStart.
                _Hokm_Class = New ClsHokm.InfoTable
                _Hokm_Class._DtStart = IIf(IsDBNull(dv(_Index)("Dtstart")), 0, dv(_Index)("Dtstart"))
                _Hokm_Class._Sal = IIf(IsDBNull(dv(_Index)("Sal")), 0, dv(_Index)("Sal"))


                ' Per-row change flags. Each becomes True when a recomputed or edited value
                ' differs from the stored column, and together they decide whether the row is
                ' written at the end of the pass.
                Dim _Tadil_Partai As Boolean = False
                Dim _Score_Tadil_Partai As Boolean = False
                Dim _Tadil_Hokm_Partai As Boolean = False
                Dim _Score_Tadil_Hokm_Partai As Boolean = False
                Dim _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Partai As Boolean = False

                Dim _TafavotBandYe98_Partai As Boolean = False
                Dim _Score_TafavotBandYe98_Partai As Boolean = False
                Dim _TafavotBandYe98_Hokm_Partai As Boolean = False
                Dim _Score_TafavotBandYe98_Hokm_Partai As Boolean = False

                Dim _Max_Score_Tadil_Hokm_Partai As Boolean = False
                Dim _Max_Score_TafavotBandYe98_Hokm_Partai As Boolean = False
                Dim _Max_Score_Tadil_Partai As Boolean = False
                Dim _Max_Score_TafavotBandYe98_Partai As Boolean = False

                Dim _Last_Tadil_Hokm_Partai As Boolean = False
                Dim _Last_TafavotBandYe98_Hokm_Partai As Boolean = False

                Dim _Vige_Partai As Boolean = False
                Dim _RotbeBandi_Partai As Boolean = False

                Dim _Year_Last_Fi_Tadil_Partai As Boolean = False
                Dim _Year_Last_Fi_TafavotBandYe98_Partai As Boolean = False


                ' _Jam_Fogholadeha collects the base that Vige is a percentage of, and _Jam_Sabet
                ' collects the base for RotbeBandi. Both restart at 0 for every row.
                Dim _Jam_Fogholadeha As Double = 0
                Dim _Jam_Sabet As Double = 0
                Dim _Jam_ie_Kasr_Sabet_12 As Double = 0

                Dim _Jam_Hamayat_Narmal As Double = 0
                Dim _Jam_Fogholadeha_Hokm As Double = 0

                Dim _Jam_Hamayat_Kodak_Sabet_12_Hokm As Double = 0

                ' Stored values read from the row before anything is recalculated. They are
                ' compared with the new values to raise update flags and to decide whether the row
                ' must be written.
                Dim _Tmp_Vige_Shoghl As Long = 0
                Dim _Tmp_FogholadeRotbeBandi As Long = 0
                Dim _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1403 As Long = 0
                Dim _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1402 As Long = 0
                Dim _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1401 As Long = 0

                ' _Update_Selected_Hokm runs for the row when Show is null, when Score or Show is
                ' not numeric, or when Show is 0 and Score (null read as 0) differs from
                ' _Default_Zarib. A numeric non-zero Show, or Show 0 with the default Score, skips
                ' the call. The call happens before any recalculation in this pass.
                If Not IsDBNull(IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score"))) And
                    Not IsDBNull(dv(_Index)("Show")) Then
                    If IsNumeric(IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score"))) And
                        IsNumeric(dv(_Index)("Show")) Then
                        If IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) <> _Default_Zarib And
                            dv(_Index)("Show") = 0 Then
                            _Update_Selected_Hokm(dv(_Index))
                        End If
                    Else
                        _Update_Selected_Hokm(dv(_Index))
                    End If
                Else
                    _Update_Selected_Hokm(dv(_Index))
                End If

                ' All recalculation and writing is limited to rows with a Dtstart; a row with a
                ' null Dtstart is skipped entirely apart from the call above.
                If Not IsDBNull(dv(_Index)("Dtstart")) And _Index < _Max_Index_DataView Then
                    ' Builds the same yyyymmdd number by joining the three parts as text:
                    ' "1401/03/09" gives "14010309", which becomes 14010309 when assigned to the
                    ' Long. A Dtstart that is not exactly 10 characters long falls back to
                    ' "1300/01/01", which is 13000101.
                    Dim _Jari_DateStart As Long = IIf(dv(_Index)("Dtstart").ToString.Length <> 10, "1300/01/01", dv(_Index)("Dtstart")).ToString.Substring(0, 4) & IIf(dv(_Index)("Dtstart").ToString.Length <> 10, "1300/01/01", dv(_Index)("Dtstart")).ToString.Substring(5, 2) & IIf(dv(_Index)("Dtstart").ToString.Length <> 10, "1300/01/01", dv(_Index)("Dtstart")).ToString.Substring(8, 2)
                    ' In each of these, -1 means no pending edit applies to this row. Any other
                    ' value means the form-level edit is copied into the record further down.
                    Dim _TmpTafavotTatbigh As Long = -1
                    Dim _TmpTafavotTatbigh_Hokm As Long = -1
                    Dim _TmpTafavotTatbigh_Maghamat As Long = -1
                    Dim _TmpTafavotTatbigh_Maghamat_Hokm As Long = -1

                    Dim _TmpScore_Tadil As Double = -1
                    Dim _TmpScore_TafavotBandYe98 As Double = -1
                    Dim _TmpMax_Score_Tadil As Double = -1
                    Dim _TmpMax_Score_TafavotBandYe98 As Double = -1

                    Dim _TmpTadil As Long = -1
                    Dim _TmpTafavotBandYe98 As Long = -1

                    Dim _TmpScore_Tadil_Hokm As Double = -1
                    Dim _TmpScore_TafavotBandYe98_Hokm As Double = -1
                    Dim _TmpMax_Score_Tadil_Hokm As Double = -1
                    Dim _TmpMax_Score_TafavotBandYe98_Hokm As Double = -1
                    Dim _TmpYear_Last_Fi_Tadil As Double = -1
                    Dim _TmpYear_Last_Fi_TafavotBandYe98 As Double = -1

                    Dim _TmpLast_Tadil_Hokm As Long = -1
                    Dim _TmpLast_TafavotBandYe98_Hokm As Long = -1

                    ' Percentage factor for partial types: 0.5 for _PanjahDarsad_Variz_No_Full,
                    ' 0.75 for _HaftadoPanjDarsad_Variz_No_Full, and 1 otherwise. It scales the
                    ' TafavotTatbigh and TafavotTatbigh_Maghamat edits and the Shoghl part of the
                    ' Vige base.
                    Dim _TmpDarsadZarib As Double = 1

                    If IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) = _TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full Then
                        _TmpDarsadZarib = 0.5
                    ElseIf IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) = _TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full Then
                        _TmpDarsadZarib = 0.75
                    End If

                    ' Pending edits are not selected for _AzKarOftadegi rows, so for those rows
                    ' every Tmp value set in this block stays -1.
                    If IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._AzKarOftadegi Then
                        ' The TafavotTatbigh edit applies only to rows with a non-zero Shoghl.
                        ' When the column has a value, it is compared with the edit scaled by
                        ' _TmpDarsadZarib: an edit of 1000 on a 0.5 row is compared with 500, so a
                        ' stored 500 means no change. When the column is null, the edit applies
                        ' outright.
                        If Not IsDBNull(dv(_Index)("TafavotTatbigh")) And
                            IIf(IsDBNull(dv(_Index)("Shoghl")), 0, dv(_Index)("Shoghl")) <> 0 Then
                            If dv(_Index)("TafavotTatbigh") <> _TafavotTatbigh_Modify * _TmpDarsadZarib And _TafavotTatbigh_Modify <> -1 Then
                                _TmpTafavotTatbigh = _TafavotTatbigh_Modify
                            End If
                        ElseIf _TafavotTatbigh_Modify <> -1 And IIf(IsDBNull(dv(_Index)("Shoghl")), 0, dv(_Index)("Shoghl")) <> 0 Then
                            _TmpTafavotTatbigh = _TafavotTatbigh_Modify
                        End If

                        ' The _Hokm variant is gated by Shoghl_Hokm instead of Shoghl, and it is
                        ' compared with the unscaled edit.
                        If Not IsDBNull(dv(_Index)("TafavotTatbigh_Hokm")) And
                        IIf(IsDBNull(dv(_Index)("Shoghl_Hokm")), 0, dv(_Index)("Shoghl_Hokm")) <> 0 Then
                            If dv(_Index)("TafavotTatbigh_Hokm") <> _TafavotTatbigh_Hokm_Modify And _TafavotTatbigh_Hokm_Modify <> -1 Then
                                _TmpTafavotTatbigh_Hokm = _TafavotTatbigh_Hokm_Modify
                            End If
                        ElseIf _TafavotTatbigh_Hokm_Modify <> -1 And IIf(IsDBNull(dv(_Index)("Shoghl_Hokm")), 0, dv(_Index)("Shoghl_Hokm")) <> 0 Then
                            _TmpTafavotTatbigh_Hokm = _TafavotTatbigh_Hokm_Modify
                        End If

                        ' Same rule as TafavotTatbigh: gated by Shoghl and compared with the edit
                        ' scaled by _TmpDarsadZarib.
                        If Not IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat")) And
                                           IIf(IsDBNull(dv(_Index)("Shoghl")), 0, dv(_Index)("Shoghl")) <> 0 Then
                            If dv(_Index)("TafavotTatbigh_Maghamat") <> _TafavotTatbigh_Maghamat_Modify * _TmpDarsadZarib And _TafavotTatbigh_Maghamat_Modify <> -1 Then
                                _TmpTafavotTatbigh_Maghamat = _TafavotTatbigh_Maghamat_Modify
                            End If
                        ElseIf _TafavotTatbigh_Maghamat_Modify <> -1 And IIf(IsDBNull(dv(_Index)("Shoghl")), 0, dv(_Index)("Shoghl")) <> 0 Then
                            _TmpTafavotTatbigh_Maghamat = _TafavotTatbigh_Maghamat_Modify
                        End If

                        If Not IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat_Hokm")) And
                           IIf(IsDBNull(dv(_Index)("Shoghl_Hokm")), 0, dv(_Index)("Shoghl_Hokm")) <> 0 Then
                            If dv(_Index)("TafavotTatbigh_Maghamat_Hokm") <> _TafavotTatbigh_Maghamat_Hokm_Modify And _TafavotTatbigh_Maghamat_Hokm_Modify <> -1 Then
                                _TmpTafavotTatbigh_Maghamat_Hokm = _TafavotTatbigh_Maghamat_Hokm_Modify
                            End If
                        ElseIf _TafavotTatbigh_Maghamat_Hokm_Modify <> -1 And IIf(IsDBNull(dv(_Index)("Shoghl_Hokm")), 0, dv(_Index)("Shoghl_Hokm")) <> 0 Then
                            _TmpTafavotTatbigh_Maghamat_Hokm = _TafavotTatbigh_Maghamat_Hokm_Modify
                        End If


                        ' The remaining edits do not depend on Shoghl. Each applies when it is set
                        ' and differs from the stored column, with null read as 0.
                        If IIf(IsDBNull(dv(_Index)("Year_Last_Fi_Tadil")), 0, dv(_Index)("Year_Last_Fi_Tadil")) <> _Year_Last_Fi_Tadil_Modify And _Year_Last_Fi_Tadil_Modify <> -1 Then
                            _TmpYear_Last_Fi_Tadil = _Year_Last_Fi_Tadil_Modify
                        End If

                        If IIf(IsDBNull(dv(_Index)("Max_Score_Tadil_Hokm")), 0, dv(_Index)("Max_Score_Tadil_Hokm")) <> _Max_Score_Tadil_Hokm_Modify And _Max_Score_Tadil_Hokm_Modify <> -1 Then
                            _TmpMax_Score_Tadil_Hokm = _Max_Score_Tadil_Hokm_Modify
                        End If

                        If IIf(IsDBNull(dv(_Index)("Max_Score_Tadil")), 0, dv(_Index)("Max_Score_Tadil")) <> _Max_Score_Tadil_Modify And _Max_Score_Tadil_Modify <> -1 Then
                            _TmpMax_Score_Tadil = _Max_Score_Tadil_Modify
                        End If

                        If IIf(IsDBNull(dv(_Index)("Last_Tadil_Hokm")), 0, dv(_Index)("Last_Tadil_Hokm")) <> _Last_Tadil_Hokm_Modify And _Last_Tadil_Hokm_Modify <> -1 Then
                            _TmpLast_Tadil_Hokm = _Last_Tadil_Hokm_Modify
                        End If

                        If IIf(IsDBNull(dv(_Index)("Last_TafavotBandYe98_Hokm")), 0, dv(_Index)("Last_TafavotBandYe98_Hokm")) <> _Last_TafavotBandYe98_Hokm_Modify And _Last_TafavotBandYe98_Hokm_Modify <> -1 Then
                            _TmpLast_TafavotBandYe98_Hokm = _Last_TafavotBandYe98_Hokm_Modify
                        End If

                        If IIf(IsDBNull(dv(_Index)("Last_TafavotBandYe98_Hokm")), 0, dv(_Index)("Last_TafavotBandYe98_Hokm")) <> _Last_TafavotBandYe98_Hokm_Modify And _Last_TafavotBandYe98_Hokm_Modify <> -1 Then
                            _TmpLast_TafavotBandYe98_Hokm = _Max_Score_TafavotBandYe98_Hokm_Modify
                        End If


                        If IIf(IsDBNull(dv(_Index)("Year_Last_Fi_TafavotBandYe98")), 0, dv(_Index)("Year_Last_Fi_TafavotBandYe98")) <> _Year_Last_Fi_TafavotBandYe98_Modify And _Year_Last_Fi_TafavotBandYe98_Modify <> -1 Then
                            _TmpYear_Last_Fi_TafavotBandYe98 = _Year_Last_Fi_TafavotBandYe98_Modify
                        End If

                        If IIf(IsDBNull(dv(_Index)("Max_Score_TafavotBandYe98_Hokm")), 0, dv(_Index)("Max_Score_TafavotBandYe98_Hokm")) <> _Max_Score_TafavotBandYe98_Hokm_Modify And _Max_Score_TafavotBandYe98_Hokm_Modify <> -1 Then
                            _TmpMax_Score_TafavotBandYe98_Hokm = _Max_Score_TafavotBandYe98_Hokm_Modify
                        End If
                        If IIf(IsDBNull(dv(_Index)("Max_Score_TafavotBandYe98")), 0, dv(_Index)("Max_Score_TafavotBandYe98")) <> _Max_Score_TafavotBandYe98_Modify And _Max_Score_TafavotBandYe98_Modify <> -1 Then
                            _TmpMax_Score_TafavotBandYe98 = _Max_Score_TafavotBandYe98_Modify
                        End If

                        If IIf(IsDBNull(dv(_Index)("Last_TafavotBandYe98_Hokm")), 0, dv(_Index)("Last_TafavotBandYe98_Hokm")) <> _Last_TafavotBandYe98_Hokm_Modify And _Last_TafavotBandYe98_Hokm_Modify <> -1 Then
                            _TmpLast_TafavotBandYe98_Hokm = _Last_TafavotBandYe98_Hokm_Modify
                        End If


                    End If

                    ' Writes the scaled edit. Math.Round without a mode rounds halves to even, so
                    ' an edit of 1235 on a 0.5 row gives 617.5 and then 618, while 1233 gives
                    ' 616.5 and then 616.
                    If _TmpTafavotTatbigh <> -1 Then
                        _Hokm_Class._TafavotTatbigh = Math.Round(_TafavotTatbigh_Modify * _TmpDarsadZarib)
                        _Hokm_Class._Update_TafavotTatbigh = _Updated._Yes
                    End If

                    If _TmpYear_Last_Fi_TafavotBandYe98 <> -1.0 Then
                        _Hokm_Class._Year_Last_Fi_TafavotBandYe98 = _Year_Last_Fi_TafavotBandYe98_Modify
                        _Hokm_Class._Update_Year_Last_Fi_TafavotBandYe98 = _Updated._Yes
                    End If
                    ' Copies each selected edit into the record with its update flag. When the row
                    ' is written, the update flags for the Max_Score and Last columns are set
                    ' again from the Partai values, and those later flags are the ones sent.
                    If _TmpMax_Score_Tadil <> -1.0 Then
                        _Hokm_Class._Max_Score_Tadil = _Max_Score_Tadil_Modify
                        _Hokm_Class._Update_Max_Score_Tadil = _Updated._Yes
                    End If

                    If _TmpMax_Score_Tadil_Hokm <> -1.0 Then
                        _Hokm_Class._Max_Score_Tadil_Hokm = _Max_Score_Tadil_Hokm_Modify
                        _Hokm_Class._Update_Max_Score_Tadil_Hokm = _Updated._Yes
                    End If

                    If _TmpLast_Tadil_Hokm <> -1 Then
                        _Hokm_Class._Last_Tadil_Hokm = _Last_Tadil_Hokm_Modify
                        _Hokm_Class._Update_Last_Tadil_Hokm = _Updated._Yes
                    End If

                    If _Max_Score_TafavotBandYe98_Modify <> -1.0 Then
                        _Hokm_Class._Max_Score_TafavotBandYe98 = _Max_Score_TafavotBandYe98_Modify
                        _Hokm_Class._Update_Max_Score_TafavotBandYe98 = _Updated._Yes
                    End If

                    If _TmpMax_Score_TafavotBandYe98 <> -1.0 Then
                        _Hokm_Class._Max_Score_TafavotBandYe98 = _Max_Score_TafavotBandYe98_Modify
                        _Hokm_Class._Update_Max_Score_TafavotBandYe98 = _Updated._Yes
                    End If

                    If _TmpMax_Score_TafavotBandYe98_Hokm <> -1.0 Then
                        _Hokm_Class._Max_Score_TafavotBandYe98_Hokm = _Max_Score_TafavotBandYe98_Hokm_Modify
                        _Hokm_Class._Update_Max_Score_TafavotBandYe98_Hokm = _Updated._Yes
                    End If

                    If _TmpLast_TafavotBandYe98_Hokm <> -1 Then
                        _Hokm_Class._Last_TafavotBandYe98_Hokm = _Last_TafavotBandYe98_Hokm_Modify
                        _Hokm_Class._Update_Last_TafavotBandYe98_Hokm = _Updated._Yes
                    End If

                    ' Row date as yyyymmdd on the same scale as _Date_Var, so "1400/06/31" gives
                    ' 14000631. The null fallback is never used here, because rows with a null
                    ' Dtstart do not reach this point.
                    Dim _Jari_Year_Month_Day_Ejra As Long = IIf(IsDBNull(dv(_Index)("Dtstart")), "1388/01/01", dv(_Index)("Dtstart")).ToString.Substring(0, 4) * 10000 +
                                                           IIf(IsDBNull(dv(_Index)("Dtstart")), "1388/01/01", dv(_Index)("Dtstart")).ToString.Substring(5, 2) * 100 +
                                                           IIf(IsDBNull(dv(_Index)("Dtstart")), "1388/01/01", dv(_Index)("Dtstart")).ToString.Substring(8, 2)
                    ' This rule covers all five grade-type edits that follow. An edit is applied
                    ' only while the decree's stored value differs from it and the decree starts
                    ' strictly after _Date_Var. The first decree after _Date_Var that fails the
                    ' test sets the form-level edit to -1. That value persists for the rest of the loop, so
                    ' later decrees never receive it. An edit therefore reaches one unbroken run
                    ' of decrees in sort order.
                    If _Tabaghe_Modify <> IIf(IsDBNull(dv(_Index)("Tabaghe")), 0, dv(_Index)("Tabaghe")) And _
                        _Tabaghe_Modify <> -1 And _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Hokm_Class._Tabaghe = _Tabaghe_Modify
                        _Hokm_Class._Update_Tabaghe = _Updated._Yes
                    ElseIf _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Tabaghe_Modify = -1
                    End If

                    ' Same run rule as Tabaghe, checked against RotbeShoghli. Rows on or before
                    ' _Date_Var take neither branch, so they neither receive the edit nor clear
                    ' it.
                    If _Rotbe_Modify <> IIf(IsDBNull(dv(_Index)("RotbeShoghli")), 0, dv(_Index)("RotbeShoghli")) And
                        _Rotbe_Modify <> -1 And _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Hokm_Class._Rotbe = _Rotbe_Modify
                        _Hokm_Class._Update_Rotbe = _Updated._Yes
                    ElseIf _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Rotbe_Modify = -1
                    End If

                    ' Rank follows the same rule, but it is the one grade edit that does not
                    ' trigger the Calc_Emtiaz_Shoghl recalculation below.
                    If _Rank_Modify <> IIf(IsDBNull(dv(_Index)("Rank")), 0, dv(_Index)("Rank")) And
                        _Rank_Modify <> -1 And _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Hokm_Class._Rank = _Rank_Modify
                        _Hokm_Class._Update_Rank = _Updated._Yes
                    ElseIf _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Rank_Modify = -1
                    End If

                    If _RotbeHerfei_Modify <> IIf(IsDBNull(dv(_Index)("RotbeHerfei")), 0, dv(_Index)("RotbeHerfei")) And
                        _RotbeHerfei_Modify <> -1 And _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Hokm_Class._RotbeHerfei = _RotbeHerfei_Modify
                        _Hokm_Class._Update_RotbeHerfei = _Updated._Yes
                    ElseIf _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _RotbeHerfei_Modify = -1
                    End If
                    If _GradeRotbe_Modify <> IIf(IsDBNull(dv(_Index)("GradeRotbe")), 0, dv(_Index)("GradeRotbe")) And
                        _GradeRotbe_Modify <> -1 And _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _Hokm_Class._GradeRotbe = _GradeRotbe_Modify
                        _Hokm_Class._Update_GradeRotbe = _Updated._Yes
                    ElseIf _Jari_Year_Month_Day_Ejra > _Date_Var Then
                        _GradeRotbe_Modify = -1
                    End If

                    ' Keeps the stored Vige, FogholadeRotbeBandi and per-year
                    ' TafavotTatbigh_J_1_B_Alef_T_12 values so they can be compared after
                    ' recalculation. A null column leaves the 0 set at declaration.
                    If Not IsDBNull(dv(_Index)("Vige")) Then _Tmp_Vige_Shoghl = dv(_Index)("Vige")

                    If Not IsDBNull(dv(_Index)("FogholadeRotbeBandi")) Then _Tmp_FogholadeRotbeBandi = dv(_Index)("FogholadeRotbeBandi")

                    If Not IsDBNull(dv(_Index)("TafavotTatbigh_J_1_B_Alef_T_12_1403")) Then _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1403 = dv(_Index)("TafavotTatbigh_J_1_B_Alef_T_12_1403")

                    If Not IsDBNull(dv(_Index)("TafavotTatbigh_J_1_B_Alef_T_12_1402")) Then _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1402 = dv(_Index)("TafavotTatbigh_J_1_B_Alef_T_12_1402")

                    If Not IsDBNull(dv(_Index)("TafavotTatbigh_J_1_B_Alef_T_12_1401")) Then _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1401 = dv(_Index)("TafavotTatbigh_J_1_B_Alef_T_12_1401")


                    ' _MSum is built up column by column with +=. TafavotTatbigh contributes the
                    ' edited value when an edit applied, and the stored value otherwise.
                    If _TmpTafavotTatbigh <> -1 Then
                        _Hokm_Class._MSum += _Hokm_Class._TafavotTatbigh
                    ElseIf Not IsDBNull(dv(_Index)("TafavotTatbigh")) Then
                        _Hokm_Class._MSum += dv(_Index)("TafavotTatbigh")
                        _Hokm_Class._TafavotTatbigh = dv(_Index)("TafavotTatbigh")
                    End If
                    ' The _Hokm columns are copied into the record or added to separate running
                    ' totals, but none of them is added to _MSum in this method.
                    If _TmpTafavotTatbigh_Hokm = -1 AndAlso Not IsDBNull(dv(_Index)("TafavotTatbigh_Hokm")) Then
                        _Hokm_Class._TafavotTatbigh_Hokm = dv(_Index)("TafavotTatbigh_Hokm")
                    End If

                    ' Same handling as TafavotTatbigh: an edit is scaled and rounded half to even,
                    ' otherwise the stored amount is kept, and either one goes into _MSum.
                    If _TmpTafavotTatbigh_Maghamat <> -1 Then
                        _Hokm_Class._TafavotTatbigh_Maghamat = Math.Round(_TafavotTatbigh_Maghamat_Modify * _TmpDarsadZarib)
                        _Hokm_Class._Update_TafavotTatbigh_Maghamat = _Updated._Yes
                        _Hokm_Class._MSum += _Hokm_Class._TafavotTatbigh_Maghamat
                    ElseIf Not IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat")) Then
                        _Hokm_Class._MSum += dv(_Index)("TafavotTatbigh_Maghamat")
                        _Hokm_Class._TafavotTatbigh_Maghamat = dv(_Index)("TafavotTatbigh_Maghamat")
                    End If
                    If _TmpTafavotTatbigh_Maghamat_Hokm = -1 AndAlso Not IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat_Hokm")) Then
                        _Hokm_Class._TafavotTatbigh_Maghamat_Hokm = dv(_Index)("TafavotTatbigh_Maghamat_Hokm")
                    End If


                    ' Each amount column below feeds the Vige base in one of two ways. With
                    ' _Form580_Vige_Calc_By_LastZaribYear the stored amount is added as it is;
                    ' otherwise it is rescaled to the row's year as amount / Score *
                    ' Calc_Zarib(year, 0). For example, 2,000,000 with Score 2000 and a Calc_Zarib
                    ' of 2500 gives 2,500,000. A non-zero BandZ switches the Vige base to the
                    ' _BandZ column, while _MSum and _Jam_Sabet still take the plain column.
                    If Not IsDBNull(dv(_Index)("FogholadeShoghl")) Then
                        If IIf(IsDBNull(dv(_Index)("BandZ")), 0, dv(_Index)("BandZ")) = 0 Then
                            If _Form580_Vige_Calc_By_LastZaribYear Then
                                _Jam_Fogholadeha += (dv(_Index)("FogholadeShoghl"))
                            Else
                                ' CLng rounds a .5 remainder to the nearest even whole number, so
                                ' 1,234,560.5 becomes 1,234,560. This differs from the
                                ' AwayFromZero rounding used for other columns.
                                _Jam_Fogholadeha += CLng(dv(_Index)("FogholadeShoghl") /
                                                            IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                            End If
                        Else
                            If _Form580_Vige_Calc_By_LastZaribYear Then
                                _Jam_Fogholadeha += (dv(_Index)("FogholadeShoghl_BandZ"))
                            Else
                                _Jam_Fogholadeha += CLng(dv(_Index)("FogholadeShoghl_BandZ") /
                                                            IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                            End If
                        End If
                        _Jam_Sabet += dv(_Index)("FogholadeShoghl")
                        _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeShoghl")
                        _Hokm_Class._MSum += dv(_Index)("FogholadeShoghl")
                    End If
                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeShoghl_Hokm")), 0, dv(_Index)("FogholadeShoghl_Hokm"))

                    ' Rounding of the rescaled FogholadeIsarGari follows
                    ' _Form580_FogholAdeIsargari_RoundType: for 2.4, Ceiling gives 3 and Floor
                    ' gives 2. Any other setting rounds half away from zero, so 2.5 gives 3.
                    If Not IsDBNull(dv(_Index)("FogholadeIsarGari")) Then
                        If _Form580_Vige_Calc_By_LastZaribYear Then
                            _Jam_Fogholadeha += dv(_Index)("FogholadeIsarGari")
                        Else
                            If _Form580_FogholAdeIsargari_RoundType = _TypeRound._Ceiling Then
                                _Jam_Fogholadeha += Math.Ceiling(dv(_Index)("FogholadeIsarGari") /
                                                             IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))

                            ElseIf _Form580_FogholAdeIsargari_RoundType = _TypeRound._Floor Then
                                _Jam_Fogholadeha += Math.Floor(dv(_Index)("FogholadeIsarGari") /
                                                             IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                            Else
                                _Jam_Fogholadeha += Math.Round(dv(_Index)("FogholadeIsarGari") /
                                                             IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0), 0, MidpointRounding.AwayFromZero)

                            End If
                        End If
                        ' _MSum takes the stored FogholadeIsarGari, not the rescaled value added
                        ' to the Vige base.
                        _Hokm_Class._MSum += (dv(_Index)("FogholadeIsarGari"))
                        _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeIsarGari")
                    End If


                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeIsarGari_Hokm")), 0, dv(_Index)("FogholadeIsarGari_Hokm"))

                    ' Management amounts follow the same pattern with their own option,
                    ' _Form580_FogholAdeModiriat_RoundType. BandZ again only switches the column
                    ' used for the Vige base.
                    If Not IsDBNull(dv(_Index)("FogholadeModiriat")) Then
                        If _Form580_Vige_Calc_By_LastZaribYear Then
                            If IIf(IsDBNull(dv(_Index)("BandZ")), 0, dv(_Index)("BandZ")) = 0 Then
                                _Jam_Fogholadeha += dv(_Index)("FogholadeModiriat")
                            Else
                                _Jam_Fogholadeha += dv(_Index)("FogholadeModiriat_BandZ")
                            End If
                        Else

                            If IIf(IsDBNull(dv(_Index)("BandZ")), 0, dv(_Index)("BandZ")) = 0 Then
                                If _Form580_FogholAdeModiriat_RoundType = _TypeRound._Ceiling Then
                                    _Jam_Fogholadeha += Math.Ceiling(dv(_Index)("FogholadeModiriat") /
                                                                                    IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) *
                                                                                    Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))

                                ElseIf _Form580_FogholAdeModiriat_RoundType = _TypeRound._Floor Then
                                    _Jam_Fogholadeha += Math.Floor(dv(_Index)("FogholadeModiriat") /
                                                                                    IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) *
                                                                                    Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                                Else
                                    _Jam_Fogholadeha += Math.Round(dv(_Index)("FogholadeModiriat") /
                                                                                    IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) *
                                                                                    Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0), 0, MidpointRounding.AwayFromZero)
                                End If
                            Else
                                If _Form580_FogholAdeModiriat_RoundType = _TypeRound._Ceiling Then
                                    _Jam_Fogholadeha += Math.Ceiling(dv(_Index)("FogholadeModiriat_BandZ") /
                                                                         IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) *
                                                                         Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                                ElseIf _Form580_FogholAdeModiriat_RoundType = _TypeRound._Floor Then
                                    _Jam_Fogholadeha += Math.Floor(dv(_Index)("FogholadeModiriat_BandZ") /
                                                                         IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) *
                                                                         Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                                Else
                                    _Jam_Fogholadeha += Math.Round(dv(_Index)("FogholadeModiriat_BandZ") /
                                                                         IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) *
                                                                         Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0), 0, MidpointRounding.AwayFromZero)
                                End If
                            End If

                        End If
                        _Hokm_Class._MSum += dv(_Index)("FogholadeModiriat")
                        _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeModiriat")
                    End If

                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeModiriat_Hokm")), 0, dv(_Index)("FogholadeModiriat_Hokm"))

                    ' FogholadeSakhtiKar, MabeoTefavoteT2BandZM87Isaragran and
                    ' FogholAdeNeshanhaiDolai repeat the FogholadeShoghl pattern: CLng rescaling
                    ' for the Vige base and the stored amount for _MSum.
                    If Not IsDBNull(dv(_Index)("FogholadeSakhtiKar")) Then
                        If _Form580_Vige_Calc_By_LastZaribYear Then
                            _Jam_Fogholadeha += dv(_Index)("FogholadeSakhtiKar")
                        Else
                            _Jam_Fogholadeha += CLng(dv(_Index)("FogholadeSakhtiKar") /
                                                             IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                        End If
                        _Hokm_Class._MSum += dv(_Index)("FogholadeSakhtiKar")
                        _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeSakhtiKar")
                    End If

                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeSakhtiKar_Hokm")), 0, dv(_Index)("FogholadeSakhtiKar_Hokm"))


                    If Not IsDBNull(dv(_Index)("MabeoTefavoteT2BandZM87Isaragran")) Then
                        If _Form580_Vige_Calc_By_LastZaribYear Then
                            _Jam_Fogholadeha += dv(_Index)("MabeoTefavoteT2BandZM87Isaragran")
                        Else
                            _Jam_Fogholadeha += CLng(IIf(IsDBNull(dv(_Index)("MabeoTefavoteT2BandZM87Isaragran")), 0,
                                                     dv(_Index)("MabeoTefavoteT2BandZM87Isaragran")) /
                                                             IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                        End If
                        _Hokm_Class._MSum += dv(_Index)("MabeoTefavoteT2BandZM87Isaragran")
                        _Jam_ie_Kasr_Sabet_12 += dv(_Index)("MabeoTefavoteT2BandZM87Isaragran")
                    End If
                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("MabeoTefavoteT2BandZM87Isaragran_Hokm")), 0, dv(_Index)("MabeoTefavoteT2BandZM87Isaragran_Hokm"))

                    If Not IsDBNull(dv(_Index)("FogholAdeNeshanhaiDolai")) Then
                        If _Form580_Vige_Calc_By_LastZaribYear Then
                            _Jam_Fogholadeha += dv(_Index)("FogholAdeNeshanhaiDolai")
                        Else
                            _Jam_Fogholadeha += CLng(IIf(IsDBNull(dv(_Index)("FogholAdeNeshanhaiDolai")), 0,
                                                     dv(_Index)("FogholAdeNeshanhaiDolai")) /
                                                             IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                        End If
                        _Hokm_Class._MSum += dv(_Index)("FogholAdeNeshanhaiDolai")
                        _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholAdeNeshanhaiDolai")
                    End If
                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholAdeNeshanhaiDolai_Hokm")), 0, dv(_Index)("FogholAdeNeshanhaiDolai_Hokm"))


                    ' A present KhGang always enters _MSum, but it enters the Vige base only when
                    ' _Form580_Vige_By_KhGang is on.
                    If Not IsDBNull(dv(_Index)("KhGang")) Then
                        If _Form580_Vige_By_KhGang Then
                            If _Form580_Vige_Calc_By_LastZaribYear Then
                                _Jam_Fogholadeha += dv(_Index)("KhGang")
                            Else
                                _Jam_Fogholadeha += CLng(dv(_Index)("KhGang") /
                                                                IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                            End If
                        End If
                        _Hokm_Class._MSum += dv(_Index)("KhGang")
                        _Jam_ie_Kasr_Sabet_12 += dv(_Index)("KhGang")
                    End If
                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("KhGang_Hokm")), 0, dv(_Index)("KhGang_Hokm"))

                    ' Tarmim counts toward _MSum only when _Form580_Tarmim is on and the row date,
                    ' read as yyyymmdd from _Hokm_Class._DtStart, is on or after
                    ' _Form580_Tarmim_From_Date; a date equal to the from-date qualifies. With the
                    ' option off, Tarmim is left out of both _MSum and the Vige base.
                    If Not IsDBNull(dv(_Index)("Tarmim")) Then
                        If _Form580_Tarmim Then
                            If CDbl(_Hokm_Class._DtStart.Substring(0, 4)) * 10000 + CDbl(_Hokm_Class._DtStart.Substring(5, 2)) * 100 + CDbl(_Hokm_Class._DtStart.Substring(8, 2)) >= _Form580_Tarmim_From_Date Then
                                _Hokm_Class._MSum += dv(_Index)("Tarmim")
                                _Jam_ie_Kasr_Sabet_12 += dv(_Index)("Tarmim")
                            End If
                            If _Form580_Vige_Calc_By_Tarmim Then
                                ' Tarmim enters the Vige base only when the decree starts on or
                                ' after _Form580_Vige_Calc_By_Tarmim_From_Date.
                                If _Jari_DateStart >= _Form580_Vige_Calc_By_Tarmim_From_Date Then
                                    If _Form580_Vige_Calc_By_LastZaribYear Then
                                        _Jam_Fogholadeha += dv(_Index)("Tarmim")
                                    Else
                                        _Jam_Fogholadeha += CLng(dv(_Index)("Tarmim") /
                                                                IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                                    End If
                                End If
                            End If
                        Else
                            _Jam_Hamayat_Narmal += dv(_Index)("Tarmim")
                        End If
                    End If

                    If CDbl(_Hokm_Class._DtStart.Substring(0, 4)) = 1401 Then
                        _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("Tarmim_Hokm")), 0, dv(_Index)("Tarmim_Hokm"))
                    Else
                        _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("Tarmim_Hokm")), 0, dv(_Index)("Tarmim_Hokm"))
                    End If


                    ' FogholadeTakhassosi and FogholadeKhas reach _MSum only when their show
                    ' option is on and the row date is on or after their from-date. Neither one
                    ' feeds the Vige base.
                    If Not IsDBNull(dv(_Index)("FogholadeTakhassosi")) Then
                        If _Form580_FogholadeTakhassosi_Show Then
                            If CDbl(_Hokm_Class._DtStart.Substring(0, 4)) * 10000 + CDbl(_Hokm_Class._DtStart.Substring(5, 2)) * 100 + CDbl(_Hokm_Class._DtStart.Substring(8, 2)) >= _Form580_FogholadeTakhassosi_From_Date Then
                                _Hokm_Class._MSum += dv(_Index)("FogholadeTakhassosi")
                                _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeTakhassosi")
                            End If
                        Else
                            _Jam_Hamayat_Narmal += dv(_Index)("FogholadeTakhassosi")
                        End If
                    End If
                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeTakhassosi_Hokm")), 0, dv(_Index)("FogholadeTakhassosi_Hokm"))


                    If Not IsDBNull(dv(_Index)("FogholadeKhas")) Then
                        If _Form580_FogholadeKhas_Show Then
                            If CDbl(_Hokm_Class._DtStart.Substring(0, 4)) * 10000 + CDbl(_Hokm_Class._DtStart.Substring(5, 2)) * 100 + CDbl(_Hokm_Class._DtStart.Substring(8, 2)) >= _Form580_FogholadeKhas_From_Date Then
                                _Hokm_Class._MSum += dv(_Index)("FogholadeKhas")
                                _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeKhas")
                            End If
                        Else
                            _Jam_Hamayat_Narmal += dv(_Index)("FogholadeKhas")
                        End If
                    End If
                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeKhas_Hokm")), 0, dv(_Index)("FogholadeKhas_Hokm"))


                    ' FogholadeMashaghelKhadamati is added to _MSum under the same show and date
                    ' test, and is used nowhere else in this method.
                    If Not IsDBNull(dv(_Index)("FogholadeMashaghelKhadamati")) Then
                        If _Form580_FogholadeMashaghelKhadamati_Show Then
                            If CDbl(_Hokm_Class._DtStart.Substring(0, 4)) * 10000 + CDbl(_Hokm_Class._DtStart.Substring(5, 2)) * 100 + CDbl(_Hokm_Class._DtStart.Substring(8, 2)) >= _Form580_FogholadeMashaghelKhadamati_From_Date Then
                                _Hokm_Class._MSum += dv(_Index)("FogholadeMashaghelKhadamati")
                            End If
                        End If
                    End If


                    ' FogholadeHemayatGhazai reaches _MSum only when its show option is on and the
                    ' date test passes.
                    If Not IsDBNull(dv(_Index)("FogholadeHemayatGhazai")) Then
                        If _Form580_FogholadeHemayatGhazaei_Show Then
                            If CDbl(_Hokm_Class._DtStart.Substring(0, 4)) * 10000 + CDbl(_Hokm_Class._DtStart.Substring(5, 2)) * 100 + CDbl(_Hokm_Class._DtStart.Substring(8, 2)) >= _Form580_FogholadeHemayatGhazaei_From_Date Then
                                _Hokm_Class._MSum += dv(_Index)("FogholadeHemayatGhazai")
                                _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeHemayatGhazai")
                            Else
                                _Jam_Hamayat_Narmal += dv(_Index)("FogholadeHemayatGhazai")
                            End If
                        Else
                            _Jam_Hamayat_Narmal += dv(_Index)("FogholadeHemayatGhazai")

                        End If
                    End If
                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeHemayatGhazai_Hokm")), 0, dv(_Index)("FogholadeHemayatGhazai_Hokm"))

                    ' Post_Maghamat is copied from the row and always marked for update. It is
                    ' also an input to the Calc_Emtiaz_Shoghl calls below.
                    _Hokm_Class._Post_Maghamat = IIf(IsDBNull(dv(_Index)("Post_Maghamat")), 0, dv(_Index)("Post_Maghamat"))
                    _Hokm_Class._Update_Post_Maghamat = _Updated._Yes

                    ' Shoghl is recalculated only while at least one of the Tabaghe, Rotbe,
                    ' RotbeHerfei or GradeRotbe edits is still pending. Because the run rule above
                    ' runs first, an edit cleared on this row no longer triggers it. Each pending
                    ' edit replaces the stored column in the call and the other inputs come from
                    ' the row. With _Form580_Shoghl_Calc_All_By_Mutiply_1 on, the course is passed
                    ' as _Course._Edari.
                    If _RotbeHerfei_Modify <> -1 Or _Rotbe_Modify <> -1 Or _GradeRotbe_Modify <> -1 _
                        Or _Tabaghe_Modify <> -1 Then
                        ' The eighth argument is False when _Form580_RotbeBandi_Show and
                        ' _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi are both on,
                        ' FogholadeRotbeBandi is non-zero, and the date is later than 1400/06/30.
                        ' That means a year above 1400, month above 6 in 1400, or 1400/06/31, so
                        ' 1400/06/31 and 1400/07/01 qualify and 1400/06/30 does not. Otherwise the
                        ' argument is True when _Form580_Shoghl_Calc_All_By_Mutiply_1 is on, or
                        ' when _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige is on with a
                        ' non-zero Vige and an _Edari course.
                        _Hokm_Class._Shoghl = Calc_Emtiaz_Shoghl(IIf(_Tabaghe_Modify = -1, IIf(IsDBNull(dv(_Index)("Tabaghe")), 0, dv(_Index)("Tabaghe")), _Tabaghe_Modify),
                                   IIf(_Rotbe_Modify = -1, IIf(IsDBNull(dv(_Index)("RotbeShoghli")), 0, dv(_Index)("RotbeShoghli")), _Rotbe_Modify),
                                   IIf(_RotbeHerfei_Modify = -1, IIf(IsDBNull(dv(_Index)("RotbeHerfei")), 0, dv(_Index)("RotbeHerfei")), _RotbeHerfei_Modify),
                                   IIf(IsDBNull(dv(_Index)("Raste")), 0, dv(_Index)("Raste")),
                                   IIf(_GradeRotbe_Modify = -1, dv(_Index)("GradeRotbe"), _GradeRotbe_Modify),
                                   dv(_Index)("Dtstart"),
                        IIf(_Form580_Shoghl_Calc_All_By_Mutiply_1, _Course._Edari, IIf(IsDBNull(dv(_Index)("Course")), 0, dv(_Index)("Course"))),
                           IIf((_Form580_RotbeBandi_Show And _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi) And
                                                     IIf(IsDBNull(dv(_Index)("FogholadeRotbeBandi")), 0, dv(_Index)("FogholadeRotbeBandi")) <> 0 And
                                                     (CDbl(_Hokm_Class._DtStart.Substring(0, 4)) > 1400 Or
                                                      CDbl(_Hokm_Class._DtStart.Substring(0, 4)) = 1400 And _
                                                      (CDbl(_Hokm_Class._DtStart.Substring(5, 2)) > 6 Or _
                                                       (CDbl(_Hokm_Class._DtStart.Substring(5, 2)) = 6 And _
                                                      CDbl(_Hokm_Class._DtStart.Substring(8, 2)) = 31))), False,
                                                                    _Form580_Shoghl_Calc_All_By_Mutiply_1 Or
                                                                    ((_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And
                                                                     IIf(IsDBNull(dv(_Index)("Vige")), 0, dv(_Index)("Vige")) <> 0) And
                                                                     IIf(IsDBNull(dv(_Index)("Course")), 0, dv(_Index)("Course")) = _Course._Edari)),
                                   _Tmp_Vige_Shoghl,
                                   _Hokm_Class._Post_Maghamat, _Hokm_Class._Type, False
                                                                 )
                        ' Applies DarsadZarib as a percentage, with null read as 0. For
                        ' _Sayer_Nahadha_GhavaninPardakht_MKK rows the product is rounded half to
                        ' even. For other rows the score is first rounded by
                        ' _Form580_Shoghl_Score_RoundType and the product is left unrounded. With
                        ' a score of 123.4 and DarsadZarib 80: the MKK path gives round(98.72) =
                        ' 99, Ceiling gives 124 * 0.8 = 99.2, Floor gives 123 * 0.8 = 98.4, and
                        ' the default gives 98.72.
                        If IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                            _Hokm_Class._Shoghl = Math.Round(_Hokm_Class._Shoghl * _
                                               IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01)

                        ElseIf _Form580_Shoghl_Score_RoundType = _TypeRound._Ceiling Then
                            _Hokm_Class._Shoghl = Math.Ceiling(_Hokm_Class._Shoghl) * _
                                               IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01

                        ElseIf _Form580_Shoghl_Score_RoundType = _TypeRound._Floor Then
                            _Hokm_Class._Shoghl = Math.Floor(_Hokm_Class._Shoghl) * _
                                               IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01
                        Else
                            _Hokm_Class._Shoghl = _Hokm_Class._Shoghl * _
                                               IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01

                        End If

                        ' Multiplies the scaled score by the row's Score and rounds by
                        ' _Form580_Shoghl_RoundType, which defaults to half away from zero. A
                        ' score of 98.72 with Score 2000 gives 197,440.
                        If _Form580_Shoghl_RoundType = _TypeRound._Ceiling Then
                            _Hokm_Class._Shoghl = Math.Ceiling(_Hokm_Class._Shoghl * IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")))

                        ElseIf _Form580_Shoghl_RoundType = _TypeRound._Floor Then
                            _Hokm_Class._Shoghl = Math.Floor(_Hokm_Class._Shoghl * IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")))

                        Else
                            _Hokm_Class._Shoghl = Math.Round(_Hokm_Class._Shoghl * IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")), 0, MidpointRounding.AwayFromZero)

                        End If

                        ' The recalculated Shoghl is added to _MSum and to the RotbeBandi base.
                        _Hokm_Class._MSum += _Hokm_Class._Shoghl
                        _Jam_Sabet += _Hokm_Class._Shoghl
                        _Jam_ie_Kasr_Sabet_12 += _Hokm_Class._Shoghl


                    ElseIf Not IsDBNull(dv(_Index)("Shoghl")) Then
                        _Hokm_Class._Shoghl = dv(_Index)("Shoghl")
                        _Jam_Sabet += _Hokm_Class._Shoghl
                        _Hokm_Class._MSum += _Hokm_Class._Shoghl
                        _Jam_ie_Kasr_Sabet_12 += _Hokm_Class._Shoghl
                    End If

                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("Shoghl_Hokm")), 0, dv(_Index)("Shoghl_Hokm"))


                    Dim _Jam_Sabet_12 As Double = 0

                    ' Shoghl part of the Vige base. The score is recalculated from the stored
                    ' grade columns only, ignoring pending edits, then scaled by DarsadZarib as
                    ' above. The eighth argument is True only when all of these hold:
                    ' _Form580_Vige_Calc_By_Software is on; the 1400/06/31 RotbeBandi condition,
                    ' which here also needs
                    ' _Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi, does not
                    ' hold; one of the two Mutiply_1 conditions holds; and
                    ' _Form580_Vige_Calc_By_Shoghl_1 is on.
                    If Not IsDBNull(dv(_Index)("Shoghl")) Then

                        _Jam_Sabet_12 = (Calc_Emtiaz_Shoghl(IIf(IsDBNull(dv(_Index)("Tabaghe")), 0, dv(_Index)("Tabaghe")),
                                         IIf(IsDBNull(dv(_Index)("RotbeShoghli")), 0, dv(_Index)("RotbeShoghli")),
                                         IIf(IsDBNull(dv(_Index)("RotbeHerfei")), 0, dv(_Index)("RotbeHerfei")),
                                         IIf(IsDBNull(dv(_Index)("Raste")), 0, dv(_Index)("Raste")),
                                         IIf(IsDBNull(dv(_Index)("GradeRotbe")), 0, dv(_Index)("GradeRotbe")),
                                         dv(_Index)("Dtstart"),
                                 IIf(_Form580_Shoghl_Calc_All_By_Mutiply_1, _Course._Edari, IIf(IsDBNull(dv(_Index)("Course")), 0, dv(_Index)("Course"))),
                                 _Form580_Vige_Calc_By_Software And
                                                     IIf((_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi And _Form580_RotbeBandi_Show And
                                        _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi) And
                                                     IIf(IsDBNull(dv(_Index)("FogholadeRotbeBandi")), 0, dv(_Index)("FogholadeRotbeBandi")) <> 0 And
                                                     (CDbl(_Hokm_Class._DtStart.Substring(0, 4)) > 1400 Or
                                                      CDbl(_Hokm_Class._DtStart.Substring(0, 4)) = 1400 And _
                                                      (CDbl(_Hokm_Class._DtStart.Substring(5, 2)) > 6 Or _
                                                       (CDbl(_Hokm_Class._DtStart.Substring(5, 2)) = 6 And _
                                                      CDbl(_Hokm_Class._DtStart.Substring(8, 2)) = 31))), False,
                                     (_Form580_Shoghl_Calc_All_By_Mutiply_1 Or
     ((_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And
         IIf(IsDBNull(dv(_Index)("Vige")), 0, dv(_Index)("Vige")) <> 0) And
         IIf(IsDBNull(dv(_Index)("Course")), 0, dv(_Index)("Course")) = _Course._Edari)) And _Form580_Vige_Calc_By_Shoghl_1), _Tmp_Vige_Shoghl, _Hokm_Class._Post_Maghamat, _Hokm_Class._Type, False
                                ))

                        If IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                            _Jam_Sabet_12 = Math.Round(_Jam_Sabet_12 * _
                                          IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01)

                        ElseIf _Form580_Shoghl_Score_RoundType = _TypeRound._Ceiling Then
                            _Jam_Sabet_12 = Math.Ceiling(_Jam_Sabet_12) * _
                                              IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01

                        ElseIf _Form580_Shoghl_Score_RoundType = _TypeRound._Floor Then
                            _Jam_Sabet_12 = Math.Floor(_Jam_Sabet_12) * _
                                                  IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01
                        Else
                            _Jam_Sabet_12 = _Jam_Sabet_12 * _
                                                  IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01

                        End If

                        ' The Calc_Zarib year is taken from _DtEjra_Global when
                        ' _Form580_Vige_Calc_By_LastZaribYear is on, and from the row otherwise.
                        ' IIf evaluates both arguments, so _DtEjra_Global must have at least four
                        ' characters even when the option is off. With a scaled score of 98.72, a
                        ' Calc_Zarib of 2500 and a 0.5 row, 98.72 * 2500 * 0.5 = 123,400 is added.
                        If _Form580_Shoghl_RoundType = _TypeRound._Ceiling Then
                            _Jam_Fogholadeha += Math.Ceiling(_Jam_Sabet_12 * Calc_Zarib(IIf(_Form580_Vige_Calc_By_LastZaribYear, _DtEjra_Global.Substring(0, 4),
                                                            dv(_Index)("Dtstart").ToString.Substring(0, 4)), 0) * _TmpDarsadZarib)

                        ElseIf _Form580_Shoghl_RoundType = _TypeRound._Floor Then
                            _Jam_Fogholadeha += Math.Floor(_Jam_Sabet_12 * Calc_Zarib(IIf(_Form580_Vige_Calc_By_LastZaribYear, _DtEjra_Global.Substring(0, 4),
                                                            dv(_Index)("Dtstart").ToString.Substring(0, 4)), 0) * _TmpDarsadZarib)

                        Else
                            _Jam_Fogholadeha += Math.Round(_Jam_Sabet_12 * Calc_Zarib(IIf(_Form580_Vige_Calc_By_LastZaribYear, _DtEjra_Global.Substring(0, 4),
                                                            dv(_Index)("Dtstart").ToString.Substring(0, 4)), 0) * _TmpDarsadZarib, 0, MidpointRounding.AwayFromZero)

                        End If

                        _Jam_Sabet_12 = Calc_Emtiaz_Shoghl(IIf(IsDBNull(dv(_Index)("Tabaghe_Hokm")), 0, dv(_Index)("Tabaghe_Hokm")),
                                            IIf(IsDBNull(dv(_Index)("Rotbe_Hokm")), 0, dv(_Index)("Rotbe_Hokm")),
                                            IIf(IsDBNull(dv(_Index)("RotbeHerfei_Hokm")), 0, dv(_Index)("RotbeHerfei_Hokm")),
                                            IIf(IsDBNull(dv(_Index)("Raste_Hokm")), 0, dv(_Index)("Raste_Hokm")),
                                            IIf(IsDBNull(dv(_Index)("GradeRotbe_Hokm")), 0, dv(_Index)("GradeRotbe_Hokm")),
                                             dv(_Index)("Dtstart"),
                                             IIf(IsDBNull(dv(_Index)("Course_Hokm")), 0, dv(_Index)("Course_Hokm")),
                                             False, _Tmp_Vige_Shoghl, _Hokm_Class._Post_Maghamat, _Hokm_Class._Type, True)

                        _Jam_Sabet_12 = IIf(IsDBNull(dv(_Index)("Shoghl_Hokm")), 0, dv(_Index)("Shoghl_Hokm")) / _Jam_Sabet_12

                        If IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Then
                            _Jam_Sabet_12 = Math.Round(_Jam_Sabet_12 * _
                                          IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01)

                        ElseIf _Form580_Shaghel_RoundType = _TypeRound._Ceiling Then
                            _Jam_Sabet_12 = Math.Ceiling(_Jam_Sabet_12) * _
                                              IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01

                        ElseIf _Form580_Shaghel_RoundType = _TypeRound._Floor Then
                            _Jam_Sabet_12 = Math.Floor(_Jam_Sabet_12) * _
                                                  IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01
                        Else
                            _Jam_Sabet_12 = _Jam_Sabet_12 * _
                                                  IIf(IsDBNull(dv(_Index)("DarsadZarib")), 0, dv(_Index)("DarsadZarib")) * 0.01

                        End If

                        ' Shaghel part of the Vige base, capped at 0.75 * (Shoghl +
                        ' FogholadeModiriat). FogholadeModiriat counts only for
                        ' _Sayer_Nahadha_GhavaninPardakht_MKK rows, and Shoghl is the value just
                        ' set on the record. With Shoghl 200,000 on another type the cap is
                        ' 150,000, so a stored Shaghel of 160,000 adds the rounded cap, 150,000. A
                        ' smaller Shaghel, or a record Shoghl of 0, adds the stored Shaghel
                        ' instead: raw under _Form580_Vige_Calc_By_LastZaribYear, or otherwise
                        ' divided by Score, rounded to three decimals, multiplied by Calc_Zarib
                        ' and rounded.
                        If Not IsDBNull(dv(_Index)("Shaghel")) Then
                            If _Hokm_Class._Shoghl <> 0 And
                                IIf(IsDBNull(dv(_Index)("Shaghel")), 0, dv(_Index)("Shaghel")) >= 0.75 *
                                  (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                              IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl) Then
                                If _Form580_Shaghel_RoundType = _TypeRound._Ceiling Then
                                    _Jam_Fogholadeha += Math.Ceiling(0.75 * (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                              IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl))

                                ElseIf _Form580_Shaghel_RoundType = _TypeRound._Floor Then
                                    _Jam_Fogholadeha += Math.Floor(0.75 * (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                              IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl))
                                Else
                                    _Jam_Fogholadeha += Math.Round(0.75 * (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                              IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl), 0, MidpointRounding.AwayFromZero)
                                End If
                            Else
                                If _Form580_Vige_Calc_By_LastZaribYear Then
                                    _Jam_Fogholadeha += dv(_Index)("Shaghel")
                                Else
                                    If _Form580_Shaghel_RoundType = _TypeRound._Ceiling Then
                                        _Jam_Fogholadeha += Math.Ceiling(Math.Round(dv(_Index)("Shaghel") /
                                                        IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")), 3, MidpointRounding.AwayFromZero) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                                    ElseIf _Form580_Shaghel_RoundType = _TypeRound._Floor Then
                                        _Jam_Fogholadeha += Math.Floor(Math.Round(dv(_Index)("Shaghel") /
                                                        IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")), 3, MidpointRounding.AwayFromZero) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0))
                                    Else
                                        _Jam_Fogholadeha += Math.Round(Math.Round(dv(_Index)("Shaghel") /
                                                        IIf(IsDBNull(dv(_Index)("Score")), 0, dv(_Index)("Score")), 3, MidpointRounding.AwayFromZero) * Calc_Zarib(dv(_Index)("Dtstart").ToString.Substring(0, 4), 0), 0, MidpointRounding.AwayFromZero)
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Sets the record's Shaghel using the same cap, but only a stored value
                    ' strictly above the cap is replaced: 160,000 against a cap of 150,000 becomes
                    ' 150,000, while 140,000 is kept. When Shaghel is null, the record keeps its
                    ' initial value, and that value is still added to the totals below.
                    If Not IsDBNull(dv(_Index)("Shaghel")) Then
                        If _Hokm_Class._Shoghl <> 0 And
                        IIf(IsDBNull(dv(_Index)("Shaghel")), 0, dv(_Index)("Shaghel")) > 0.75 *
                          (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                          IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl) Then
                            If _Form580_Shaghel_RoundType = _TypeRound._Ceiling Then
                                _Hokm_Class._Shaghel = Math.Ceiling(0.75 * (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                          IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl))

                            ElseIf _Form580_Shaghel_RoundType = _TypeRound._Floor Then
                                _Hokm_Class._Shaghel = Math.Floor(0.75 * (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                          IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl))
                            Else
                                _Hokm_Class._Shaghel = Math.Round(0.75 * (IIf(IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) <> _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, 0,
                                                          IIf(IsDBNull(dv(_Index)("FogholadeModiriat")), 0, dv(_Index)("FogholadeModiriat"))) + _Hokm_Class._Shoghl), 0, MidpointRounding.AwayFromZero)
                            End If
                        Else
                            _Hokm_Class._Shaghel = dv(_Index)("Shaghel")
                        End If
                    End If


                    _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("Shaghel_Hokm")), 0, dv(_Index)("Shaghel_Hokm"))

                    ' Shaghel is added to the RotbeBandi base and to _MSum after capping.
                    _Jam_Sabet += _Hokm_Class._Shaghel

                    _Hokm_Class._MSum += _Hokm_Class._Shaghel

                    _Jam_ie_Kasr_Sabet_12 += _Hokm_Class._Shaghel

                    ' FogholadeIsarGari51 reaches neither _MSum nor the Vige base in this method.
                    If Not IsDBNull(dv(_Index)("FogholadeIsarGari51")) Then
                        If Not _Form580_FogholadeIsargari51_Delete Then
                            _Jam_ie_Kasr_Sabet_12 += dv(_Index)("FogholadeIsarGari51")
                            _Jam_Fogholadeha_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeIsarGari51_Hokm")), 0, dv(_Index)("FogholadeIsarGari51_Hokm"))
                        Else
                            _Jam_Hamayat_Kodak_Sabet_12_Hokm += dv(_Index)("FogholadeIsarGari51")
                            _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeIsarGari51_Hokm")), 0, dv(_Index)("FogholadeIsarGari51_Hokm"))
                        End If


                    End If


                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("Aelemandi")), 0, dv(_Index)("Aelemandi"))
                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("Olad")), 0, dv(_Index)("Olad"))
                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("BadiAbohava")), 0, dv(_Index)("BadiAbohava"))
                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("ToseaYafteh")), 0, dv(_Index)("ToseaYafteh"))
                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("TafavotTatbighSal90")), 0, dv(_Index)("TafavotTatbighSal90"))
                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("FogholadeHemayatGhazai")), 0, dv(_Index)("FogholadeHemayatGhazai"))
                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat")), 0, dv(_Index)("TafavotTatbigh_Maghamat"))
                    _Jam_Hamayat_Narmal += IIf(IsDBNull(dv(_Index)("TafavotTatbighKalanshahr")), 0, dv(_Index)("TafavotTatbighKalanshahr"))

                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("Aelemandi_Hokm")), 0, dv(_Index)("Aelemandi_Hokm"))
                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("Olad_Hokm")), 0, dv(_Index)("Olad_Hokm"))
                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("BadiAbohava_Hokm")), 0, dv(_Index)("BadiAbohava_Hokm"))
                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("ToseaYafteh_Hokm")), 0, dv(_Index)("ToseaYafteh_Hokm"))
                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("TafavotTatbighSal90_Hokm")), 0, dv(_Index)("TafavotTatbighSal90_Hokm"))
                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("FogholadeHemayatGhazai_Hokm")), 0, dv(_Index)("FogholadeHemayatGhazai_Hokm"))

                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("TafavotTatbigh_Maghamat_Hokm")), 0, dv(_Index)("TafavotTatbigh_Maghamat_Hokm"))
                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("TafavotTatbighKalanshahr_Hokm")), 0, dv(_Index)("TafavotTatbighKalanshahr_Hokm"))


                    ' Rows of type _BedoneHoghogh_Variz_Full_None_View_Fi or
                    ' _BedoneHoghogh_Variz_No turn this off. For them there is no Tadil or band
                    ' Ye98 recalculation, Vige and RotbeBandi are set to 0, and the full update
                    ' further down is skipped.
                    Dim _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige As Boolean = True
                    If Not IsDBNull(dv(_Index)("Type")) AndAlso (dv(_Index)("Type") = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi Or
                                                                dv(_Index)("Type") = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No) Then
                        _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige = False
                    End If

                    ' _Zarib_Moafiat stays 1 in this method, so the Tadil divisions below leave
                    ' the value unchanged.
                    Dim _Zarib_Moafiat As Double = 1

                    'was bazneshastehi


                    Dim _Was_Bazneshastehi As Boolean = False

                    ' Score-scale sum of eight _Hokm columns for
                    ' _Calc_Tadil_Band_Ye_For_Update_All_Hokm. Tarmim_Hokm joins only under the
                    ' Tarmim date rule and the long-named Tarmim option. The total is divided by
                    ' Calc_Zarib of the row's year and rounded to three decimals, half away from
                    ' zero. A sum of 5,000,000 with a Calc_Zarib of 2500 gives 2000.000.
                    Dim _Jam_ie_Kasr_Sabet_12_Hokm As Double = 0

                    _Jam_ie_Kasr_Sabet_12_Hokm = IIf(IsDBNull(dv(_Index)("Shoghl_Hokm")), 0, dv(_Index)("Shoghl_Hokm"))
                    _Jam_ie_Kasr_Sabet_12_Hokm += CDbl(IIf(IsDBNull(dv(_Index)("FogholadeModiriat_Hokm")), 0, dv(_Index)("FogholadeModiriat_Hokm")))
                    _Jam_ie_Kasr_Sabet_12_Hokm += CDbl(IIf(IsDBNull(dv(_Index)("Shaghel_Hokm")), 0, dv(_Index)("Shaghel_Hokm")))
                    _Jam_ie_Kasr_Sabet_12_Hokm += CDbl(IIf(IsDBNull(dv(_Index)("FogholadeIsarGari_Hokm")), 0, dv(_Index)("FogholadeIsarGari_Hokm")))
                    _Jam_ie_Kasr_Sabet_12_Hokm += CDbl(IIf(IsDBNull(dv(_Index)("FogholadeShoghl_Hokm")), 0, dv(_Index)("FogholadeShoghl_Hokm")))
                    _Jam_ie_Kasr_Sabet_12_Hokm += CDbl(IIf(IsDBNull(dv(_Index)("FogholadeSakhtiKar_Hokm")), 0, dv(_Index)("FogholadeSakhtiKar_Hokm")))
                    _Jam_ie_Kasr_Sabet_12_Hokm += CDbl(IIf(IsDBNull(dv(_Index)("KhGang_Hokm")), 0, dv(_Index)("KhGang_Hokm")))
                    _Jam_ie_Kasr_Sabet_12_Hokm += CDbl(IIf(IsDBNull(dv(_Index)("FogholAdeNeshanhaiDolai_Hokm")), 0, dv(_Index)("FogholAdeNeshanhaiDolai_Hokm")))

                    Dim _Score_Tarmim As Boolean = False

                    ' Same date rule as the Tarmim _MSum test: True when _Form580_Tarmim is on and
                    ' the row starts on or after _Form580_Tarmim_From_Date.
                    If _Form580_Tarmim Then
                        If CDbl(_Hokm_Class._DtStart.Substring(0, 4)) * 10000 + CDbl(_Hokm_Class._DtStart.Substring(5, 2)) * 100 + CDbl(_Hokm_Class._DtStart.Substring(8, 2)) >= _Form580_Tarmim_From_Date Then
                            _Score_Tarmim = True
                        End If
                    End If

                    _Jam_ie_Kasr_Sabet_12_Hokm += IIf((_Score_Tarmim) And
                                                       _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim,
                                                        CDbl(IIf(IsDBNull(dv(_Index)("Tarmim_Hokm")), 0, dv(_Index)("Tarmim_Hokm"))), 0)


                    _Jam_ie_Kasr_Sabet_12_Hokm = Math.Round(_Jam_ie_Kasr_Sabet_12_Hokm /
                                                      Calc_Zarib(IIf(IsDBNull(dv(_Index)("Dtstart")), "1388/01/01", dv(_Index)("Dtstart")).ToString.Substring(0, 4), 0), 3, MidpointRounding.AwayFromZero)


                    'مستقیما زوج مرتب بیگور
                    _Max_Score_Tadil_Hokm_Partai = Not _Max_Score_Tadil_Hokm_Modify = -1 And
                                                             _Max_Score_Tadil_Hokm_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_Tadil_Hokm")), 0, dv(_Index)("Max_Score_Tadil_Hokm"))

                    If _Max_Score_Tadil_Hokm_Partai Then
                        ' Last_Tadil_Hokm becomes the edited maximum score times Calc_Zarib of the
                        ' Sal year, capped at 1401. A Sal of "1403/02/01" uses 1401, and a null
                        ' Sal uses 1388. The year text is compared with 1401 as a number through
                        ' late binding.
                        _Hokm_Class._Last_Tadil_Hokm = (IIf(_Max_Score_Tadil_Hokm_Modify = -1, 0, _Max_Score_Tadil_Hokm_Modify) *
                                            Calc_Zarib(IIf(IIf(IsDBNull(dv(_Index)("Sal")), "1388/01/01", dv(_Index)("Sal")).ToString.Substring(0, 4) > 1401, 1401, IIf(IsDBNull(dv(_Index)("Sal")), "1388/01/01", dv(_Index)("Sal")).ToString.Substring(0, 4)), 0))
                        ' This flag compares the pending _Last_Tadil_Hokm_Modify (0 when none)
                        ' with the stored column, not the product just written to the record.
                        _Last_Tadil_Hokm_Partai = IIf(_Last_Tadil_Hokm_Modify = -1, 0, _Last_Tadil_Hokm_Modify) <>
                                                        IIf(IsDBNull(dv(_Index)("Last_Tadil_Hokm")), 0, dv(_Index)("Last_Tadil_Hokm"))
                    End If

                    ' The remaining Partai flags follow the same pattern: an edit is pending and
                    ' it differs from the stored column.
                    _Max_Score_Tadil_Partai = Not _Max_Score_Tadil_Modify = -1 And _
                                                _Max_Score_Tadil_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_Tadil")), 0, dv(_Index)("Max_Score_Tadil"))

                    _Year_Last_Fi_Tadil_Partai = Not _Year_Last_Fi_Tadil_Modify = -1 And _
                                                 _Year_Last_Fi_Tadil_Modify <> IIf(IsDBNull(dv(_Index)("Year_Last_Fi_Tadil")), 0, dv(_Index)("Year_Last_Fi_Tadil"))

                    _Max_Score_TafavotBandYe98_Hokm_Partai = Not _Max_Score_TafavotBandYe98_Hokm_Modify = -1 And _
                                                             _Max_Score_TafavotBandYe98_Hokm_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_TafavotBandYe98_Hokm")), 0, dv(_Index)("Max_Score_TafavotBandYe98_Hokm"))

                    If _Max_Score_TafavotBandYe98_Hokm_Partai Then
                        ' Same calculation as Last_Tadil_Hokm, for the band Ye98 column, with the
                        ' same capped Sal year.
                        _Hokm_Class._Last_TafavotBandYe98_Hokm = (IIf(_Max_Score_TafavotBandYe98_Hokm_Modify = -1, 0, _Max_Score_TafavotBandYe98_Hokm_Modify) *
                                              Calc_Zarib(IIf(IIf(IsDBNull(dv(_Index)("Sal")), "1388/01/01", dv(_Index)("Sal")).ToString.Substring(0, 4) > 1401, 1401, IIf(IsDBNull(dv(_Index)("Sal")), "1388/01/01", dv(_Index)("Sal")).ToString.Substring(0, 4)), 0))
                        _Last_TafavotBandYe98_Hokm_Partai = IIf(_Last_TafavotBandYe98_Hokm_Modify = -1, 0, _Last_TafavotBandYe98_Hokm_Modify) <>
                                                            IIf(IsDBNull(dv(_Index)("Last_TafavotBandYe98_Hokm")), 0, dv(_Index)("Last_TafavotBandYe98_Hokm"))
                    End If


                    _Max_Score_TafavotBandYe98_Partai = Not _Max_Score_TafavotBandYe98_Modify = -1 And _
                                                        _Max_Score_TafavotBandYe98_Modify <> IIf(IsDBNull(dv(_Index)("Max_Score_TafavotBandYe98")), 0, dv(_Index)("Max_Score_TafavotBandYe98"))

                    _Year_Last_Fi_TafavotBandYe98_Partai = Not _Year_Last_Fi_TafavotBandYe98_Modify = -1 And _
                                                           _Year_Last_Fi_TafavotBandYe98_Modify <> IIf(IsDBNull(dv(_Index)("Year_Last_Fi_TafavotBandYe98")), 0, dv(_Index)("Year_Last_Fi_TafavotBandYe98"))

                    ' Tadil handling depends on the row's year: 1397 rows are computed here and
                    ' later years go to _Calc_Tadil_Band_Ye_For_Update_All_Hokm. Earlier years,
                    ' and rows where _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige is False, keep
                    ' the record's initial Tadil and TafavotBandYe98.
                    If CDbl(dv(_Index)("Dtstart").ToString.Substring(0, 4)) = 1397 And _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige Then
                        If _Form580_Tadil_Or_BandAlef_Calc_By_Software Then

                            _TmpNegativeZarib = 0 'منفی 0 و مثبت 0
                            ' _Calc_Tadil receives the whole table and this row. Only the first
                            ' returned row is read, with Value giving Tadil and Darsad giving
                            ' Score_Tadil; an empty result sets both to 0.
                            Dim _Tmp_Dt_Table_Hokm_Keshvari As FrmInsertHokm580.ValueTable = _
                                                                    FrmInsertHokm580._Calc_Tadil(dv.Table,
                                                                                               False, dv(_Index).Row,
                                                                                                _Tmp_Last_Remain_BandZ_Before_Tadil, False, False)
                            If _Tmp_Dt_Table_Hokm_Keshvari.Rows.Count <> 0 Then
                                _Hokm_Class._Tadil = _Tmp_Dt_Table_Hokm_Keshvari.Rows(0)("Value")
                                _Hokm_Class._Score_Tadil = _Tmp_Dt_Table_Hokm_Keshvari.Rows(0)("Darsad")
                            Else
                                _Hokm_Class._Tadil = 0
                                _Hokm_Class._Score_Tadil = 0
                            End If

                            ' The value kept in _Tmp_Score_Tadil_97 depends on the options. With
                            ' _Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 it is set on
                            ' rows whose Show is 972 or above 1000. With
                            ' _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 it is set only while
                            ' still -1, so on the first qualifying 1397 row. The subtract option
                            ' stores Score - 1797, where a null Score gives 0.
                            If _Zarib_Moafiat <> 0 Then
                                If _Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 Then
                                    If dv(_Index)("Show") = 972 Or dv(_Index)("Show") > 1000 Then
                                        _Tmp_Score_Tadil_97 = _Hokm_Class._Tadil / _Zarib_Moafiat
                                    End If
                                ElseIf _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 And _Tmp_Score_Tadil_97 = -1 Then
                                    If _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                                        _Tmp_Score_Tadil_97 = IIf(IsDBNull(dv(_Index)("Score")), 1797, dv(_Index)("Score")) - 1797
                                    Else
                                        _Tmp_Score_Tadil_97 = _Hokm_Class._Tadil / _Zarib_Moafiat
                                    End If
                                ElseIf _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                                    _Tmp_Score_Tadil_97 = IIf(IsDBNull(dv(_Index)("Score")), 1797, dv(_Index)("Score")) - 1797
                                Else
                                    _Tmp_Score_Tadil_97 = _Hokm_Class._Tadil / _Zarib_Moafiat
                                End If
                            Else
                                _Tmp_Score_Tadil_97 = 0
                            End If

                            ' In this branch _Form580_Tadil_Or_BandAlef_Calc_By_Software is True,
                            ' so each flag reduces to whether the computed value differs from the
                            ' stored one.
                            _Tadil_Partai = (_Hokm_Class._Tadil <>
                                             IIf(IsDBNull(dv(_Index)("Tadil")), 0, dv(_Index)("Tadil"))) And
                                             (_Form580_Tadil_Or_BandAlef_Calc_By_Software Or _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97)

                            _Score_Tadil_Partai = (_Hokm_Class._Score_Tadil <>
                                                   IIf(IsDBNull(dv(_Index)("Score_Tadil")), 0, dv(_Index)("Score_Tadil"))) And
                                                   (_Form580_Tadil_Or_BandAlef_Calc_By_Software Or _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97)
                        Else
                            ' Without software calculation, rows with Show above 972 take the
                            ' pending _Score_Tadil_Modify and derive Tadil as CLng(score * 1797),
                            ' which rounds halves to even: a score of 0.5 gives 898.5 and then
                            ' 898. Their flags depend only on
                            ' _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97, since the software
                            ' option is off here. Other rows keep the stored Tadil and raise no
                            ' flag.
                            Select Case dv(_Index)("Show")
                                Case Is > 972
                                    _Hokm_Class._Score_Tadil = _Score_Tadil_Modify
                                    _Hokm_Class._Tadil = CLng(_Hokm_Class._Score_Tadil * 1797)

                                    _Tadil_Partai = (_Hokm_Class._Tadil <>
                                                     IIf(IsDBNull(dv(_Index)("Tadil")), 0, dv(_Index)("Tadil"))) And
                                                     (_Form580_Tadil_Or_BandAlef_Calc_By_Software Or _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97)

                                    _Score_Tadil_Partai = (_Hokm_Class._Score_Tadil <>
                                                           IIf(IsDBNull(dv(_Index)("Score_Tadil")), 0, dv(_Index)("Score_Tadil"))) And
                                                           (_Form580_Tadil_Or_BandAlef_Calc_By_Software Or _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97)

                                Case Else
                                    _Hokm_Class._Tadil = IIf(IsDBNull(dv(_Index)("Tadil")), 0, dv(_Index)("Tadil"))
                            End Select
                        End If

                    ElseIf CDbl(dv(_Index)("Dtstart").ToString.Substring(0, 4)) > 1397 And
                        _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige Then

                        ' Rows after 1397 are handed to the band Ye helper along with the view,
                        ' the position, the score-scale _Hokm sum, the two carry-over values, the
                        ' record being built, the Partai flags and _TmpDarsadZarib.
                        _Calc_Tadil_Band_Ye_For_Update_All_Hokm(dv,
                                                                _Index,
                                                                _Jam_ie_Kasr_Sabet_12_Hokm,
                                                                _TmpNegativeZarib_Band_Ye,
                                                                _Tmp_Last_Remain_BandZ_Before_Tadil,
                                                                _Hokm_Class,
                           _Tadil_Partai,
                           _TafavotBandYe98_Partai,
                           _Score_Tadil_Partai,
                           _Score_TafavotBandYe98_Partai,
                           _Last_Tadil_Hokm_Partai,
                           _Last_TafavotBandYe98_Hokm_Partai,
                           _Max_Score_Tadil_Partai,
                           _Max_Score_TafavotBandYe98_Partai,
                           _Max_Score_Tadil_Hokm_Partai,
                           _Max_Score_TafavotBandYe98_Hokm_Partai,
                           _Year_Last_Fi_Tadil_Partai,
                           _Year_Last_Fi_TafavotBandYe98_Partai,
                           _TmpDarsadZarib)

                        ' For 1399 rows, _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 is recalculated
                        ' from the first row returned by _Calc_Hokm_1400 and forced to 0 for
                        ' _AzKarOftadegi rows. Its flag compares the result with the stored
                        ' column, null read as 0. The value is subtracted from _MSum when the row
                        ' is written.
                        If CDbl(dv(_Index)("Dtstart").ToString.Substring(0, 4)) = 1399 Then
                            _Hokm_Class._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = FrmInsertHokm580._Calc_Hokm_1400(dv(_Index).Row).Rows(0)("Value")

                            If IIf(IsDBNull(dv(_Index)("Type")), 0, dv(_Index)("Type")) = _TypeHokm_Bazneshastehi580._AzKarOftadegi Then
                                _Hokm_Class._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 0
                            End If
                            _TmpForTart = IIf(IsDBNull(dv(_Index)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")), 0, dv(_Index)("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"))
                            _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Partai = _TmpForTart <> _Hokm_Class._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400

                        End If

                    End If


                    ' Tadil part of the Vige base, added only for rows after 1397. Under
                    ' _Form580_Vige_Calc_By_LastZaribYear it is the record's new Tadil plus
                    ' TafavotBandYe98. Otherwise it is the stored Score_Tadil_Hokm and
                    ' Score_TafavotBandYe98_Hokm, each times Calc_Zarib of the row's year and
                    ' rounded half to even by CLng. IIf evaluates every argument, so both products
                    ' and their Calc_Zarib calls run even when they are not selected.
                    _Jam_Fogholadeha += IIf(CDbl(dv(_Index)("Dtstart").ToString.Substring(0, 4)) > 1397,
                                 IIf(_Form580_Vige_Calc_By_LastZaribYear,
                                     (_Hokm_Class._Tadil + _Hokm_Class._TafavotBandYe98),
                                     (CLng(IIf(IsDBNull(dv(_Index)("Score_Tadil_Hokm")), 0, dv(_Index)("Score_Tadil_Hokm")) *
                                             Calc_Zarib(IIf(IsDBNull(dv(_Index)("Dtstart")), "1388/01/01", dv(_Index)("Dtstart")).ToString.Substring(0, 4), 0)) +
                                                     CLng(IIf(IsDBNull(dv(_Index)("Score_TafavotBandYe98_Hokm")), 0, dv(_Index)("Score_TafavotBandYe98_Hokm")) *
                                             Calc_Zarib(IIf(IsDBNull(dv(_Index)("Dtstart")), "1388/01/01", dv(_Index)("Dtstart")).ToString.Substring(0, 4), 0)))), 0)

                    _Jam_ie_Kasr_Sabet_12 += _Hokm_Class._Tadil
                    _Jam_ie_Kasr_Sabet_12 += _Hokm_Class._TafavotBandYe98

                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("Tadil_Hokm")), 0, dv(_Index)("Tadil_Hokm"))
                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("TafavotBandYe98_Hokm")), 0, dv(_Index)("TafavotBandYe98_Hokm"))


                    ' Vige is recalculated only when the stored Vige is non-zero,
                    ' _Form580_Vige_Calc_By_Software is on and
                    ' _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige is True. The result is
                    ' Score_Vige percent of the Vige base plus the change in Shoghl and the change
                    ' in Shaghel, each change counted only when the new value is non-zero. With
                    ' Score_Vige 20, a base of 1,000,000 and Shoghl raised from 200,000 to
                    ' 210,000, Vige is 0.2 * 1,010,000 = 202,000. Rounding follows
                    ' _Form580_Vige_RoundType, defaulting to half away from zero.
                    If _Tmp_Vige_Shoghl <> 0 And _Form580_Vige_Calc_By_Software And
                       _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige Then


                        If _Form580_Vige_RoundType = _TypeRound._Ceiling Then
                            _Hokm_Class._Vige = Math.Ceiling((IIf(IsDBNull(dv(_Index)("Score_Vige")), 0, dv(_Index)("Score_Vige")) * 0.01 *
                                                              (_Jam_Fogholadeha +
                                                        (IIf(_Hokm_Class._Shoghl <> 0, _Hokm_Class._Shoghl - dv(_Index)("Shoghl"), 0) +
                                                        IIf(_Hokm_Class._Shaghel <> 0, _Hokm_Class._Shaghel - dv(_Index)("Shaghel"), 0))
                                                        )))

                        ElseIf _Form580_Vige_RoundType = _TypeRound._Floor Then
                            _Hokm_Class._Vige = Math.Floor((IIf(IsDBNull(dv(_Index)("Score_Vige")), 0, dv(_Index)("Score_Vige")) * 0.01 *
                                                            (_Jam_Fogholadeha +
                                                        (IIf(_Hokm_Class._Shoghl <> 0, _Hokm_Class._Shoghl - dv(_Index)("Shoghl"), 0) +
                                                        IIf(_Hokm_Class._Shaghel <> 0, _Hokm_Class._Shaghel - dv(_Index)("Shaghel"), 0))
                                                        )))
                        Else
                            _Hokm_Class._Vige = Math.Round((IIf(IsDBNull(dv(_Index)("Score_Vige")), 0, dv(_Index)("Score_Vige")) * 0.01 *
                                                            (_Jam_Fogholadeha +
                                                        (IIf(_Hokm_Class._Shoghl <> 0, _Hokm_Class._Shoghl - dv(_Index)("Shoghl"), 0) +
                                                        IIf(_Hokm_Class._Shaghel <> 0, _Hokm_Class._Shaghel - dv(_Index)("Shaghel"), 0))
                                                        )), 0, MidpointRounding.AwayFromZero)
                        End If


                        ' The Vige update flag is raised only when the result differs from the
                        ' stored Vige.
                        If _Tmp_Vige_Shoghl <> _Hokm_Class._Vige Then
                            _Hokm_Class._Update_Vige = _Updated._Yes
                        End If
                    Else


                        ' Without recalculation, a non-zero stored Vige is kept. Rows of the two
                        ' excluded types, and rows with no stored Vige, get 0.
                        If Not IsDBNull(dv(_Index)("Vige")) And
                            IIf(IsDBNull(dv(_Index)("Vige")), 0, dv(_Index)("Vige")) <> 0 And
                            _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige Then
                            _Hokm_Class._Vige = dv(_Index)("Vige")
                        Else
                            _Hokm_Class._Vige = 0
                        End If
                    End If
                    _Jam_ie_Kasr_Sabet_12 += _Hokm_Class._Vige

                    _Jam_Hamayat_Kodak_Sabet_12_Hokm += IIf(IsDBNull(dv(_Index)("Vige_Hokm")), 0, dv(_Index)("Vige_Hokm"))

                    ' RotbeBandi is recalculated only when the stored FogholadeRotbeBandi is
                    ' non-zero, _Form580_RotbeBandi_Calc is on and
                    ' _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige is True. The result is
                    ' Score_FogholadeRotbeBandi percent of _Jam_Sabet plus the record's changes in
                    ' Shoghl, Shaghel and FogholadeShoghl. At 10 percent of a 500,000 base with no
                    ' changes the result is 50,000; rounding follows
                    ' _Form580_RotbeBandi_RoundType.
                    If _Tmp_FogholadeRotbeBandi <> 0 And _Form580_RotbeBandi_Calc And
                       _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige Then


                        If _Form580_RotbeBandi_RoundType = _TypeRound._Ceiling Then
                            _Hokm_Class._RotbeBandi = Math.Ceiling((IIf(IsDBNull(dv(_Index)("Score_FogholadeRotbeBandi")), 0, dv(_Index)("Score_FogholadeRotbeBandi")) * 0.01 *
                                                              (_Jam_Sabet +
                                                       (IIf(_Hokm_Class._Shoghl <> 0, _Hokm_Class._Shoghl - dv(_Index)("Shoghl"), 0) +
                                                       IIf(_Hokm_Class._Shaghel <> 0, _Hokm_Class._Shaghel - dv(_Index)("Shaghel"), 0) +
                                                       IIf(_Hokm_Class._FogholadeShoghl <> 0, _Hokm_Class._FogholadeShoghl - dv(_Index)("FogholadeShoghl"), 0)))))

                        ElseIf _Form580_RotbeBandi_RoundType = _TypeRound._Floor Then
                            _Hokm_Class._RotbeBandi = Math.Floor((IIf(IsDBNull(dv(_Index)("Score_FogholadeRotbeBandi")), 0, dv(_Index)("Score_FogholadeRotbeBandi")) * 0.01 *
                                                              (_Jam_Sabet +
                                                       (IIf(_Hokm_Class._Shoghl <> 0, _Hokm_Class._Shoghl - dv(_Index)("Shoghl"), 0) +
                                                       IIf(_Hokm_Class._Shaghel <> 0, _Hokm_Class._Shaghel - dv(_Index)("Shaghel"), 0) +
                                                       IIf(_Hokm_Class._FogholadeShoghl <> 0, _Hokm_Class._FogholadeShoghl - dv(_Index)("FogholadeShoghl"), 0)))))
                        Else
                            _Hokm_Class._RotbeBandi = Math.Round((IIf(IsDBNull(dv(_Index)("Score_FogholadeRotbeBandi")), 0, dv(_Index)("Score_FogholadeRotbeBandi")) * 0.01 *
                                                          (_Jam_Sabet +
                                                       (IIf(_Hokm_Class._Shoghl <> 0, _Hokm_Class._Shoghl - dv(_Index)("Shoghl"), 0) +
                                                       IIf(_Hokm_Class._Shaghel <> 0, _Hokm_Class._Shaghel - dv(_Index)("Shaghel"), 0) +
                                                       IIf(_Hokm_Class._FogholadeShoghl <> 0, _Hokm_Class._FogholadeShoghl - dv(_Index)("FogholadeShoghl"), 0)))), 0, MidpointRounding.AwayFromZero)
                        End If


                    ElseIf _Form580_RotbeBandi_Show And Not IsDBNull(dv(_Index)("FogholadeRotbeBandi")) And
                       IIf(IsDBNull(dv(_Index)("FogholadeRotbeBandi")), 0, dv(_Index)("FogholadeRotbeBandi")) <> 0 And
                       _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige Then
                        ' Without recalculation, a non-zero stored value is kept only when
                        ' _Form580_RotbeBandi_Show is on; otherwise RotbeBandi becomes 0.
                        _Hokm_Class._RotbeBandi = dv(_Index)("FogholadeRotbeBandi")
                    Else
                        _Hokm_Class._RotbeBandi = 0
                    End If
                    ' A null stored FogholadeRotbeBandi was kept as 0, so a computed 0 raises no
                    ' flag for it.
                    If _Tmp_FogholadeRotbeBandi <> _Hokm_Class._RotbeBandi Then _Hokm_Class._Update_RotbeBandi = _Updated._Yes

                    ' HadeaghlDaryafti is recomputed for each row that reaches here, from
                    ' _DtEjra_Global and the row, using Value of the first returned row. A
                    ' difference from the stored column (null read as 0) is enough on its own to
                    ' get the row written.
                    _Hokm_Class._HadeaghlDaryafti = FrmInsertHokm580._Calc_HadeaghalDaryafti(_DtEjra_Global, dv(_Index).Row)(0)("Value")
                    _Hokm_Class._Update_HadeaghlDaryafti = IIf(_Hokm_Class._HadeaghlDaryafti <> IIf(IsDBNull(dv(_Index)("HadeaghlDaryafti")), 0, dv(_Index)("HadeaghlDaryafti")),
                                                                                               _Updated._Yes, _Updated._No)


                    ' At most one TafavotTatbigh_J_1_B_Alef_T_12 column is recalculated per row,
                    ' chosen by year: 1403 and later, 1402, or 1401. Earlier years touch none. The
                    ' chosen column is recomputed when its stored value is non-zero or
                    ' _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show is on, and set to 0 otherwise.
                    ' The year text is compared with the numbers through late binding, so "1404"
                    ' >= 1403 holds.
                    If IIf(IsDBNull(dv(_Index)("Dtstart")), "1388", dv(_Index)("Dtstart")).ToString.Substring(0, 4) >= 1403 Then
                        If _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1403 <> 0 Or _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                            _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1403 = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_DtEjra_Global, dv(_Index).Row)(0)("Value")
                        Else
                            _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1403 = 0
                        End If
                        ' The flag marks a change against the stored value captured before
                        ' recalculation.
                        If _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1403 <> _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1403 Then
                            _Hokm_Class._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 = _Updated._Yes
                        End If


                    ElseIf IIf(IsDBNull(dv(_Index)("Dtstart")), "1388", dv(_Index)("Dtstart")).ToString.Substring(0, 4) = 1402 Then
                        If _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1402 <> 0 Or _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                            _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1402 = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_DtEjra_Global, dv(_Index).Row)(0)("Value")
                        Else
                            _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1402 = 0
                        End If
                        If _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1402 <> _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1402 Then
                            _Hokm_Class._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = _Updated._Yes
                        End If

                    ElseIf IIf(IsDBNull(dv(_Index)("Dtstart")), "1388", dv(_Index)("Dtstart")).ToString.Substring(0, 4) = 1401 Then

                        If _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1401 <> 0 Or _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then

                            _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1401 = FrmInsertHokm580._Calc_TafavotTatbigh_J_1_B_Alef_T_12(_DtEjra_Global, dv(_Index).Row)(0)("Value")

                        Else
                            _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1401 = 0
                        End If
                        If _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1401 <> _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1401 Then
                            _Hokm_Class._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = _Updated._Yes
                        End If
                    End If

                    ' The row is written when any Partai flag is set, a TafavotTatbigh or Maghamat
                    ' edit applied, Vige, RotbeBandi or a per-year value changed, a grade edit was
                    ' applied, or HadeaghlDaryafti changed. In every case
                    ' _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige must also be True.
                    If (_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Partai Or _Tadil_Partai Or _TafavotBandYe98_Partai Or _Score_Tadil_Partai Or _Score_TafavotBandYe98_Partai _
                        Or _TmpTafavotTatbigh <> -1 Or _TmpTafavotTatbigh_Maghamat <> -1 Or _Tmp_Vige_Shoghl <> _Hokm_Class._Vige _
                        Or _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1403 <> _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1403 _
                        Or _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1402 <> _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1402 _
                        Or _Tmp_TafavotTatbigh_J_1_B_Alef_T_12_1401 <> _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1401 _
                        Or _Tmp_FogholadeRotbeBandi <> _Hokm_Class._RotbeBandi _
                        Or _Max_Score_Tadil_Hokm_Partai Or _Max_Score_TafavotBandYe98_Hokm_Partai _
                        Or _Max_Score_Tadil_Partai Or _Max_Score_TafavotBandYe98_Partai _
                        Or _Last_Tadil_Hokm_Partai Or _Last_TafavotBandYe98_Hokm_Partai _
                        Or _Year_Last_Fi_Tadil_Partai Or _Year_Last_Fi_TafavotBandYe98_Partai _
                        Or _Hokm_Class._Update_Tabaghe = _Updated._Yes Or _Hokm_Class._Update_Rotbe = _Updated._Yes _
                        Or _Hokm_Class._Update_Rank = _Updated._Yes Or _Hokm_Class._Update_RotbeHerfei = _Updated._Yes _
                        Or _Hokm_Class._Update_GradeRotbe = _Updated._Yes _
                        Or _Hokm_Class._Update_HadeaghlDaryafti = _Updated._Yes) _
                        And _Is_Calculator_Tadil_BandYe98_RotbeBandi_Vige Then

                        ' The per-column update flags come from the Partai values, so only columns
                        ' that differ are marked. The Max_Score and Last flags set earlier are
                        ' replaced here.
                        _Hokm_Class._Update_Tadil = IIf(_Tadil_Partai, _Updated._Yes, _Updated._No)
                        _Hokm_Class._Update_TafavotBandYe98 = IIf(_TafavotBandYe98_Partai, _Updated._Yes, _Updated._No)

                        _Hokm_Class._Update_Score_Tadil = IIf(_Score_Tadil_Partai, _Updated._Yes, _Updated._No)
                        _Hokm_Class._Update_Score_TafavotBandYe98 = IIf(_Score_TafavotBandYe98_Partai, _Updated._Yes, _Updated._No)


                        _Hokm_Class._Update_Max_Score_Tadil_Hokm = IIf(_Max_Score_Tadil_Hokm_Partai, _Updated._Yes, _Updated._No)
                        _Hokm_Class._Update_Max_Score_TafavotBandYe98_Hokm = IIf(_Max_Score_TafavotBandYe98_Hokm_Partai, _Updated._Yes, _Updated._No)

                        _Hokm_Class._Update_Max_Score_Tadil = IIf(_Max_Score_Tadil_Partai, _Updated._Yes, _Updated._No)
                        _Hokm_Class._Update_Max_Score_TafavotBandYe98 = IIf(_Max_Score_TafavotBandYe98_Partai, _Updated._Yes, _Updated._No)

                        _Hokm_Class._Update_Last_Tadil_Hokm = IIf(_Last_Tadil_Hokm_Partai, _Updated._Yes, _Updated._No)
                        _Hokm_Class._Update_Last_TafavotBandYe98_Hokm = IIf(_Last_TafavotBandYe98_Hokm_Partai, _Updated._Yes, _Updated._No)

                        _Hokm_Class._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = IIf(_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Partai, _Updated._Yes, _Updated._No)

                        ' _MSum is completed only on this path. It becomes the amounts gathered
                        ' above plus Tadil, TafavotBandYe98, Vige, RotbeBandi and the three
                        ' per-year columns, minus the 1399 deduction. For example, 9,000,000
                        ' gathered plus Tadil 300,000 and Vige 200,000 with no deduction gives
                        ' 9,500,000.
                        _Hokm_Class._MSum += (_Hokm_Class._Tadil +
                                                          _Hokm_Class._TafavotBandYe98 + _
                                                          _Hokm_Class._Vige _
                                                          + _Hokm_Class._RotbeBandi _
                                                          + _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1403 _
                                                          + _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1402 _
                                                          + _Hokm_Class._TafavotTatbigh_J_1_B_Alef_T_12_1401 _
                                                          - _Hokm_Class._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
                        _Hokm_Class._Update_MSum = _Updated._Yes

                        ' The row keys are copied from the view so that the update targets this
                        ' row. Every written record also carries _Load_From_Personli and the
                        ' calculated-parameter string.
                        _Hokm_Class._ID_TbH580 = dv(_Index)("ID_TbH580")
                        _Hokm_Class._Id_TbHokm = dv(_Index)("Id_TbHokm")
                        _Hokm_Class._Calculated_Parameter = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
                        _Hokm_Class._Load_From_Personli = 1
                        _Hokm_Class._Type_For_Form_Hokm = _Var_Type_For_Form

                        ' The Boolean result of _Update is not acted on, so a False return does
                        ' not stop the walk; only an exception does, through the Catch.
                        If New ClsHokmAccess()._Update(_Hokm_Class, _TypeDataBase.None, "") Then  'ابتدا حکم ها آپدیت و سپس جدول احکام استخراج میشود
                        End If
                    ElseIf IIf(IsDBNull(dv(_Index)("Shoghl")), 0, dv(_Index)("Shoghl")) = 0 Then
                        _Hokm_Class = New ClsHokm.InfoTable
                        _Hokm_Class._ID_TbH580 = dv(_Index)("ID_TbH580")
                        _Hokm_Class._Id_TbHokm = dv(_Index)("Id_TbHokm")
                        _Hokm_Class._Calculated_Parameter = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
                        _Hokm_Class._Type_For_Form_Hokm = _Var_Type_For_Form
                        Call New ClsHokmAccess()._Update(_Hokm_Class, _TypeDataBase.None, "")  'ابتدا حکم ها آپدیت و سپس جدول احکام استخراج میشود
                    End If

                End If
                ' Advances to the next row whether or not the current one was written.
                _Index = _Index + 1
            Loop

            ' Clears the pending edits after the walk so the next call starts without them.
            ' _Year_Last_Fi_Tadil_Modify, _Year_Last_Fi_TafavotBandYe98_Modify,
            ' _Max_Score_Tadil_Modify and _Max_Score_TafavotBandYe98_Modify are not reset here and
            ' keep their values. These resets sit inside the Try, so after an exception the edits
            ' keep whatever values they had when it was thrown.
            _Tabaghe_Modify = -1
            _Rotbe_Modify = -1
            _Rank_Modify = -1
            _RotbeHerfei_Modify = -1
            _GradeRotbe_Modify = -1

            _TafavotTatbigh_Modify = -1
            _TafavotTatbigh_Maghamat_Modify = -1
            _TafavotTatbigh_Hokm_Modify = -1
            _TafavotTatbigh_Maghamat_Hokm_Modify = -1

            _Max_Score_Tadil_Hokm_Modify = -1
            _Max_Score_TafavotBandYe98_Hokm_Modify = -1
            _Score_Tadil_Modify = -1
            _Score_TafavotBandYe98_Modify = -1
            _Tadil_Modify = -1
            _TafavotBandYe98_Modify = -1
            _Last_Tadil_Hokm_Modify = -1
            _Last_TafavotBandYe98_Hokm_Modify = -1
        Catch ex As Exception
            ' Any exception, whether from the search, a helper, a conversion or an update, ends
            ' the walk and leaves the remaining rows unprocessed before its message is shown. This
            ' method does not undo updates already sent for earlier rows.
            MessageBox.Show("خطا در به روز رسانی احکام" & vbCrLf + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
