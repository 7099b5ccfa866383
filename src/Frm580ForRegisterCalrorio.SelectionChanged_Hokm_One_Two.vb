' Fills the form's detail controls from whichever row is current in one of three grids: grdinfo,
' grdInfoOne and GrdinfoTwo. Each grid has its own SelectionChanged handler and its own set of
' target controls. The handlers share no state apart from the controls they write and
' ClsGlobal._Dt_Seplator, which they use to split stored dates. Cells are read by column name, so
' each grid's columns must carry exactly these names. Dates are rebuilt as separator-free digit
' strings, and null cells show as "0" or as an empty string depending on the field.
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time grdinfo's current row changes. It copies that row's dates, ranking and post
    ''' fields and amount columns into the controls, overwriting whatever the previously selected
    ''' row left there.
    ''' </summary>
    Private Sub grdinfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdinfo.SelectionChanged
        ' When there is no current row nothing is written, so every control keeps the values of
        ' the last row shown.
        If Not IsNothing(grdinfo.CurrentRow) And Not IsDBNull(grdinfo.CurrentRow) Then
            Dim dt1, dt2 As String
            With grdinfo.CurrentRow
                'Tarikh Shoro
                If Not IsDBNull(.Cells("Dtstart").Value) Then
                    ' The date is taken as display text and split on ClsGlobal._Dt_Seplator. Parts
                    ' 0, 1 and 2 are joined with no separator, so the text must split into at
                    ' least three parts.
                    dt1 = .Cells("Dtstart").Text
                    ' Only the total length decides whether "13" is prepended; part widths are not
                    ' checked. With a slash separator, "99/1/2" (six characters) becomes
                    ' "13"+"99"+"1"+"2" = "139912", while "1399/05/12" (ten characters) takes the
                    ' Else branch and becomes "13990512".
                    If dt1.Length = 6 Then
                        TxtDtStart.Text = "13" & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                             & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                             & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    Else
                        TxtDtStart.Text = dt1.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                           & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                           & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    End If
                Else
                    ' Clearing on null keeps the previous row's start date from lingering in the
                    ' box.
                    TxtDtStart.Text = String.Empty
                End If
                'Tarikh Payan
                If Not IsDBNull(.Cells("DtEnd").Value) Then
                    ' The end date follows the same six-character rule and "13" prefix as the
                    ' start date above.
                    dt2 = .Cells("DtEnd").Text
                    If dt2.Length = 6 Then
                        TxtDtEnd.Text = "13" & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                             & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                             & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    Else
                        TxtDtEnd.Text = dt2.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                           & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                           & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    End If
                Else
                    TxtDtEnd.Text = String.Empty
                End If

                If IsDBNull(.Cells("Per").Value) Then
                    ' Fields like this fall back to the text "0" on null, while RotbeShoghli, Post
                    ' and the dates fall back to an empty string. A non-null Value is assigned
                    ' straight to the String property through implicit conversion.
                    TxtPer.Text = 0.ToString
                Else
                    TxtPer.Text = .Cells("Per").Value
                End If

                If IsDBNull(.Cells("RotbeShoghli").Value) Then
                    TxtRotbeHokm.Text = String.Empty
                Else
                    TxtRotbeHokm.Text = .Cells("RotbeShoghli").Text
                End If

                If IsDBNull(.Cells("Tabaghe").Value) Then
                    TxtTabagheHokm.Text = 0.ToString
                Else
                    TxtTabagheHokm.Text = .Cells("Tabaghe").Text
                End If


                If IsDBNull(.Cells("Rank").Value) Then
                    TxtRankHokm.Text = 0.ToString
                Else
                    TxtRankHokm.Text = .Cells("Rank").Text
                End If

                If IsDBNull(.Cells("Post").Value) Then
                    TxtPostHokm.Text = String.Empty
                Else
                    TxtPostHokm.Text = .Cells("Post").Text
                End If

                If IsDBNull(.Cells("CodePost_Calrorio").Value) Then
                    ' On null only the combo's Text is cleared. A non-null code selects by
                    ' SelectedValue, so the combo's value list must contain that code for the
                    ' selection to change.
                    CmbCodePost_Calrorio_Hokm.Text = String.Empty
                Else
                    CmbCodePost_Calrorio_Hokm.SelectedValue = .Cells("CodePost_Calrorio").Value
                End If

                ' The Replace turns the name into "Post_Calrorio", so this combo reads a different
                ' column from the code combo above.
                If IsDBNull(.Cells("CodePost_Calrorio".Replace("Code", "")).Value) Then
                    ' On null the combo's Text is cleared; otherwise the Post_Calrorio value picks
                    ' the item by SelectedValue.
                    CmbPost_Calrorio_Hokm.Text = String.Empty
                Else
                    CmbPost_Calrorio_Hokm.SelectedValue = .Cells("CodePost_Calrorio".Replace("Code", "")).Value
                End If

                If IsDBNull(.Cells("Shoghl").Value) Then
                    ' Shoghl and the amount columns that follow all use the same rule: null shows
                    ' "0", otherwise the cell's Value is copied as is.
                    TxtShoghl.Text = 0.ToString
                Else
                    TxtShoghl.Text = .Cells("Shoghl").Value
                End If


                If IsDBNull(.Cells("FogholadeModiriat").Value) Then
                    TxtFogholadeModiriat.Text = 0.ToString
                Else
                    TxtFogholadeModiriat.Text = .Cells("FogholadeModiriat").Value
                End If
                If IsDBNull(.Cells("Shaghel").Value) Then
                    TxtShaghel.Text = 0.ToString
                Else
                    TxtShaghel.Text = .Cells("Shaghel").Value
                End If


                ' TafavotTatbigh and TafavotTatbigh_J_1_B_Alef_T_12 further down are separate
                ' columns feeding separate boxes.
                If IsDBNull(.Cells("TafavotTatbigh").Value) Then
                    TxtTafavotTatbigh.Text = 0.ToString
                Else
                    TxtTafavotTatbigh.Text = .Cells("TafavotTatbigh").Value
                End If

                If IsDBNull(.Cells("FogholadeIsarGari").Value) Then
                    TxtFogholadeIsargari.Text = 0.ToString
                Else
                    TxtFogholadeIsargari.Text = .Cells("FogholadeIsarGari").Value
                End If
                If IsDBNull(.Cells("KhGang").Value) Then
                    TxtKhGang.Text = 0.ToString
                Else
                    TxtKhGang.Text = .Cells("KhGang").Value
                End If

                If IsDBNull(.Cells("FogholAdeNeshanhaiDolai").Value) Then
                    TxtFogholadeNeshanDolati.Text = 0.ToString
                Else
                    TxtFogholadeNeshanDolati.Text = .Cells("FogholAdeNeshanhaiDolai").Value
                End If

                If IsDBNull(.Cells("FogholadeShoghl").Value) Then
                    TxtFogholadeShoghl.Text = 0.ToString
                Else
                    TxtFogholadeShoghl.Text = .Cells("FogholadeShoghl").Value
                End If

                If IsDBNull(.Cells("FogholadeSakhtiKar").Value) Then
                    TxtFogholadeSakhtiKar.Text = 0.ToString
                Else
                    TxtFogholadeSakhtiKar.Text = .Cells("FogholadeSakhtiKar").Value
                End If

                If IsDBNull(.Cells("Tarmim").Value) Then
                    TxtTarmim.Text = 0.ToString
                Else
                    TxtTarmim.Text = .Cells("Tarmim").Value
                End If

                If IsDBNull(.Cells("FogholadeTakhassosi").Value) Then
                    TxtFogholadeTakhassosi.Text = 0.ToString
                Else
                    TxtFogholadeTakhassosi.Text = .Cells("FogholadeTakhassosi").Value
                End If

                If IsDBNull(.Cells("TafavotTatbigh_J_1_B_Alef_T_12").Value) Then
                    TxtTafavotTatbigh_J_1_B_Alef_T_12.Text = 0.ToString
                Else
                    TxtTafavotTatbigh_J_1_B_Alef_T_12.Text = .Cells("TafavotTatbigh_J_1_B_Alef_T_12").Value
                End If
                ' Dolati ya ghayere dolati
                If IsDBNull(.Cells("FogholadeTakhassosi").Value) Then
                    ' This repeats the FogholadeTakhassosi read from just above, using the same
                    ' column and the same target, so the box ends with the same value either way.
                    TxtFogholadeTakhassosi.Text = 0.ToString
                Else
                    TxtFogholadeTakhassosi.Text = .Cells("FogholadeTakhassosi").Value
                End If
                If IsDBNull(.Cells("Vige").Value) Then
                    TxtVige.Text = 0.ToString
                Else
                    TxtVige.Text = .Cells("Vige").Value
                End If
                If IsDBNull(.Cells("Tadil").Value) Then
                    TxtTadil.Text = 0.ToString
                Else
                    TxtTadil.Text = .Cells("Tadil").Value
                End If


                ' The column TafavotBandYe98 feeds TxtBandYe. The names differ, so a search for
                ' one will not find the other.
                If IsDBNull(.Cells("TafavotBandYe98").Value) Then
                    TxtBandYe.Text = 0.ToString
                Else
                    TxtBandYe.Text = .Cells("TafavotBandYe98").Value
                End If

                If IsDBNull(.Cells("FogholadeRotbeBandi").Value) Then
                    TxtFogholadeRotbeBandi.Text = 0.ToString
                Else
                    TxtFogholadeRotbeBandi.Text = .Cells("FogholadeRotbeBandi").Value
                End If
                If IsDBNull(.Cells("MSum").Value) Then
                    ' MSum is copied as stored, not summed from the amount boxes filled above.
                    TxtMsum.Text = 0.ToString
                Else
                    TxtMsum.Text = .Cells("MSum").Value
                End If
            End With

        End If
    End Sub
    'grdInfoOne 

    Private Sub grdinfoOne_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdInfoOne.SelectionChanged
        ' Copies the current grdInfoOne row into the TxtOne_ controls: a description, start and
        ' end dates, a years/months/days span and a second span in the Bime fields. As with
        ' grdinfo, nothing is written when there is no current row.
        If Not IsNothing(grdInfoOne.CurrentRow) And Not IsDBNull(grdInfoOne.CurrentRow) Then
            Dim dt1, dt2 As String
            With grdInfoOne.CurrentRow

                ' The description is written first because the check below reads it back from
                ' TxtOne_Sharhe rather than from the cell. A null description becomes "0", which
                ' cannot contain the literal, so the dates are then filled.
                If IsDBNull(.Cells("Sharhe_TbOne").Value) Then
                    TxtOne_Sharhe.Text = 0.ToString
                Else
                    TxtOne_Sharhe.Text = .Cells("Sharhe_TbOne").Value
                End If
                ' Dates are refreshed only when the description lacks the Persian literal. Both
                ' sides pass through ClsGlobal._FixFarsi_Hokm so they are compared in the same
                ' form. When the literal is present, TxtOne_DtStart and TxtOne_DtEnd are neither
                ' filled nor cleared and keep the previous row's dates.
                If ClsGlobal._FixFarsi_Hokm(TxtOne_Sharhe.Text).Contains(ClsGlobal._FixFarsi_Hokm("ارفاقی")) = False Then
                    'Tarikh Shoro
                    If Not IsDBNull(.Cells("StartDate_TbOne").Value) Then
                        dt1 = .Cells("StartDate_TbOne").Text
                        ' This uses the same six-character "13" prefix rule as
                        ' grdinfo_SelectionChanged: a six-character text gets "13" in front of its
                        ' joined parts, and any other length is joined as is.
                        If dt1.Length = 6 Then
                            TxtOne_DtStart.Text = "13" & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                                 & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                                 & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                        Else
                            TxtOne_DtStart.Text = dt1.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                               & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                               & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                        End If
                    Else
                        TxtOne_DtStart.Text = String.Empty
                    End If
                    'Tarikh Payan
                    If Not IsDBNull(.Cells("EndDate_TbOne").Value) Then
                        ' The end date is handled the same way and is skipped together with the
                        ' start date when the literal is found.
                        dt2 = .Cells("EndDate_TbOne").Text
                        If dt2.Length = 6 Then
                            TxtOne_DtEnd.Text = "13" & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                                 & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                                 & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                        Else
                            TxtOne_DtEnd.Text = dt2.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                               & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                               & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                        End If
                    Else
                        TxtOne_DtEnd.Text = String.Empty
                    End If
                End If
                ' Years and days are taken from the cell Text and months from its Value. A null in
                ' any of them shows as "0".
                If IsDBNull(.Cells("Years_TbOne").Value) Then
                    TxtOne_Sal.Text = 0.ToString
                Else
                    TxtOne_Sal.Text = .Cells("Years_TbOne").Text
                End If
                If IsDBNull(.Cells("Month_TbOne").Value) Then
                    TxtOne_Mah.Text = 0.ToString
                Else
                    TxtOne_Mah.Text = .Cells("Month_TbOne").Value
                End If
                If IsDBNull(.Cells("Days_TbOne").Value) Then
                    TxtOne_Roz.Text = 0.ToString
                Else
                    TxtOne_Roz.Text = .Cells("Days_TbOne").Text
                End If


                ' The Bime group repeats the years/months/days pattern for a second span and is
                ' filled whatever the description contains.
                If IsDBNull(.Cells("SharheBime_TbOne").Value) Then
                    TxtOne_SharheBime.Text = 0.ToString
                Else
                    TxtOne_SharheBime.Text = .Cells("SharheBime_TbOne").Value
                End If
                If IsDBNull(.Cells("YearsBime_TbOne").Value) Then
                    TxtOne_SalBime.Text = 0.ToString
                Else
                    TxtOne_SalBime.Text = .Cells("YearsBime_TbOne").Text
                End If


                If IsDBNull(.Cells("MonthsBime_TbOne").Value) Then
                    TxtOne_MahBime.Text = 0.ToString
                Else
                    TxtOne_MahBime.Text = .Cells("MonthsBime_TbOne").Value
                End If


                If IsDBNull(.Cells("DaysBime_TbOne").Value) Then
                    TxtOne_RozBime.Text = 0.ToString
                Else
                    TxtOne_RozBime.Text = .Cells("DaysBime_TbOne").Text
                End If


            End With
        End If
    End Sub
    'grdinfoTwo 
    Private Sub grdinfoTwo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoTwo.SelectionChanged
        ' Handles GrdinfoTwo like grdInfoOne, but with no description check, so the dates are
        ' always refreshed or cleared.
        If Not IsNothing(GrdinfoTwo.CurrentRow) And Not IsDBNull(GrdinfoTwo.CurrentRow) Then
            Dim dt1, dt2 As String
            With GrdinfoTwo.CurrentRow
                'Tarikh Shoro
                If Not IsDBNull(.Cells("StartDate_TbTwo").Value) Then
                    dt1 = .Cells("StartDate_TbTwo").Text
                    ' A six-character date gets "13" prepended, as in the other two handlers.
                    If dt1.Length = 6 Then
                        TxtTwo_DtStart.Text = "13" & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                             & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                             & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    Else
                        TxtTwo_DtStart.Text = dt1.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                           & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                           & dt1.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    End If
                Else
                    TxtTwo_DtStart.Text = String.Empty
                End If
                'Tarikh Payan
                If Not IsDBNull(.Cells("EndDate_TbTwo").Value) Then
                    dt2 = .Cells("EndDate_TbTwo").Text
                    If dt2.Length = 6 Then
                        TxtTwo_DtEnd.Text = "13" & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                             & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                             & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    Else
                        TxtTwo_DtEnd.Text = dt2.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString _
                                           & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString _
                                           & dt2.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString
                    End If
                Else
                    TxtTwo_DtEnd.Text = String.Empty
                End If

                ' Unlike grdInfoOne, the description is read after the dates and has no effect on
                ' them.
                If IsDBNull(.Cells("Sharhe_TbTwo").Value) Then
                    TxtTwo_Sharhe.Text = 0.ToString
                Else
                    TxtTwo_Sharhe.Text = .Cells("Sharhe_TbTwo").Value
                End If

                If IsDBNull(.Cells("Years_TbTwo").Value) Then
                    TxtTwo_Sal.Text = 0.ToString
                Else
                    TxtTwo_Sal.Text = .Cells("Years_TbTwo").Text
                End If
                ' The column here is Months_TbTwo, plural, while the grdInfoOne handler reads
                ' Month_TbOne.
                If IsDBNull(.Cells("Months_TbTwo").Value) Then
                    TxtTwo_Mah.Text = 0.ToString
                Else
                    TxtTwo_Mah.Text = .Cells("Months_TbTwo").Value
                End If
                If IsDBNull(.Cells("Days_TbTwo").Value) Then
                    TxtTwo_Roz.Text = 0.ToString
                Else
                    TxtTwo_Roz.Text = .Cells("Days_TbTwo").Text
                End If


            End With
        End If
    End Sub

End Class
