' Handles toolbar commands and control events of FrmStage580. The add command does several steps
' in order. It fetches the person's rows through ClsTbDBedehiKosorAccess. After confirmation it
' may clear existing table-four rows through ClsTbFourAccess. It then groups the fetched rows by
' ID_TbHBedehiKosor, folds each group into one ClsTbFour.InfoTable, inserts it, and reloads grid
' four. The two 502 commands rebuild history data only while the form is in insert or edit state,
' and always end with _Set_Period. The remaining handlers select a control's content on focus, or
' set BtnEdit and BtnDelete, which all five grid handlers share, from the grid's current row.
Imports Janus.Windows
Imports Janus.Windows.GridEX

Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

#Region " Event for Form "
    ''' <summary>
    ''' Builds table-four rows from the fetched records, one row per ID_TbHBedehiKosor group. If
    ''' grid four already has rows and nothing is fetched, the method returns without deleting,
    ''' inserting or reloading anything.
    ''' </summary>
    Private Sub BtnAddBedehi_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnAddBedehi.Click
        ' The search criteria are the current person (_Nserial), the form-580 selection mode,
        ' not-logged rows and status 1.
        Dim Info_For_SelectBedehi As New ClsTbDBedehiKosorView.infoTable
        With Info_For_SelectBedehi
            ._ID_TBPrs = _Nserial
            ._Selected = ClsTbDBedehiKosorView._Selected._For_Bedehi_Form580
            ._Selection = ClsTbDBedehiKosorView.Selection.NotLogged
            ._Status = 1
        End With
        Dim TbBede10 As ClsTbDBedehiKosorView = New ClsTbDBedehiKosorAccess()._SearchView(Info_For_SelectBedehi, Nothing, Nothing)

        ' This flag gates the whole insert pass. It is True at once when grid four is empty.
        ' Otherwise it becomes True only when records were fetched, the user answers Yes, and the
        ' delete of the existing rows reports success.
        Dim CheckDeleteTable As Boolean = False
        If GrdinfoFour.RecordCount = 0 Then
            ' اگر در حکم جدول شماره چهار نداشتیم                        
            CheckDeleteTable = True
        Else ' سوال

            If (TbBede10.Rows.Count = 0) Then
            Else
                If MessageBox.Show("در سیستم برای پرسنل مورد نظر بدهی كسور صادر گردیده است .آیا می خواهید این اطلاعات به جدول اضافه شود؟", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                    ' Existing rows for _Nserial_TbH580 and _Var_Type_For_Form are removed before
                    ' new ones are added. A False result skips both the inserts and the reload.
                    CheckDeleteTable = New ClsTbFourAccess()._Delete_TBH580(_Nserial_TbH580, _Var_Type_For_Form)
                End If
            End If
        End If

        If CheckDeleteTable Then
            If TbBede10.Rows.Count = 0 Then
            Else
                Dim DView As New DataView
                DView.Table = TbBede10

                ' Sorting on the group id first keeps each group's rows next to each other. Within
                ' a group, Mabna and DtStart ascending put the earliest start first and the latest
                ' row last.
                DView.Sort = "ID_TbHBedehiKosor,Mabna asc ,DtStart asc"
                ' IndexCounter is the total row count taken before any filter is set, and
                ' SelectedRow walks that unfiltered sorted order.
                Dim IndexCounter As Integer = DView.Count
                Dim SelectedRow As Integer = 0
                ' Each pass handles one group. SelectedRow moves forward inside the For loop by
                ' the group's row count, so it lands on the first row of the next group. Example:
                ' sorted ids 7,7,7,9 → the first pass filters id 7 (3 rows) and SelectedRow goes
                ' 0→3; the second pass reads row 3 (id 9), goes 3→4, and the loop ends.
                While SelectedRow < IndexCounter

                    Dim objTbFour As New ClsTbFour.InfoTable
                    With objTbFour
                        ._Id_TbPrs = _Nserial
                        ._ID_TbH580 = _Nserial_TbH580
                        ._ID_TbUser = ClsGlobal._CurrentUser
                    End With


                    ' The filter must be cleared before reading DView.Item(SelectedRow), because
                    ' that index refers to the full sorted view, not to the previous group's
                    ' filtered rows. A DBNull group id is filtered as 0.
                    DView.RowFilter = String.Empty
                    DView.RowFilter = "ID_TbHBedehiKosor=" & IIf(IsDBNull(DView.Item(SelectedRow).Item("ID_TbHBedehiKosor")), 0, DView.Item(SelectedRow).Item("ID_TbHBedehiKosor"))

                    ' Under the filter, item 0 is the group's first row. The start date comes from
                    ' it, while the end date and certificate number and date come from the group's
                    ' last row.
                    If (Not IsDBNull(DView.Item(0).Item("DtStart"))) Then
                        objTbFour._StartDate = DView.Item(0).Item("DtStart")
                    End If
                    If (Not IsDBNull(DView.Item(DView.Count - 1).Item("DtEnd"))) Then
                        objTbFour._EndDate = DView.Item(DView.Count - 1).Item("DtEnd")
                    End If
                    If (Not IsDBNull(DView.Item(DView.Count - 1).Item("Sn_Govahi"))) Then
                        objTbFour._SnMadrak = DView.Item(DView.Count - 1).Item("Sn_Govahi")
                    End If
                    If (Not IsDBNull(DView.Item(DView.Count - 1).Item("Dt_Sodor_Govahi"))) Then
                        objTbFour._DtMadrak = DView.Item(DView.Count - 1).Item("Dt_Sodor_Govahi")
                    End If

                    ' A DBNull Type_Bedhi is read as 0 before the comparison. This branch reads
                    ' Mabna, Sahm_Mostakhdem and the plain sal/mah/roz columns; the other branch
                    ' reads Mabna_TbFi, Sum_Bedehi and the *_TbDBedehiKosor columns.
                    If IIf(IsDBNull(DView.Item(DView.Count - 1).Item("Type_Bedhi")), 0, DView.Item(DView.Count - 1).Item("Type_Bedhi")) = ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid Then
                        'ارفاقی جانبازان و فرزندان شهداء هست
                        If (Not IsDBNull(DView.Item(DView.Count - 1).Item("Mabna"))) Then
                            objTbFour._MabKsr = DView.Item(DView.Count - 1).Item("Mabna")
                        End If
                        If (Not IsDBNull(DView.Item(DView.Count - 1).Item("Sahm_Mostakhdem"))) Then
                            objTbFour._Bedhi = DView.Item(DView.Count - 1).Item("Sahm_Mostakhdem")
                        End If
                        ' Adds the years, months and days of every row in the group without
                        ' carrying over; normalization happens after both branches. The
                        ' description joined here is replaced by a fixed text right after the
                        ' loop.
                        For index As Integer = 0 To DView.Count - 1
                            If (Not IsDBNull(DView.Item(index).Item("Type"))) Then
                                objTbFour._Sharhe &= ClsGlobal.GetString_TypeGovahiBedehiKosor(DView.Item(index).Item("Type"), False) & " و "
                            End If
                            If (Not IsDBNull(DView.Item(index).Item("sal"))) Then
                                objTbFour._Years += DView.Item(index).Item("sal")
                            End If
                            If (Not IsDBNull(DView.Item(index).Item("mah"))) Then
                                objTbFour._Months += DView.Item(index).Item("mah")
                            End If
                            If (Not IsDBNull(DView.Item(index).Item("roz"))) Then
                                objTbFour._Days += DView.Item(index).Item("roz")
                            End If

                            SelectedRow += 1
                        Next
                        objTbFour._Update_Years = ClsGlobal._Updated._Yes
                        objTbFour._Update_Months = ClsGlobal._Updated._Yes
                        objTbFour._Update_Days = ClsGlobal._Updated._Yes
                        objTbFour._Sharhe = "ارفاقی جانبازان و فرزندان شهداء"

                        ' For this type, the form's hire-date text and _DtEjra_Global replace the
                        ' dates taken from the group's rows.
                        objTbFour._StartDate = Me.txtDtEstekhdam.Text
                        objTbFour._EndDate = _DtEjra_Global

                    Else
                        ' غیر از ارفاقی جانبازان و فرزندان شهداء هست  
                        If (Not IsDBNull(DView.Item(DView.Count - 1).Item("Mabna_TbFi"))) Then
                            objTbFour._MabKsr = DView.Item(DView.Count - 1).Item("Mabna_TbFi")
                        End If

                        If (Not IsDBNull(DView.Item(DView.Count - 1).Item("Sum_Bedehi"))) Then
                            objTbFour._Bedhi = DView.Item(DView.Count - 1).Item("Sum_Bedehi")
                        End If

                        ' Accumulates the same way as the other branch. Here the joined type names
                        ' are kept only when no fixed description is chosen below.
                        For index As Integer = 0 To DView.Count - 1
                            If (Not IsDBNull(DView.Item(index).Item("Type"))) Then
                                objTbFour._Sharhe &= ClsGlobal.GetString_TypeGovahiBedehiKosor(DView.Item(index).Item("Type"), False) & " و "
                            End If
                            If (Not IsDBNull(DView.Item(index).Item("sal_TbDBedehiKosor"))) Then
                                objTbFour._Years += DView.Item(index).Item("sal_TbDBedehiKosor")
                            End If
                            If (Not IsDBNull(DView.Item(index).Item("mah_TbDBedehiKosor"))) Then
                                objTbFour._Months += DView.Item(index).Item("mah_TbDBedehiKosor")
                            End If
                            If (Not IsDBNull(DView.Item(index).Item("roz_TbDBedehiKosor"))) Then
                                objTbFour._Days += DView.Item(index).Item("roz_TbDBedehiKosor")
                            End If

                            SelectedRow += 1
                        Next
                        objTbFour._Update_Years = ClsGlobal._Updated._Yes
                        objTbFour._Update_Months = ClsGlobal._Updated._Yes
                        objTbFour._Update_Days = ClsGlobal._Updated._Yes

                        ' The last row's Type_Bedhi selects a fixed description. Erfaghi_Estesnaii
                        ' also replaces the dates in the same way as the other Erfaghi type, while
                        ' the next two types keep the dates taken from the rows.
                        If IIf(IsDBNull(DView.Item(DView.Count - 1).Item("Type_Bedhi")), 0, DView.Item(DView.Count - 1).Item("Type_Bedhi")) = ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii Then
                            objTbFour._Sharhe = "ارفاقی استثنائی"

                            objTbFour._StartDate = Me.txtDtEstekhdam.Text
                            objTbFour._EndDate = _DtEjra_Global

                        ElseIf IIf(IsDBNull(DView.Item(DView.Count - 1).Item("Type_Bedhi")), 0, DView.Item(DView.Count - 1).Item("Type_Bedhi")) = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande Then
                            objTbFour._Sharhe = "ارفاقی حضور داوطلبانه در جبهه های حق علیه باطل"

                        ElseIf IIf(IsDBNull(DView.Item(DView.Count - 1).Item("Type_Bedhi")), 0, DView.Item(DView.Count - 1).Item("Type_Bedhi")) = ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501 Then
                            objTbFour._Sharhe = "(غیررسمی (خدمت نظام وظیفه"

                        ElseIf IIf(IsDBNull(DView.Item(DView.Count - 1).Item("Type_Bedhi")), 0, DView.Item(DView.Count - 1).Item("Type_Bedhi")) = ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght Then
                            objTbFour._Sharhe = "(غیررسمی (حق التدریس پاره وقت"

                        Else
                            ' For any other type, the three-character separator added after the
                            ' last type name is cut off. The joined list is then wrapped in the
                            ' fixed prefix and parentheses.
                            objTbFour._Sharhe = "غیررسمی(" & objTbFour._Sharhe.Remove(objTbFour._Sharhe.Length - 3, 3) & ")"
                        End If
                    End If


                    '-------------- برای تعیین مدرک جدید اگر داشت
                    If IIf(IsDBNull(DView.Item(DView.Count - 1).Item("DtSodor_HBedehiKosor")), String.Empty, DView.Item(DView.Count - 1).Item("DtSodor_HBedehiKosor")) <> String.Empty Then
                        objTbFour._DtVariz = DView.Item(DView.Count - 1).Item("DtSodor_HBedehiKosor")

                        ' Both dates are compared as yyyymmdd numbers built from characters 0–3,
                        ' 5–6 and 8–9, so each string needs separators at index 4 and 7. Example:
                        ' DtVariz 1402/03/01 → 14020301 and EndDate 1402/06/30 → 14020630. If the
                        ' description contains the normalized fixed word, SnMadrak becomes "1" and
                        ' DtVariz moves to the day after EndDate.
                        If ClsGlobal._FixFarsi_Hokm(objTbFour._Sharhe).Contains(ClsGlobal._FixFarsi_Hokm("ارفاقی")) AndAlso objTbFour._DtVariz.Substring(0, 4) * 10000 + objTbFour._DtVariz.Substring(5, 2) * 100 + objTbFour._DtVariz.Substring(8, 2) < objTbFour._EndDate.Substring(0, 4) * 10000 + objTbFour._EndDate.Substring(5, 2) * 100 + objTbFour._EndDate.Substring(8, 2) Then
                            objTbFour._SnMadrak = "1"
                            objTbFour._DtVariz = ClsGlobal._GetDate_After_Add_Day(objTbFour._EndDate, 1)
                        End If
                    End If

                    ' Uses 360-day years and 30-day months. Example: 2 years, 14 months, 45 days →
                    ' 720+420+45 = 1185 days → Floor(1185/360) = 3 years, Floor((1185−1080)/30) =
                    ' 3 months, and 1185 Mod 30 = 15 days.
                    objTbFour._DayToDay = (objTbFour._Years * 360) + (objTbFour._Months * 30) + objTbFour._Days

                    objTbFour._Years = Math.Floor(objTbFour._DayToDay / 360)
                    objTbFour._Months = Math.Floor((objTbFour._DayToDay - objTbFour._Years * 360) / 30)
                    objTbFour._Days = objTbFour._DayToDay Mod 30

                    objTbFour._Update_Years = ClsGlobal._Updated._Yes
                    objTbFour._Update_Months = ClsGlobal._Updated._Yes
                    objTbFour._Update_Days = ClsGlobal._Updated._Yes
                    ' These flags are set after normalization so that every recomputed field, plus
                    ' certificate number, base and amount, is marked for the insert.
                    objTbFour._Update_DayToDay = ClsGlobal._Updated._Yes
                    objTbFour._Update_SnMadrak = ClsGlobal._Updated._Yes
                    objTbFour._Update_MabKsr = ClsGlobal._Updated._Yes
                    objTbFour._Update_Bedhi = ClsGlobal._Updated._Yes

                    ' Tags the row with the form type, which is the same value the earlier delete
                    ' used, so a later delete by that type matches these rows.
                    objTbFour._Type_For_Form_TbFour = _Var_Type_For_Form

                    ' Each group is inserted at once, inside the loop. The returned id is stored
                    ' back on the object.
                    objTbFour._ID_TbFour = New ClsTbFourAccess()._Insert(objTbFour, ClsGlobal._TypeDataBase.None, "")
                End While
            End If
            ' Reloads grid four whenever the insert pass was allowed, even when no rows were
            ' added.
            LoadData(4, True)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds 502 history data by preparing it and then building the history table with True.
    ''' This happens only in insert or edit state, while _Set_Period runs in every state.
    ''' </summary>
    Private Sub BtnAuto502_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnAuto502.Click
        If Me._Form_State = ClsGlobal._state._insert Or Me._Form_State = ClsGlobal._state._Edit Then
            PrepareSavabegh502()
            Me._PrepareTableSavabegh(True)
        End If
        Me._Set_Period()
    End Sub

    ''' <summary>
    ''' Same as the auto command, except that PrepareSavabegh502 is skipped and the history table is
    ''' built with False.
    ''' </summary>
    Private Sub BtnRecPrs502_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRecPrs502.Click
        If Me._Form_State = ClsGlobal._state._insert Or Me._Form_State = ClsGlobal._state._Edit Then
            Me._PrepareTableSavabegh(False)
        End If
        Me._Set_Period()
    End Sub

    ''' <summary>
    ''' Selects the whole combo text on focus so that typing replaces it.
    ''' </summary>
    Private Sub CmbJensiat_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.CmbJensiat.SelectAll()
    End Sub

    Private Sub CmbTaahol_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTaahol.GotFocus
        Me.CmbTaahol.SelectAll()
    End Sub

    ''' <summary>
    ''' One handler serves eight numeric controls through sender, using a late-bound Select over the
    ''' length of the value's string form. Example: a value of 125 gives Select(0, 3).
    ''' </summary>
    Private Sub NumDarman_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumDarman.GotFocus, NumGorohErfaghi.GotFocus, NumGorohTashvighi.GotFocus, NumTabagheTashvighi.GotFocus, NumChildNo.GotFocus, NumRozTajil.GotFocus, NumMahTajil.GotFocus, NumSalTajil.GotFocus
        sender.Select(0, sender.Value.ToString.Length)
    End Sub

    Private Sub NumGorohErfaghi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.NumGorohErfaghi.Select(0, Me.NumGorohErfaghi.Value.ToString.Length)
    End Sub

    Private Sub NumGorohTashvighi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.NumGorohTashvighi.Select(0, Me.NumGorohTashvighi.Value.ToString.Length)
    End Sub

    Private Sub NumMah_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMah.GotFocus
        Me.NumMah.Select(0, Me.NumMah.Value.ToString.Length)
    End Sub

    Private Sub NumMahTajil_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.NumMahTajil.Select(0, Me.NumMahTajil.Value.ToString.Length)
    End Sub

    Private Sub NumRoz_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumRoz.GotFocus
        Me.NumRoz.Select(0, Me.NumRoz.Value.ToString.Length)
    End Sub

    Private Sub NumRozTajil_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.NumRozTajil.Select(0, Me.NumRozTajil.Value.ToString.Length)
    End Sub

    Private Sub NumSalTajil_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.NumSalTajil.Select(0, Me.NumSalTajil.Value.ToString.Length)
    End Sub

    Private Sub NumSanavat_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumSanavat.GotFocus
        Me.NumSanavat.Select(0, Me.NumSanavat.Value.ToString.Length)
    End Sub

    Private Sub numTabagheh_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTabagheh.GotFocus
        Me.numTabagheh.Select(0, Me.numTabagheh.Value.ToString.Length)
    End Sub

    Private Sub NumTabagheTashvighi_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.NumTabagheTashvighi.Select(0, Me.NumTabagheTashvighi.Value.ToString.Length)
    End Sub

    Private Sub TxtAddress_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAddress.GotFocus
        Me.TxtAddress.SelectAll()
    End Sub

    Private Sub TxtCmeli_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TxtCmeli.SelectAll()
    End Sub

    Private Sub TxtCode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TxtCode.SelectAll()
    End Sub

    Private Sub TxtCShobe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.TxtCshobe.SelectAll()
    End Sub

    Private Sub TxtDt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDt.GotFocus
        Me.TxtDt.SelectAll()
    End Sub

    Private Sub txtDtBorn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.txtDtBorn.SelectAll()
    End Sub

    Private Sub txtDtEstekhdam_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDtEstekhdam.GotFocus
        Me.txtDtEstekhdam.SelectAll()
    End Sub

    Private Sub txtDtMadrak_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDtMadrak.GotFocus
        Me.txtDtMadrak.SelectAll()
    End Sub

    Private Sub TxtFamily_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TxtFamily.SelectAll()
    End Sub

    Private Sub TxtKPosti_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtKPosti.GotFocus
        Me.TxtKPosti.SelectAll()
    End Sub

    Private Sub Txtmob_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txtmob.GotFocus
        Me.Txtmob.SelectAll()
    End Sub

    ''' <summary>
    ''' Shared by both branch text boxes; SelectAll is called late-bound on whichever control raised
    ''' the event.
    ''' </summary>
    Private Sub TxtNshobe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNshobe.GotFocus, TxtCshobe.GotFocus
        sender.SelectAll()
    End Sub

    Private Sub TxtReshteMadrak_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReshteMadrak.GotFocus
        Me.TxtReshteMadrak.SelectAll()
    End Sub

    Private Sub TxtSerial_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSerial.GotFocus
        Me.TxtSerial.SelectAll()
    End Sub

    Private Sub TxtSeriNumber_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSeriNumber.GotFocus
        Me.TxtSeriNumber.SelectAll()
    End Sub

    Private Sub txtShHesab_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShHesab.GotFocus
        Me.txtShHesab.SelectAll()
    End Sub

    Private Sub TxtShShenasname_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TxtShShenasname.SelectAll()
    End Sub

    Private Sub TxtSn_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSn.GotFocus
        Me.TxtSn.SelectAll()
    End Sub

    Private Sub TxtTel_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTel.GotFocus
        Me.TxtTel.SelectAll()
    End Sub

    ''' <summary>
    ''' Edit and delete are disabled on the grid's last position. Example: with RowCount 5, position
    ''' 4 disables them and positions 0–3 enable them. With no rows both stay off, and with rows but
    ''' no current row the buttons keep their previous state.
    ''' </summary>
    Private Sub grdInfoOne_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdInfoOne.SelectionChanged
        If Me.grdInfoOne.RowCount <> 0 Then
            If Not IsNothing(grdInfoOne.CurrentRow) And Not IsDBNull(grdInfoOne.CurrentRow) Then
                If grdInfoOne.CurrentRow.Position = grdInfoOne.RowCount - 1 Then
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Else
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
                End If
            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same last-position rule as grdInfoOne to the same shared BtnEdit and BtnDelete.
    ''' </summary>
    Private Sub grdInfotwo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoTwo.SelectionChanged
        If Me.GrdinfoTwo.RowCount <> 0 Then
            If Not IsNothing(GrdinfoTwo.CurrentRow) And Not IsDBNull(GrdinfoTwo.CurrentRow) Then
                If GrdinfoTwo.CurrentRow.Position = GrdinfoTwo.RowCount - 1 Then
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Else
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
                End If
            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same last-position rule to the third grid. Because the buttons are shared,
    ''' whichever grid changed selection last decides their state.
    ''' </summary>
    Private Sub grdInfothree_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoThree.SelectionChanged
        If Me.GrdinfoThree.RowCount <> 0 Then
            If Not IsNothing(GrdinfoThree.CurrentRow) And Not IsDBNull(GrdinfoThree.CurrentRow) Then
                If GrdinfoThree.CurrentRow.Position = GrdinfoThree.RowCount - 1 Then
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Else
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
                End If
            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Unlike grids one to three, any current row enables edit and delete, including the last one,
    ''' and an empty grid disables both.
    ''' </summary>
    Private Sub grdInfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdinfo.SelectionChanged
        If Me.grdinfo.RowCount <> 0 Then
            If Not IsNothing(grdinfo.CurrentRow) And Not IsDBNull(grdinfo.CurrentRow) Then
                BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same rule as grdinfo: any current row in grid four enables the shared buttons, and
    ''' an empty grid disables them.
    ''' </summary>
    Private Sub grdinfoFour_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoFour.SelectionChanged
        If Me.GrdinfoFour.RowCount <> 0 Then
            If Not IsNothing(GrdinfoFour.CurrentRow) And Not IsDBNull(GrdinfoFour.CurrentRow) Then
                BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub
#End Region

End Class
