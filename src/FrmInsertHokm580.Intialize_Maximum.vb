' Recomputes the upper limits of the form's numeric score fields from the start date in
' txtDtStart, the order type in cmbTypeHokm and the percentage in NumDarsadZarib, and pulls down
' any current value that now exceeds its limit. Most fields come in pairs, a plain control and a
' matching _Hokm control, and each pair is given the same limit, computed once into the shared
' Integer i and reused before i is overwritten for the next pair. The job score limit comes from
' ClsGlobal.Calc_Emtiaz_Shoghl; the other limits are fixed amounts chosen by date range and mostly
' scaled by the percentage. Because every limit is read from the current control values, the
' method has to be called again whenever the date, order type, post or percentage changes.
Imports System.Data.SqlClient


Partial Public Class FrmInsertHokm580
    Inherits Form


    ''' <summary>
    ''' Does nothing at all unless the start date validates, so every earlier limit stays in force
    ''' while the date text is invalid.
    ''' </summary>
    Public Sub _Intialize_Maximum()

        ' The substrings below assume a fixed layout: year at positions 0 to 3, month at 5 to 6
        ' and day at 8 to 9.
        If ClsGlobal.Validate_Date(txtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then


            ' i is an Integer, so each Double result stored in it is rounded to a whole number
            ' before it is used as a limit.
            Dim i As Integer = 0

            ' The job score from Calc_Emtiaz_Shoghl is scaled by the percentage. For example, a
            ' score of 2000 with NumDarsadZarib at 80 gives 2000 * 80 * 0.01 = 1600.
            i = ClsGlobal.Calc_Emtiaz_Shoghl(16, ClsGlobal._Rotbe.Aali, ClsGlobal._RotbeHerfei.Aali, ClsGlobal._Rasteh.Farhangi, 5, txtDtStart.Text, ClsGlobal._Course._Ebtedai _
                                                                , False, 0, cmbPost_Maghamat.SelectedValue, cmbTypeHokm.SelectedValue, False) * Convert.ToDouble(NumDarsadZarib.Value) * 0.01

            ' Both values are clamped before the new maximum is set. NumEmtiazShaghel is reduced
            ' to 75% of the cap, but only when the job score itself had to be reduced.
            If NumEmtiazShoghl.Value > i Then
                NumEmtiazShoghl.Value = i

                If Convert.ToDouble(NumEmtiazShaghel.Value) > (0.75 * i) Then
                    NumEmtiazShaghel.Value = 0.75 * i
                End If

            End If

            NumEmtiazShoghl.Maximum = i

            ' When no order type is selected, NumEmtiazShaghel keeps whatever maximum it already
            ' had.
            If cmbTypeHokm.SelectedIndex <> -1 Then
                If Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue) Then

                    ' With a real order type selected, the allowance may reach 75% of the
                    ' management extra plus the job score cap. For example, 400 + 1600 gives 1500.
                    NumEmtiazShaghel.Maximum = 0.75 * Convert.ToDouble(NumEmtiazFogholadeModiriat.Value + NumEmtiazShoghl.Maximum)
                Else

                    ' A DBNull or Nothing selection falls back to 75% of the job score cap alone.
                    NumEmtiazShaghel.Maximum = 0.75 * i
                End If
            End If


            ' Repeats the steps above for the _Hokm fields. The post comes from
            ' cmbPost_Maghamat_Hokm, the type argument is 0 and the last flag is True.
            i = ClsGlobal.Calc_Emtiaz_Shoghl(16, ClsGlobal._Rotbe.Aali, ClsGlobal._RotbeHerfei.Aali, ClsGlobal._Rasteh.Farhangi, 5, txtDtStart.Text, ClsGlobal._Course._Ebtedai _
                                                                , False, 0, cmbPost_Maghamat_Hokm.SelectedValue, 0, True) * Convert.ToDouble(NumDarsadZarib.Value) * 0.01


            If NumEmtiazShoghl_Hokm.Value > i Then
                NumEmtiazShoghl_Hokm.Value = i

                If Convert.ToDouble(NumEmtiazShaghel_Hokm.Value) > (0.75 * i) Then
                    NumEmtiazShaghel_Hokm.Value = 0.75 * i
                End If

            End If

            NumEmtiazShoghl_Hokm.Maximum = i

            If cmbTypeHokm.SelectedIndex <> -1 Then
                If Not IsDBNull(cmbTypeHokm.SelectedValue) And Not IsNothing(cmbTypeHokm.SelectedValue) Then
                    NumEmtiazShaghel_Hokm.Maximum = 0.75 * Convert.ToDouble(NumEmtiazFogholadeModiriat_Hokm.Value + NumEmtiazShoghl_Hokm.Maximum)
                Else
                    NumEmtiazShaghel_Hokm.Maximum = 0.75 * i
                End If
            End If

            ' VB gives And a higher precedence than Or, so this reads (year 1398 and month 12 or
            ' later) or year 1399 and later.
            If CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 Then
                ' When the order type equals _band_j_made_9_takalofat, the full 100% is used;
                ' otherwise NumDarsadZarib applies. For example, from 1398/12 at 80%, 1560 * 80 *
                ' 0.01 = 1248.
                i = 1560 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            Else
                i = 1040 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            End If

            If NumEmtiazKhGang.Value > i Then
                NumEmtiazKhGang.Value = i
            End If

            NumEmtiazKhGang.Maximum = i



            If CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 Then
                i = 1560 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            Else
                i = 1040 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            End If


            If NumEmtiazKhGang_Hokm.Value > i Then
                NumEmtiazKhGang_Hokm.Value = i
            End If

            NumEmtiazKhGang_Hokm.Maximum = i


            ' Uses the same date split and the same percentage rule, with 1200 from 1398/12 onward
            ' and 800 before it.
            If CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 Then
                i = 1200 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            Else
                i = 800 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            End If

            If NumFogholAdeNeshanhaiDolai.Value > i Then
                NumFogholAdeNeshanhaiDolai.Value = i
            End If


            NumFogholAdeNeshanhaiDolai.Maximum = i


            If CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 Then
                i = 1200 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            Else
                i = 800 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            End If

            If NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value > i Then
                NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value = i
            End If


            NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Maximum = i



            ' Uses the same date split, with 2250 from 1398/12 onward and 1500 before it.
            If CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 Then
                i = 2250 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            Else
                i = 1500 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            End If


            ' Only the plain Isargari value is clamped here, but both the plain and the _Hokm
            ' field receive the same maximum.
            If NumEmtiazFogholadeIsargari.Value > i Then
                NumEmtiazFogholadeIsargari.Value = i
            End If

            NumEmtiazFogholadeIsargari_Hokm.Maximum = i
            NumEmtiazFogholadeIsargari.Maximum = i

            If CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 Then
                i = 1500 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            Else
                i = 1000 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            End If

            ' The four branches cover every month of every year. Dates before 1398/07 get 2000,
            ' and from 1398/07 onward get 3000, each scaled by the percentage; the figure computed
            ' just above is replaced in every case.
            If CInt(txtDtStart.Text.Substring(0, 4)) < 1394 Or CInt(txtDtStart.Text.Substring(0, 4)) = 1394 And CInt(txtDtStart.Text.Substring(5, 2)) < 7 Then
                i = 2000 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1394 And CInt(txtDtStart.Text.Substring(5, 2)) > 6 Or CInt(txtDtStart.Text.Substring(0, 4)) < 1398 Or CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) < 7 Then
                i = 2000 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) > 6 And CInt(txtDtStart.Text.Substring(5, 2)) < 12 Then
                i = 3000 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 Then
                i = 3000 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            End If


            ' Only the plain value is clamped, but both the plain and the _Hokm field get the cap.
            If NumEmtiazFogholAdeShoghl.Value > i Then
                NumEmtiazFogholAdeShoghl.Value = i
            End If

            NumEmtiazFogholAdeShoghl.Maximum = i

            NumEmtiazFogholAdeShoghl_Hokm.Maximum = i

            ' Family allowance limit. It is 810 before 1398/12, 1215 up to 1401/06 and 3645 for
            ' 1401/07 to 1401/12, each scaled by the percentage. From 1402 on, fixed amounts apply
            ' that ignore the percentage.
            If txtDtStart.Text.Substring(0, 4) < 1398 Or CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) < 12 Then
                i = 810 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 And CInt(txtDtStart.Text.Substring(0, 4)) <= 1400 Or CInt(txtDtStart.Text.Substring(0, 4)) = 1401 And CInt(txtDtStart.Text.Substring(5, 2)) <= 6 Then
                i = 1215 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1401 And CInt(txtDtStart.Text.Substring(5, 2)) >= 7 Then
                i = 3645 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1402 Then
                ' Earlier branches have already caught every year up to 1401, so this fixed amount
                ' applies to 1402 only.
                i = 2280
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) < 1404 Then
                ' Reached only for 1403, because 1402 and earlier are handled above.
                i = 3770
            Else
                ' For 1404 and later, the ClsGlobal flag chooses between the two amounts. The
                ' 4712.5 case is rounded to even when stored in i, giving 4712.
                i = IIf(ClsGlobal._Add_30_Darsad_Aele_Olad_1404, 4712.5, 3625)
            End If

            NumEmtiazAeleMandi.Maximum = i
            NumEmtiazAeleMandi_Hokm.Maximum = i

            ' Child allowance limit, built as a scaled per-unit amount times 20. For example, 315
            ' at 100% gives 315 * 20 = 6300.
            If txtDtStart.Text.Substring(0, 4) < 1398 Or CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) < 12 Then
                i = 210 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * 20
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1398 And CInt(txtDtStart.Text.Substring(5, 2)) >= 12 Or CInt(txtDtStart.Text.Substring(0, 4)) >= 1399 And CInt(txtDtStart.Text.Substring(0, 4)) <= 1400 Then
                i = 315 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * 20
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1401 Then
                i = 945 * IIf(Not IsDBNull(cmbTypeHokm.SelectedValue) AndAlso cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._band_j_made_9_takalofat, 100, NumDarsadZarib.Value) * 0.01 * 20
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) = 1402 Then
                i = 21000
            ElseIf CInt(txtDtStart.Text.Substring(0, 4)) < 1404 Then
                i = 45212
            Else
                ' Multiplication binds before addition, so this is 5934 plus 18 units. With the
                ' flag set, that is 5934 + 3857 * 18 = 75360; without it, 5934 + 2967 * 18 =
                ' 59340.
                i = 5934 + IIf(ClsGlobal._Add_30_Darsad_Aele_Olad_1404, 3857, 2967) * 18
            End If

            NumEmtiazOlad.Maximum = i
            NumEmtiazOlad_Hokm.Maximum = i


            ' _Date_Max is formatted as a date with _Dt_Seplator, and its first four characters
            ' become the year limit. A _Date_Max of 0 gives 1300.
            NumSal.Maximum = If(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)).ToString.Substring(0, 4)
            ' The lowest year that can be chosen is 1390.
            NumSal.Minimum = 1390


            ' From 1401/07 onward the repair allowance may reach 3000. Before that, both fields
            ' are set to 0 and locked at a maximum of 0.
            If CInt(txtDtStart.Text.Substring(0, 4)) = 1401 And CInt(txtDtStart.Text.Substring(5, 2)) >= 7 Or CInt(txtDtStart.Text.Substring(0, 4)) > 1401 Then
                NumEmtiazTarmim.Maximum = 3000
                NumEmtiazTarmim_Hokm.Maximum = 3000
            Else
                ' Values are zeroed first, so no earlier entry is left behind when the fields are
                ' locked at 0.
                NumEmtiazTarmim.Value = 0
                NumEmtiazTarmim_Hokm.Value = 0
                NumEmtiazTarmim.Maximum = 0
                NumEmtiazTarmim_Hokm.Maximum = 0
            End If

            ' Allows 9500 from 1403/06 onward, for any year after 1403, and on the single day
            ' 1403/05/03. Other days of month 05 in 1403 fall into the zeroing branch.
            If CInt(txtDtStart.Text.Substring(0, 4)) = 1403 And CInt(txtDtStart.Text.Substring(5, 2)) >= 6 Or CInt(txtDtStart.Text.Substring(0, 4)) = 1403 And CInt(txtDtStart.Text.Substring(5, 2)) = 5 And CInt(txtDtStart.Text.Substring(8, 2)) = 3 Or CInt(txtDtStart.Text.Substring(0, 4)) > 1403 Then
                NumEmtiazFogholadeTakhassosi.Maximum = 9500
                NumEmtiazFogholadeTakhassosi_Hokm.Maximum = 9500
            Else
                NumEmtiazFogholadeTakhassosi.Value = 0
                NumEmtiazFogholadeTakhassosi_Hokm.Value = 0
                NumEmtiazFogholadeTakhassosi.Maximum = 0
                NumEmtiazFogholadeTakhassosi_Hokm.Maximum = 0
            End If

            ' From 1405 onward this allowance may range from 0 to 25000. For earlier years it is
            ' cleared and locked at 0.
            If CInt(txtDtStart.Text.Substring(0, 4)) >= 1405 Then
                NumEmtiazFogholadeKhas.Maximum = 25000
                NumEmtiazFogholadeKhas_Hokm.Maximum = 25000
                NumEmtiazFogholadeKhas.Minimum = 0
                NumEmtiazFogholadeKhas_Hokm.Minimum = 0
            Else
                NumEmtiazFogholadeKhas.Value = 0
                NumEmtiazFogholadeKhas_Hokm.Value = 0
                NumEmtiazFogholadeKhas.Maximum = 0
                NumEmtiazFogholadeKhas_Hokm.Maximum = 0
            End If

            ' This limit does not depend on the date or the percentage, but it is still set only
            ' when the date validates.
            NumEmtiazFogholadeMashaghelKhadamati.Maximum = 9816
            NumEmtiazFogholadeMashaghelKhadamati_Hokm.Maximum = 9816

        End If

    End Sub


End Class
