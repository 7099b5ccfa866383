' Computes the end-of-service bonus and the unused-leave payout for the decree items shown in
' GrdInfo_Hokm, and stores the results in the one row that the GrdInfoCalcPadash grid shows. Both
' methods follow the same path. They reuse that row if the grid already has one and otherwise
' build a new one. They zero their own totals, add up each item's FiNew amount under the flags set
' on it, and then turn each total into a payout using service time or leave time. They share the
' grid's single row, and each method writes only its own columns, so either can run first or again
' without erasing the other's results. The amounts shown in the form's text boxes come from the
' Misarel (User) columns.
Imports System.Data.SqlClient
Imports System.Math
Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes the bonus columns of the shared row and copies the User bonus into
    ''' TxtPadashPaianKhedmat, capped in TxtPadashPaianKhedmatFinal. It does nothing unless the form
    ''' is loaded, the bonus tab is visible and the form is inserting or editing.
    ''' </summary>
    Public Sub _CalcPadashPaianKhedmat(Optional ByVal _Reset As Boolean = False)
        If Me._Loaded_Form = True And Me.TbpPadashPaianKhedmat.TabVisible = True Then
            If _Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit Then
                Dim _Dt As New DataTable("CalcPadash")
                Dim _DR As DataRow
                ' With exactly one record the existing row is edited in place, so the leave
                ' columns that _CalcZakhireMorkhasi wrote are kept. Otherwise a fresh table and a
                ' detached row are used.
                If GrdInfoCalcPadash.RecordCount = 1 Then
                    _Dt = GrdInfoCalcPadash.DataSource
                    _DR = _Dt.Rows(0)
                Else
                    _Dt = _CreateTablePadashZakhireMorkhasi()
                    _DR = _Dt.NewRow
                End If

                ' A reused row still holds the previous run's totals. Without this reset the loop
                ' would add to them and count each item twice.
                _DR(_Fi_Padash_By_Zarib_User) = 0
                _DR(_Fi_Padash_By_Zarib_Options) = 0
                _DR(_Fi_Padash_By_Zarib_Ghanon) = 0
                _DR(_Fi_Padash_By_Zarib_All) = 0
                For Each _Rw As GridEXRow In GrdInfo_Hokm.GetRows
                    ' The All total takes every item, whatever its flags, so it is at least as
                    ' large as each flagged total.
                    _DR(_Fi_Padash_By_Zarib_All) = _DR(_Fi_Padash_By_Zarib_All) + IIf(IsDBNull(IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)), 0, IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value))
                    ' One item can count toward the Options, Ghanon and Misarel totals at the
                    ' same time. A null flag counts as unchecked, and a null amount counts as 0.
                    If IIf(IsDBNull(_Rw.Cells("Col_Options").Value), False, _Rw.Cells("Col_Options").Value) Then
                        _DR(_Fi_Padash_By_Zarib_Options) = _DR(_Fi_Padash_By_Zarib_Options) + IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                    End If
                    If IIf(IsDBNull(_Rw.Cells("Col_Ghanon").Value), False, _Rw.Cells("Col_Ghanon").Value) Then
                        _DR(_Fi_Padash_By_Zarib_Ghanon) = _DR(_Fi_Padash_By_Zarib_Ghanon) + IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                    End If
                    If IIf(IsDBNull(_Rw.Cells("IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), False, _Rw.Cells("IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value) Then
                        _DR(_Fi_Padash_By_Zarib_User) = _DR(_Fi_Padash_By_Zarib_User) + IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                    End If

                Next

                ' At 30 years or more, only whole years are used and months and days are ignored.
                ' The Raw columns use the service held in the Sum*Ok_By_Misarel fields, while the
                ' other columns use the Final service controls.
                If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi >= 30 Then
                    ' Each Raw column must be computed before its base column is overwritten
                    ' below, because the Raw formula reads the plain item sum. Swapping the order
                    ' would multiply an amount that has already been multiplied.
                    _DR(_Fi_Padash_By_Zarib_All_Raw) = _DR(_Zarib_Padash_Ghanon) * _DR(_Fi_Padash_By_Zarib_All) * SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
                Else
                    ' Months count as twelfths of a year and days as 1/360. For example, factor 1,
                    ' a sum of 1,000,000 and 10 years, 6 months, 0 days give 1,000,000 × 10.5 =
                    ' 10,500,000, which CLng rounds to a whole number.
                    _DR(_Fi_Padash_By_Zarib_All_Raw) = CLng(_DR(_Zarib_Padash_Ghanon) * _DR(_Fi_Padash_By_Zarib_All) * (SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi / 12 * 1 + SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi / 360 * 1))
                End If
                If NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= 30 Then
                    ' The All total is scaled by the Ghanon factor. No separate factor is used for
                    ' it.
                    _DR(_Fi_Padash_By_Zarib_All) = _DR(_Zarib_Padash_Ghanon) * _DR(_Fi_Padash_By_Zarib_All) * NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                Else
                    ' From here on, service time comes from the three Final numeric controls, not
                    ' the By_Misarel fields, so the Raw and final columns can differ for the same
                    ' total.
                    _DR(_Fi_Padash_By_Zarib_All) = CLng(_DR(_Zarib_Padash_Ghanon) * _DR(_Fi_Padash_By_Zarib_All) * (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 12 * 1 + NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 360 * 1))
                End If

                If NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= 30 Then
                    _DR(_Fi_Padash_By_Zarib_Ghanon) = _DR(_Zarib_Padash_Ghanon) * _DR(_Fi_Padash_By_Zarib_Ghanon) * NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                Else
                    _DR(_Fi_Padash_By_Zarib_Ghanon) = CLng(_DR(_Zarib_Padash_Ghanon) * _DR(_Fi_Padash_By_Zarib_Ghanon) * (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 12 * 1 + NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 360 * 1))
                End If

                If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi >= 30 Then
                    ' Options uses its own factor, _Zarib_Padash_Options. Apart from that it
                    ' follows the same raw-then-final pattern with the 30-year cut-off.
                    _DR(_Fi_Padash_By_Zarib_Options_Raw) = _DR(_Zarib_Padash_Options) * _DR(_Fi_Padash_By_Zarib_Options) * SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
                Else
                    _DR(_Fi_Padash_By_Zarib_Options_Raw) = CLng(_DR(_Zarib_Padash_Options) * _DR(_Fi_Padash_By_Zarib_Options) * (SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi / 12 * 1 + SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi / 360 * 1))
                End If
                If NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= 30 Then
                    _DR(_Fi_Padash_By_Zarib_Options) = _DR(_Zarib_Padash_Options) * _DR(_Fi_Padash_By_Zarib_Options) * NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                Else
                    _DR(_Fi_Padash_By_Zarib_Options) = CLng(_DR(_Zarib_Padash_Options) * _DR(_Fi_Padash_By_Zarib_Options) * (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 12 * 1 + NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 360 * 1))
                End If
                If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi >= 30 Then
                    ' The User (Misarel) total is scaled by _Zarib_Padash_User. Its final value
                    ' below is the one that reaches the text box.
                    _DR(_Fi_Padash_By_Zarib_User_Raw) = _DR(_Zarib_Padash_User) * _DR(_Fi_Padash_By_Zarib_User) * SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
                Else
                    _DR(_Fi_Padash_By_Zarib_User_Raw) = CLng(_DR(_Zarib_Padash_User) * _DR(_Fi_Padash_By_Zarib_User) * (SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi / 12 * 1 + SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi / 360 * 1))
                End If

                If NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= 30 Then
                    _DR(_Fi_Padash_By_Zarib_User) = _DR(_Zarib_Padash_User) * _DR(_Fi_Padash_By_Zarib_User) * NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                Else
                    _DR(_Fi_Padash_By_Zarib_User) = CLng(_DR(_Zarib_Padash_User) * _DR(_Fi_Padash_By_Zarib_User) * (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 12 * 1 + NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 360 * 1))
                End If
                If _Loaded_Form = True Then
                    If _Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit Then
                        ' Only the Misarel (User) bonus is shown in the text box.
                        TxtPadashPaianKhedmat.Value = CLng(_DR(_Fi_Padash_By_Zarib_User))

                        ' A maximum of 0 means no cap. For example, a computed 500 with a maximum
                        ' of 400 gives a final value of 400, while with a maximum of 0 the final
                        ' value stays 500.
                        Dim _Max As Long = ClsGlobal._Max_PadashPaianKhedmat(_DtEjra)
                        If TxtPadashPaianKhedmat.Value > _Max And _Max <> 0 Then
                            TxtPadashPaianKhedmatFinal.Value = ClsGlobal._Max_PadashPaianKhedmat(_DtEjra)

                        Else
                            TxtPadashPaianKhedmatFinal.Value = TxtPadashPaianKhedmat.Value


                        End If
                    End If
                End If
                ' A reused row already belongs to the table, so only a row built for an empty grid
                ' is added. Rebinding the DataSource refreshes the grid with the new values.
                If GrdInfoCalcPadash.RecordCount = 0 Then
                    _Dt.Rows.Add(_DR)
                End If
                GrdInfoCalcPadash.DataSource = _Dt

            End If
        End If


        ' Runs even when the guards skip the calculation, so the column widths are refreshed on
        ' every call.
        GrdInfoCalcPadash.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Recomputes the leave-payout columns of the shared row and puts the User payout into
    ''' TxtZakhirMorkhasi. It uses the same guards and the same row reuse as
    ''' _CalcPadashPaianKhedmat.
    ''' </summary>
    Public Sub _CalcZakhireMorkhasi(Optional ByVal _Reset As Boolean = False)
        If Me._Loaded_Form = True And Me.TbpPadashPaianKhedmat.TabVisible = True Then
            If _Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit Then
                Dim _Dt As New DataTable("CalcPadash")
                Dim _DR As DataRow
                If GrdInfoCalcPadash.RecordCount = 1 Then
                    _Dt = GrdInfoCalcPadash.DataSource
                    _DR = _Dt.Rows(0)
                Else
                    _Dt = _CreateTablePadashZakhireMorkhasi()
                    _DR = _Dt.NewRow
                End If

                ' Only the leave columns are reset, so the bonus columns on a reused row are kept.
                ' Unlike the bonus method, this one keeps no All total.
                _DR(_Fi_ZakhireMorkhasi_Ghanon) = 0
                _DR(_Fi_ZakhireMorkhasi_Options) = 0
                _DR(_Fi_ZakhireMorkhasi_User) = 0
                For Each _Rw As GridEXRow In GrdInfo_Hokm.GetRows
                    If IIf(IsDBNull(_Rw.Cells("Col_Options").Value), False, _Rw.Cells("Col_Options").Value) Then
                        _DR(_Fi_ZakhireMorkhasi_Options) = _DR(_Fi_ZakhireMorkhasi_Options) + IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                    End If
                    If IIf(IsDBNull(_Rw.Cells("Col_Ghanon").Value), False, _Rw.Cells("Col_Ghanon").Value) Then
                        _DR(_Fi_ZakhireMorkhasi_Ghanon) = _DR(_Fi_ZakhireMorkhasi_Ghanon) + IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                    End If
                    If IIf(IsDBNull(_Rw.Cells("IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), False, _Rw.Cells("IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value) Then
                        _DR(_Fi_ZakhireMorkhasi_User) = _DR(_Fi_ZakhireMorkhasi_User) + IIf(IsDBNull(_Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, _Rw.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                    End If
                Next

                ' The item sum is treated as a monthly amount. Dividing it by 30 gives a daily
                ' rate, and each hour counts as 1/8 of a day. For example, a sum of 3,000,000 and
                ' 10 days, 4 hours give 100,000 × 10.5 = 1,050,000. Ghanon is computed from Final
                ' leave only and has no Raw column here.
                _DR(_Fi_ZakhireMorkhasi_Ghanon) = Round(_DR(_Fi_ZakhireMorkhasi_Ghanon) / 30 * 1.0 * (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 8 * 1))
                ' The Raw columns use the leave approved by Misarel and must be written before the
                ' matching base column is overwritten on the next line.
                _DR(_Fi_ZakhireMorkhasi_Options_Raw) = Round(_DR(_Fi_ZakhireMorkhasi_Options) / 30 * 1.0 * (NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 8 * 1))
                _DR(_Fi_ZakhireMorkhasi_Options) = Round(_DR(_Fi_ZakhireMorkhasi_Options) / 30 * 1.0 * (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 8 * 1))
                _DR(_Fi_ZakhireMorkhasi_User_Raw) = Round(_DR(_Fi_ZakhireMorkhasi_User) / 30 * 1.0 * (NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 8 * 1))
                _DR(_Fi_ZakhireMorkhasi_User) = Round(_DR(_Fi_ZakhireMorkhasi_User) / 30 * 1.0 * (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value / 8 * 1))

                If _Loaded_Form = True Then
                    If _Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit Then
                        ' Only the User payout goes to the text box, and no maximum is applied to
                        ' it, unlike the bonus.
                        TxtZakhirMorkhasi.Value = CLng(_DR(_Fi_ZakhireMorkhasi_User))
                    End If
                End If
                ' The row is added only when the grid was empty, which matches how the bonus
                ' method handles it.
                If GrdInfoCalcPadash.RecordCount = 0 Then
                    _Dt.Rows.Add(_DR)
                End If
                GrdInfoCalcPadash.DataSource = _Dt

            End If
        End If


        GrdInfoCalcPadash.AutoSizeColumns()
    End Sub

End Class
