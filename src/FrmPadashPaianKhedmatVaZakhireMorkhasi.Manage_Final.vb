' Keeps the final service-length controls (years, months, days) and the final leave controls
' (days, hours) from exceeding the approved totals held in the SumYearOk_By_Misarel,
' SumMonthOk_By_Misarel and SumDayOk_By_Misarel members and the MorkhasiOk_By_Misarel controls. A
' leftover part may round the larger unit up by one. Each method reads the approved totals and the
' current final values, then sets the Maximum, Value and Enabled properties of the final controls.
' Both act only once the form is loaded and in insert or edit state. The limits they set reflect
' the values at call time and are stale after any change until the method runs again.
Imports System.IO.File
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports Janus.Windows.Ribbon
Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

#Region "Manage Sanavat"

    ''' <summary>
    ''' مدیریت فیلد سال نهایی
    ''' </summary>
    Public Sub _Manage_Sanavat_Final()
        ' In any other state, or before loading finishes, nothing changes and the controls keep
        ' whatever limits they already had.
        If _Loaded_Form = True And (_Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit) Then
            ' If more than 29 years are approved, or exactly 29 with leftover months or days, the
            ' final year is capped at 30. For example, 29y 3m 0d allows up to 30 years.
            If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi > 29 Or (SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = 29 And (SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0)) Then
                NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 30
                If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi > 29 Then
                    ' With more than 29 whole years the cap of 30 is reached outright, so months
                    ' and days are zeroed and locked.
                    NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0
                    NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0
                    NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = False
                    NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = False
                Else
                    ' With exactly 29 years plus a remainder, months and days stay editable, and
                    ' their maxima are left as they were.
                    NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
                    NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
                End If
            ElseIf (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + 1 And (SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0)) Or (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi And SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = 0 And SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = 0) Or ((NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + 1 Or NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi) And SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value And SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <= NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) Then
                ' This branch runs when the final entry already sits at the cap. That means the
                ' final year is at approved+1 with a leftover, or at approved with no leftover, or
                ' it equals approved or approved+1 with the final month equal to the approved
                ' month and the final day not below the approved day.
                If SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = 0 And SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = 0 Then
                    ' With no leftover the cap is the whole approved year count. For example, 10y
                    ' 0m 0d caps the year at 10 and locks months and days.
                    NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = CInt(SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                    NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = False
                    NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = False
                ElseIf SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    ' With a leftover the year may round up by one. For example, 10y 5m 12d gives
                    ' year, month and day maxima of 11, 5 and 12.
                    NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = CInt(SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + 1)
                    NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
                    NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
                    NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = CInt(SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                    NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = CInt(SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Months and days are zeroed only when the year itself has reached the cap, such
                ' as 11 for 10y 5m 12d or 10 for 10y 0m 0d. A match that comes only from the
                ' month/day case, such as a final 10y 5m 15d against 10y 5m 12d, keeps its month
                ' and day.
                If (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + 1 And (SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0)) Or (NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi And SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = 0 And SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = 0) Then
                    NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0
                    NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0
                End If
            Else
                ' Below the cap, entry is free: the year goes up to approved+1, months run 0–11
                ' and days 0–29. This also undoes maxima that an earlier call tightened.
                NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = CInt(SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi + 1)
                NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 11
                NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 29
                NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
                NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
            End If
        End If

    End Sub

#End Region

#Region " zakhire morkhasi "
    ''' <summary>
    ''' مدیریت فیلد زخیره مرخصی نهایی
    ''' </summary>
    Public Sub _Manage_ZakhireMorkhasi_Final()
        ' This uses the same guard as the year logic, so leave limits change only while inserting
        ' or editing a loaded form.
        If _Loaded_Form = True And (_Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit) Then
            ' From more than 2000 approved leave days, or exactly 2000 with hours, the final days
            ' are capped at 2001. Above 2000, the hours are cleared and locked.
            If NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value > 2000 Or (NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 2000 And NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) Then
                NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 2001
                If NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value > 2000 Then
                    NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0
                    NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = False
                Else
                    NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
                End If
            ElseIf (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + 1 And NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) Or (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value And NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0) Or ((NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + 1 Or NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) And NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <= NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) Then
                ' The final leave already sits at the cap: days at approved+1 with leftover hours,
                ' days at approved with no hours, or days equal to approved or approved+1 with
                ' final hours not below the approved hours.
                If NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0 Then
                    ' With no leftover hours the day cap is exactly the approved day count, and
                    ' the hour field is locked.
                    NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                    NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = False
                ElseIf NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
                    ' With leftover hours the days may round up by one, and the hours are capped
                    ' at the approved hours. For example, 120 days 3 hours gives maxima of 121
                    ' days and 3 hours.
                    NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + 1
                    NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
                    NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                End If

                ' Hours are cleared only when the final days have reached the cap itself, not when
                ' the match came from the hour comparison alone.
                If (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + 1 And NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0) Or (NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value >= NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value And NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0) Then
                    NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = 0
                End If
            Else
                ' Below the cap, days may go up to approved+1 and hours run 0–7 again, which
                ' restores any limits narrowed by an earlier call.
                NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value + 1
                NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Maximum = 7
                NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Enabled = True
            End If
        End If

    End Sub

#End Region

End Class
