' Runs a three-step confirm button on FrmHokm. Each click must first pass _Validation, and then
' _NumberState picks the step. Steps 1 and 2 rebuild the grid with _Initialize_Grd, choose which
' tab pages are visible from the first four characters of TxtDtNew, advance _NumberState and
' change the button caption. Step 3 reads the input controls into a ClsTbHokms.InfoTable and looks
' up the person's records in the _Pish state: one match is updated in place, several are deleted
' with their items before a new insert, and none leads to a plain insert. Once the header is
' saved, each row of GrdInfoNew is written as a ClsTbItemHokm item under the header's id.
Partial Public Class FrmHokm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A click that fails _Validation leaves _NumberState unchanged, so the next click retries the
    ''' same step. Step 3 never changes _NumberState, so a click after a failed save runs the whole
    ''' save again.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() Then
            ' Step 1 reinitialises the grid and picks tab pages before moving _NumberState to 2,
            ' and makes BtnBefore visible from this point on.
            If _NumberState = 1 Then
                _Initialize_Grd()
                ' The first four characters of TxtDtNew are read as a number and compared with
                ' 1370 and 1388. The text needs at least four characters that CDbl can parse, or
                ' Substring or CDbl throws. For example, text starting with 1375 falls in the
                ' middle band and 1390 in the last band.
                If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1370 Then
                ElseIf CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                    ' In the middle band, TbpScoreHamahang is the only one of these five pages
                    ' left visible. The same band test later decides which group of controls step
                    ' 3 saves.
                    TbpInfoHamahang.TabVisible = False
                    TbpScoreHamahang.TabVisible = True
                    TbpInfoKhadamat.TabVisible = False
                    TbpScoreKhadamat.TabVisible = False
                    TbpViewHokm.TabVisible = False
                Else
                    ' From 1388 up, TbpScoreKhadamat is the only one of the five pages made
                    ' visible.
                    TbpInfoHamahang.TabVisible = False
                    TbpScoreHamahang.TabVisible = False
                    TbpInfoKhadamat.TabVisible = False
                    TbpScoreKhadamat.TabVisible = True
                    TbpViewHokm.TabVisible = False
                End If

                ' TxtSharh is prefilled only when objClsTbHokms holds exactly one row and that
                ' row's Sharh is not DBNull. Otherwise the box keeps its current text.
                If objClsTbHokms.Rows.Count = 1 Then
                    If Not IsDBNull(objClsTbHokms.Rows(0)("Sharh")) Then
                        TxtSharh.Text = CStr(objClsTbHokms.Rows(0)("Sharh"))
                    End If
                End If
                ' With _NumberState at 2, the next validated click runs step 2.
                _NumberState += 1
                BtnBefore.Visible = True
                ' The caption changes to the text for the next step, which together with the
                ' visible tab shows the user where the sequence stands.
                BtnOk.Text = "مرحله بعد"
            ElseIf _NumberState = 2 Then
                ' Step 2 reinitialises the grid again and, in both the middle and last bands,
                ' leaves TbpViewHokm as the only visible page of the five.
                _Initialize_Grd()
                If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1370 Then
                ElseIf CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                    TbpInfoHamahang.TabVisible = False
                    TbpScoreHamahang.TabVisible = False
                    TbpInfoKhadamat.TabVisible = False
                    TbpScoreKhadamat.TabVisible = False
                    TbpViewHokm.TabVisible = True
                Else
                    TbpInfoHamahang.TabVisible = False
                    TbpScoreHamahang.TabVisible = False
                    TbpInfoKhadamat.TabVisible = False
                    TbpScoreKhadamat.TabVisible = False
                    TbpViewHokm.TabVisible = True
                End If
                ' With _NumberState at 3 and the caption set to the confirm text, the following
                ' click saves.
                _NumberState += 1
                BtnBefore.Visible = True
                BtnOk.Text = "تایید"

            ElseIf _NumberState = 3 Then
                ' Step 3 first fills the comparison view. With exactly one row in objClsTbHokms,
                ' TxtDtPast gets that row's DtEjra and GrdinfoOld is bound to the items found by
                ' its Id_TbHokms. CStr throws if DtEjra is DBNull.
                If objClsTbHokms.Rows.Count = 1 Then
                    TxtDtPast.Text = CStr(objClsTbHokms.Rows(0)("DtEjra"))
                    Dim objClsTbItemhokm_Old As New ClsTbItemHokm.InfoTable
                    objClsTbItemhokm_Old._ID_TbHokm = CLng(objClsTbHokms.Rows(0)("Id_TbHokms"))
                    GrdinfoOld.DataSource = New ClsTbItemHokmAccess()._Search(objClsTbItemhokm_Old, ClsGlobal._TypeDataBase.None, "", Nothing)
                End If
                ' When the selection kind is _None, the old-value boxes and their labels are
                ' hidden.
                If _SelectHokm = ClsGlobal._SelectHokm._None Then
                    TxtOld.Visible = False
                    TxtOldPast.Visible = False
                    LblNewPast.Visible = False
                    LblOldPast.Visible = False
                End If
                ' This InfoTable first serves as the search filter (person plus _Pish state) and
                ' is then reused as the record to save, so _Id_TbPrs and _State are already set
                ' when the fields below are filled.
                Dim objClsTbHokms_FiHokm As New ClsTbHokms.InfoTable
                Dim blnSaved As Boolean = False

                objClsTbHokms_FiHokm = New ClsTbHokms.InfoTable
                objClsTbHokms_FiHokm._Id_TbPrs = _Nserial_Prs
                objClsTbHokms_FiHokm._State = ClsGlobal._StateHokm._Pish
                ' The number of the person's _Pish records picks the save path: exactly one is
                ' updated in place, more than one are all deleted and replaced by a single insert,
                ' and none leads to a fresh insert.
                Dim objClsTbhokms_Fi As ClsTbHokms = New ClsTbHokmsAccess()._Search(objClsTbHokms_FiHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                'در صورتی كه حكم ذخیره نشده باشد تغییر وضعیت در حالت تعریف انجام نمی شود
                If objClsTbhokms_Fi.Rows.Count <> 0 Then
                    If objClsTbhokms_Fi.Rows.Count = 1 Then
                        ' Update path: the single pending record keeps its Id_TbHokms and receives
                        ' the common fields first, then the band-specific ones.
                        objClsTbHokms_FiHokm._DtEjra = TxtDtNew.Text
                        objClsTbHokms_FiHokm._DtRegister = ClsGlobal._CurrentDate
                        objClsTbHokms_FiHokm._Id_TbPrs = _Nserial_Prs
                        objClsTbHokms_FiHokm._Roz = CInt(numRoz.Value)
                        objClsTbHokms_FiHokm._Sal = CInt(numSal.Value)
                        objClsTbHokms_FiHokm._State = ClsGlobal._StateHokm._Pish
                        objClsTbHokms_FiHokm._TypeHokm = _Type
                        ' The same band test as in steps 1 and 2 chooses the control group to
                        ' read. The middle band reads NumGorohNew, CmbMadrak, NumPayeHamtarazi and
                        ' their neighbours, and the last band reads the Kh-suffixed, Old, New, Dol
                        ' and Exp controls.
                        If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1370 Then
                        ElseIf CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                            objClsTbHokms_FiHokm._Goroh = CInt(NumGorohNew.Value)
                            objClsTbHokms_FiHokm._Goroh_Past = CInt(NumGorohPast.Value)
                            ' Here the Goroh_Past update flag is raised only for the _vaghfe
                            ' selection. The NumGorohPast visibility check further down can also
                            ' raise it.
                            If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                                objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                            End If
                            objClsTbHokms_FiHokm._Madrak = CStr(CmbMadrak.SelectedValue)
                            objClsTbHokms_FiHokm._Reshte_Madrak = CmbReshteh_Madrak.Text
                            objClsTbHokms_FiHokm._Maghta = CStr(CmbMaghta.SelectedValue)
                            objClsTbHokms_FiHokm._RASTEH = CStr(CmbRasteh.SelectedValue)
                            objClsTbHokms_FiHokm._Reshteh_Shoghli = CStr(CmbReshtehShoghli.SelectedValue)
                            objClsTbHokms_FiHokm._Rotbe = CInt(CmbRotbe.SelectedValue)
                            objClsTbHokms_FiHokm._Taahol = CType(CmbTaahol.SelectedValue, ClsGlobal._Taahol)
                            ' In this update path most changed fields are paired with an _Update_
                            ' flag set to _Yes. The two insert paths below set far fewer of these
                            ' flags.
                            objClsTbHokms_FiHokm._Update_Taahol = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._olad = CInt(NumOlad.Value)
                            objClsTbHokms_FiHokm._Paye = CInt(NumPayeHamtarazi.Value)
                            objClsTbHokms_FiHokm._Update_Paye = ClsGlobal._Updated._Yes
                            ' For a grant of GorohErfaghi, the stored count is the prior value
                            ' plus one, with DBNull read as 0, so a prior 2 gives 3. Rows(0) is
                            ' read here without a row-count check, so objClsTbHokms must hold at
                            ' least one row.
                            If _Type = ClsGlobal._TypeHokm.EetaieGorohErfaghi Then
                                objClsTbHokms_FiHokm._GorohErfaghi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohErfaghi")), 0, objClsTbHokms.Rows(0)("GorohErfaghi"))) + 1
                            ElseIf _Type = ClsGlobal._TypeHokm.EetaieGorohTashvighi Then
                                objClsTbHokms_FiHokm._GorohTashvighi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohTashvighi")), 0, objClsTbHokms.Rows(0)("GorohTashvighi"))) + 1
                            Else
                                ' Other types carry both counts over unchanged, and only when
                                ' exactly one prior row exists. Otherwise both keep whatever the
                                ' new InfoTable starts with.
                                If objClsTbHokms.Rows.Count = 1 Then
                                    objClsTbHokms_FiHokm._GorohErfaghi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohErfaghi")), 0, objClsTbHokms.Rows(0)("GorohErfaghi")))

                                    objClsTbHokms_FiHokm._GorohTashvighi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohTashvighi")), 0, objClsTbHokms.Rows(0)("GorohTashvighi")))
                                End If
                            End If
                            ' After the month, _Post is taken from CmbPost. Typed text that
                            ' matches no list entry (text not empty, SelectedIndex = -1) is saved
                            ' as typed; otherwise SelectedValue is saved. Typing a name not in the
                            ' list therefore stores the text itself.
                            objClsTbHokms_FiHokm._Mah = CInt(numMah.Value)
                            'Naghl
                            If CmbPost.Text <> String.Empty And CmbPost.SelectedIndex = -1 Then objClsTbHokms_FiHokm._Post = CmbPost.Text Else : objClsTbHokms_FiHokm._Post = CStr(CmbPost.SelectedValue)

                            ' The two percentages are taken straight from their NumericUpDown
                            ' values as Double.
                            objClsTbHokms_FiHokm._Zarib_Sanavati = CDbl(NumDarsadAfzayeshSanavati.Value)
                            objClsTbHokms_FiHokm._Zarib_Sanavati_Basij = CDbl(NumDarsadAfzayeshSanavatibasiji.Value)
                            objClsTbHokms_FiHokm._TypeEstekhdam = CInt(cmbTypeEsteKhdam.SelectedValue)
                            objClsTbHokms_FiHokm._Vahed = TxtMahalKhedmat.Text
                        Else
                            ' Last band: Goroh_Past, RotbePast, RankPast, RotbeHerfeiPast and
                            ' GradePast come from the Old controls, and the matching current
                            ' values come from the New controls.
                            objClsTbHokms_FiHokm._Goroh_Past = NumTabagheOld.Value
                            objClsTbHokms_FiHokm._RotbePast = CLng(CmbRotbeKhOld.SelectedValue)
                            objClsTbHokms_FiHokm._RankPast = CInt(CmbRankOld.SelectedValue)
                            objClsTbHokms_FiHokm._RotbeHerfeiPast = CLng(CmbRotbeHerfeiKhOld.SelectedValue)
                            objClsTbHokms_FiHokm._GradePast = NumGradeKhOld.Value
                            ' The five past-value update flags are raised together, and only for
                            ' _vaghfe.
                            If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                                objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                                objClsTbHokms_FiHokm._Update_RotbePast = ClsGlobal._Updated._Yes
                                objClsTbHokms_FiHokm._Update_RankPast = ClsGlobal._Updated._Yes
                                objClsTbHokms_FiHokm._Update_RotbeHerfeiPast = ClsGlobal._Updated._Yes
                                objClsTbHokms_FiHokm._Update_GradePast = ClsGlobal._Updated._Yes
                            End If
                            objClsTbHokms_FiHokm._Goroh = NumTabagheNew.Value
                            objClsTbHokms_FiHokm._Madrak = CStr(CmbMadrakKh.SelectedValue)
                            objClsTbHokms_FiHokm._Reshte_Madrak = CmbReshteh_MadrakKh.Text
                            objClsTbHokms_FiHokm._Maghta = CStr(CmbMaghtaKh.SelectedValue)
                            objClsTbHokms_FiHokm._RASTEH = CStr(CmbRastehKh.SelectedValue)
                            objClsTbHokms_FiHokm._Reshteh_Shoghli = CStr(CmbReshtehShoghliKh.SelectedValue)
                            objClsTbHokms_FiHokm._Rotbe = CInt(CmbRotbeKhNew.SelectedValue)
                            objClsTbHokms_FiHokm._Rank = CInt(CmbRankNew.SelectedValue)
                            objClsTbHokms_FiHokm._Update_Rank = ClsGlobal._Updated._Yes
                            ' In this band, Roz, Sal and Mah come from the Dol controls and
                            ' overwrite the numRoz, numSal and numMah values set before the band
                            ' test.
                            objClsTbHokms_FiHokm._Roz = NumRozDol.Value
                            objClsTbHokms_FiHokm._Sal = numSalDol.Value
                            objClsTbHokms_FiHokm._RozExp = NumRozExp.Value
                            objClsTbHokms_FiHokm._Update_RozExp = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._SalExp = NumSalExp.Value
                            objClsTbHokms_FiHokm._Update_SalExp = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._Taahol = CType(CmbTaaholKh.SelectedValue, ClsGlobal._Taahol)
                            objClsTbHokms_FiHokm._Update_Taahol = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._olad = NumOladKh.Value
                            ' TabagheTashvighi is set to the fixed value 1 for
                            ' EetaieTabagheShoghliTashvighi, not incremented from a prior value.
                            If _Type = ClsGlobal._TypeHokm.EetaieTabagheShoghliTashvighi Then
                                objClsTbHokms_FiHokm._TabagheTashvighi = 1
                                objClsTbHokms_FiHokm._Update_TabagheTashvighi = ClsGlobal._Updated._Yes
                            End If
                            objClsTbHokms_FiHokm._Mah = NumMahDol.Value
                            objClsTbHokms_FiHokm._MahExp = NumMahExp.Value
                            objClsTbHokms_FiHokm._Update_MahExp = ClsGlobal._Updated._Yes
                            ' CmbPostKh follows the same rule as CmbPost: unmatched typed text is
                            ' saved as text, otherwise SelectedValue is saved.
                            If CmbPostKh.Text <> String.Empty And CmbPostKh.SelectedIndex = -1 Then objClsTbHokms_FiHokm._Post = CmbPostKh.Text Else : objClsTbHokms_FiHokm._Post = CStr(CmbPostKh.SelectedValue)
                            objClsTbHokms_FiHokm._RotbeHerfei = CLng(CmbRotbeHerfeiKhNew.SelectedValue)
                            objClsTbHokms_FiHokm._Update_RotbeHerfei = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._Grade = NumGradeKhNew.Value
                            objClsTbHokms_FiHokm._Update_Grade = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._SnPost = TxtShPost.Text
                            objClsTbHokms_FiHokm._TypeEstekhdam = CInt(cmbTypeEsteKhdamKh.SelectedValue)
                            objClsTbHokms_FiHokm._NesbatByIsargar = CLng(CmbTypeNesbatIsargarKh.SelectedValue)
                            objClsTbHokms_FiHokm._Update_NesbatByIsargar = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._StatusIsargari = CLng(CmbStatusIsargari.SelectedValue)
                            objClsTbHokms_FiHokm._Update_StatusIsargari = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._JanbAZI = numDarsadJanbaziKH.Value
                            objClsTbHokms_FiHokm._Azaadegi = NumAzadegi.Value
                            objClsTbHokms_FiHokm._HozorJebhe = NumHJebhe.Value
                            objClsTbHokms_FiHokm._Vahed = TxtMahalKhedmatKh.Text
                        End If
                        ' Sharh, the target id and _Id_Edit are set after the band fields.
                        ' Id_TbHokms comes from the single pending row, so _Update writes to that
                        ' record. _Temp_Nserial_Hokm is passed as it is, -1 included.
                        objClsTbHokms_FiHokm._Sharh = TxtSharh.Text
                        objClsTbHokms_FiHokm._Id_TbHokms = CLng(objClsTbhokms_Fi.Rows(0)("Id_TbHokms"))
                        objClsTbHokms_FiHokm._Id_Edit = _Temp_Nserial_Hokm

                        ' A visible NumGorohPast raises the Goroh_Past update flag whatever
                        ' _SelectHokm is.
                        If NumGorohPast.Visible = True Then
                            objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                        End If

                        ' Items are rewritten only when the header update reports success. A
                        ' failed update shows an error and leaves the dialog open with
                        ' _NumberState still at 3.
                        If New ClsTbHokmsAccess()._Update(objClsTbHokms_FiHokm) = True Then
                            Dim i As Integer = 0
                            Dim _Ok As Boolean = True

                            ' All items under the header are deleted before the grid rows are
                            ' inserted, so the stored items end up matching GrdInfoNew instead of
                            ' being merged with the old ones.
                            Call New ClsTbItemHokmAccess()._Delete_All(objClsTbHokms_FiHokm._Id_TbHokms)
                            ' The loop ends at the first failed insert because _Ok is cleared;
                            ' items inserted before that remain.
                            While i < GrdInfoNew.RowCount And _Ok = True
                                Dim objClsTbItemHokm As New ClsTbItemHokm.InfoTable
                                objClsTbItemHokm._ID_TbHokm = objClsTbHokms_FiHokm._Id_TbHokms

                                ' DBNull cells are stored as 0. A cell holding a value that CLng
                                ' or CDbl cannot convert throws here.
                                objClsTbItemHokm._CodePardakht = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("CodePardakht").Value), 0, GrdInfoNew.GetRows(i).Cells("CodePardakht").Value))
                                objClsTbItemHokm._ScoreNew = CDbl(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("ScoreNew").Value), 0, GrdInfoNew.GetRows(i).Cells("ScoreNew").Value))
                                objClsTbItemHokm._FiNew = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("FiNew").Value), 0, GrdInfoNew.GetRows(i).Cells("FiNew").Value))
                                ' The old fee and old score are copied from the grid only for
                                ' _vaghfe; any other selection stores 0 for both.
                                If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                                    objClsTbItemHokm._FiOld = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("FiOld").Value), 0, GrdInfoNew.GetRows(i).Cells("FiOld").Value)) 'Naghl
                                    objClsTbItemHokm._ScoreOld = CDbl(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("ScoreOld").Value), 0, GrdInfoNew.GetRows(i).Cells("ScoreOld").Value)) 'Naghl
                                Else
                                    objClsTbItemHokm._FiOld = 0
                                    objClsTbItemHokm._ScoreOld = 0
                                End If
                                ' All five item update flags are set to _Yes on every row.
                                objClsTbItemHokm._Update_FiNew = ClsGlobal._Updated._Yes
                                objClsTbItemHokm._Update_FiOld = ClsGlobal._Updated._Yes
                                objClsTbItemHokm._Update_ScoreNew = ClsGlobal._Updated._Yes
                                objClsTbItemHokm._Update_ScoreOld = ClsGlobal._Updated._Yes
                                objClsTbItemHokm._Update_Sharh_TbItemHokm = ClsGlobal._Updated._Yes

                                ' _Insert returns -1 on failure. The message is then shown once
                                ' and the loop stops.
                                If New ClsTbItemHokmAccess()._Insert(objClsTbItemHokm, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                    MsgBox("خطا در درج اطلاعات حكم ، لطفا دوباره سعی كنید .", MsgBoxStyle.Critical, "خطا")
                                    _Ok = False
                                End If
                                i += 1
                            End While

                            ' DialogResult is set to OK and the form closes after the loop,
                            ' whatever value _Ok ended with.
                            DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        Else
                            MsgBox("خطا در ثبت اطلاعات حكم، لطفا دوباره سعی كنید.", MsgBoxStyle.Critical, "خطا")
                        End If
                    Else

                        ' Replace path: more than one pending record exists. Each one is removed,
                        ' and then a single new record is inserted.
                        Dim i As Integer = 0
                        Dim _Ok As Boolean = True

                        ' A header is deleted before its items. The first failed delete, of a
                        ' header or of an item, clears _Ok and stops both loops. Rulings deleted
                        ' before that point stay deleted, and nothing new is inserted.
                        While i < objClsTbhokms_Fi.Rows.Count And _Ok = True

                            ' Each header is deleted by its Id_TbHokms passed as text. Its items
                            ' are then looked up by that id and deleted one by one by
                            ' ID_TbItemHokm.
                            If Not New ClsTbHokmsAccess()._Delete(CStr(objClsTbhokms_Fi.Rows(i)("Id_TbHokms"))) Then
                                _Ok = False
                                Exit While
                            Else
                                Dim objClsTbItemHokm_Last As New ClsTbItemHokm.InfoTable
                                objClsTbItemHokm_Last._ID_TbHokm = CLng(objClsTbhokms_Fi.Rows(i)("Id_TbHokms"))

                                Dim Dt_CodePardakht As ClsTbItemHokm = New ClsTbItemHokmAccess()._Search(objClsTbItemHokm_Last, ClsGlobal._TypeDataBase.None, "", Nothing)
                                Dim k As Integer = 0
                                While k < Dt_CodePardakht.Rows.Count And _Ok = True
                                    If Not New ClsTbItemHokmAccess()._Delete(CLng(Dt_CodePardakht.Rows(k)("ID_TbItemHokm"))) Then
                                        _Ok = False
                                        Exit While
                                    End If
                                    k += 1
                                End While
                            End If
                            i += 1
                        End While

                        ' The new record is built and inserted only when every delete succeeded.
                        ' Otherwise a single error message is shown.
                        If _Ok = True Then
                            ' The fields are filled as in the update path, except that most
                            ' _Update_ flags are left unset.
                            objClsTbHokms_FiHokm._DtEjra = TxtDtNew.Text
                            objClsTbHokms_FiHokm._DtRegister = ClsGlobal._CurrentDate
                            objClsTbHokms_FiHokm._Id_TbPrs = _Nserial_Prs
                            objClsTbHokms_FiHokm._Roz = CInt(numRoz.Value)
                            objClsTbHokms_FiHokm._Sal = CInt(numSal.Value)
                            objClsTbHokms_FiHokm._State = ClsGlobal._StateHokm._Pish
                            objClsTbHokms_FiHokm._TypeHokm = _Type
                            If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1370 Then
                            ElseIf CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                                objClsTbHokms_FiHokm._Goroh = CInt(NumGorohNew.Value)
                                objClsTbHokms_FiHokm._Goroh_Past = CInt(NumGorohPast.Value)
                                If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                                    objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                                End If
                                objClsTbHokms_FiHokm._Madrak = CStr(CmbMadrak.SelectedValue)
                                objClsTbHokms_FiHokm._Reshte_Madrak = CmbReshteh_Madrak.Text
                                objClsTbHokms_FiHokm._Maghta = CStr(CmbMaghta.SelectedValue)
                                objClsTbHokms_FiHokm._RASTEH = CStr(CmbRasteh.SelectedValue)
                                objClsTbHokms_FiHokm._Reshteh_Shoghli = CStr(CmbReshtehShoghli.SelectedValue)
                                objClsTbHokms_FiHokm._Rotbe = CInt(CmbRotbe.SelectedValue)
                                objClsTbHokms_FiHokm._Taahol = CType(CmbTaahol.SelectedValue, ClsGlobal._Taahol)
                                objClsTbHokms_FiHokm._olad = CInt(NumOlad.Value)
                                objClsTbHokms_FiHokm._Paye = CInt(NumPayeHamtarazi.Value)
                                ' Same increment rule as the update path: the prior GorohErfaghi
                                ' from objClsTbHokms.Rows(0) plus one, with DBNull read as 0.
                                If _Type = ClsGlobal._TypeHokm.EetaieGorohErfaghi Then
                                    objClsTbHokms_FiHokm._GorohErfaghi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohErfaghi")), 0, objClsTbHokms.Rows(0)("GorohErfaghi"))) + 1
                                ElseIf _Type = ClsGlobal._TypeHokm.EetaieGorohTashvighi Then
                                    objClsTbHokms_FiHokm._GorohTashvighi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohTashvighi")), 0, objClsTbHokms.Rows(0)("GorohTashvighi"))) + 1
                                Else
                                    If objClsTbHokms.Rows.Count = 1 Then
                                        objClsTbHokms_FiHokm._GorohErfaghi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohErfaghi")), 0, objClsTbHokms.Rows(0)("GorohErfaghi")))

                                        objClsTbHokms_FiHokm._GorohTashvighi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohTashvighi")), 0, objClsTbHokms.Rows(0)("GorohTashvighi")))
                                    End If
                                End If
                                ' The month comes next, followed by the same CmbPost rule:
                                ' unmatched typed text is saved as text, otherwise SelectedValue
                                ' is saved.
                                objClsTbHokms_FiHokm._Mah = CInt(numMah.Value)
                                'Naghl
                                If CmbPost.Text <> String.Empty And CmbPost.SelectedIndex = -1 Then objClsTbHokms_FiHokm._Post = CmbPost.Text Else : objClsTbHokms_FiHokm._Post = CStr(CmbPost.SelectedValue)

                                objClsTbHokms_FiHokm._Zarib_Sanavati = CDbl(NumDarsadAfzayeshSanavati.Value)
                                objClsTbHokms_FiHokm._Zarib_Sanavati_Basij = CDbl(NumDarsadAfzayeshSanavatibasiji.Value)
                                objClsTbHokms_FiHokm._TypeEstekhdam = CInt(cmbTypeEsteKhdam.SelectedValue)
                                objClsTbHokms_FiHokm._Vahed = TxtMahalKhedmat.Text

                            Else
                                ' The last band mirrors the update path. Only the _vaghfe past
                                ' flags are raised here, not the Rank, Exp, Grade, RotbeHerfei or
                                ' Isargar flags.
                                objClsTbHokms_FiHokm._Goroh_Past = NumTabagheOld.Value
                                objClsTbHokms_FiHokm._RotbePast = CLng(CmbRotbeKhOld.SelectedValue)
                                objClsTbHokms_FiHokm._RankPast = CInt(CmbRankOld.SelectedValue)
                                objClsTbHokms_FiHokm._RotbeHerfeiPast = CLng(CmbRotbeHerfeiKhOld.SelectedValue)
                                objClsTbHokms_FiHokm._GradePast = NumGradeKhOld.Value
                                If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                                    objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                                    objClsTbHokms_FiHokm._Update_RotbePast = ClsGlobal._Updated._Yes
                                    objClsTbHokms_FiHokm._Update_RankPast = ClsGlobal._Updated._Yes
                                    objClsTbHokms_FiHokm._Update_RotbeHerfeiPast = ClsGlobal._Updated._Yes
                                    objClsTbHokms_FiHokm._Update_GradePast = ClsGlobal._Updated._Yes
                                End If
                                objClsTbHokms_FiHokm._Goroh = NumTabagheNew.Value
                                objClsTbHokms_FiHokm._Madrak = CStr(CmbMadrakKh.SelectedValue)
                                objClsTbHokms_FiHokm._Reshte_Madrak = CmbReshteh_MadrakKh.Text
                                objClsTbHokms_FiHokm._Maghta = CStr(CmbMaghtaKh.SelectedValue)
                                objClsTbHokms_FiHokm._RASTEH = CStr(CmbRastehKh.SelectedValue)
                                objClsTbHokms_FiHokm._Reshteh_Shoghli = CStr(CmbReshtehShoghliKh.SelectedValue)
                                objClsTbHokms_FiHokm._Rotbe = CInt(CmbRotbeKhNew.SelectedValue)
                                objClsTbHokms_FiHokm._Rank = CInt(CmbRankNew.SelectedValue)
                                ' Roz and Sal are again overwritten by the Dol controls in this
                                ' band.
                                objClsTbHokms_FiHokm._Roz = NumRozDol.Value
                                objClsTbHokms_FiHokm._Sal = numSalDol.Value
                                objClsTbHokms_FiHokm._RozExp = NumRozExp.Value
                                objClsTbHokms_FiHokm._SalExp = NumSalExp.Value
                                objClsTbHokms_FiHokm._Taahol = CType(CmbTaaholKh.SelectedValue, ClsGlobal._Taahol)
                                objClsTbHokms_FiHokm._olad = NumOladKh.Value
                                If _Type = ClsGlobal._TypeHokm.EetaieTabagheShoghliTashvighi Then
                                    objClsTbHokms_FiHokm._TabagheTashvighi = 1
                                End If
                                objClsTbHokms_FiHokm._Mah = NumMahDol.Value
                                objClsTbHokms_FiHokm._MahExp = NumMahExp.Value
                                ' The same typed-text-or-SelectedValue rule applies to CmbPostKh.
                                If CmbPostKh.Text <> String.Empty And CmbPostKh.SelectedIndex = -1 Then objClsTbHokms_FiHokm._Post = CmbPostKh.Text Else : objClsTbHokms_FiHokm._Post = CStr(CmbPostKh.SelectedValue)
                                objClsTbHokms_FiHokm._RotbeHerfei = CLng(CmbRotbeHerfeiKhNew.SelectedValue)
                                objClsTbHokms_FiHokm._Grade = NumGradeKhNew.Value
                                objClsTbHokms_FiHokm._SnPost = TxtShPost.Text
                                objClsTbHokms_FiHokm._TypeEstekhdam = CInt(cmbTypeEsteKhdamKh.SelectedValue)
                                objClsTbHokms_FiHokm._NesbatByIsargar = CLng(CmbTypeNesbatIsargarKh.SelectedValue)
                                objClsTbHokms_FiHokm._StatusIsargari = CLng(CmbStatusIsargari.SelectedValue)
                                objClsTbHokms_FiHokm._JanbAZI = numDarsadJanbaziKH.Value
                                objClsTbHokms_FiHokm._Azaadegi = NumAzadegi.Value
                                objClsTbHokms_FiHokm._HozorJebhe = NumHJebhe.Value
                                objClsTbHokms_FiHokm._Vahed = TxtMahalKhedmatKh.Text
                            End If
                            objClsTbHokms_FiHokm._Sharh = TxtSharh.Text

                            If NumGorohPast.Visible = True Then
                                objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                            End If
                            ' Here _Temp_Nserial_Hokm is passed unchanged, -1 included; only the
                            ' no-record path maps -1 to 0.
                            objClsTbHokms_FiHokm._Id_Edit = _Temp_Nserial_Hokm

                            ' _Insert returns the new id, or -1 on failure, converted to Long.
                            objClsTbHokms_FiHokm._Id_TbHokms = CType(New ClsTbHokmsAccess()._Insert(objClsTbHokms_FiHokm, ClsGlobal._TypeDataBase.None, ""), Long)

                            If objClsTbHokms_FiHokm._Id_TbHokms <> -1 Then

                                ' Delete_All on the newly inserted id clears any items already
                                ' under it before the grid rows are written.
                                Call New ClsTbItemHokmAccess()._Delete_All(objClsTbHokms_FiHokm._Id_TbHokms)
                                Dim m As Integer = 0
                                Dim _Insert_Ok As Boolean = True
                                ' The loop stops at the first failed insert through _Insert_Ok.
                                ' DialogResult is set to OK afterwards either way.
                                While m < GrdInfoNew.RowCount And _Insert_Ok = True
                                    Dim objClsTbItemHokm As New ClsTbItemHokm.InfoTable
                                    objClsTbItemHokm._ID_TbHokm = objClsTbHokms_FiHokm._Id_TbHokms

                                    objClsTbItemHokm._CodePardakht = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(m).Cells("CodePardakht").Value), 0, GrdInfoNew.GetRows(m).Cells("CodePardakht").Value))
                                    objClsTbItemHokm._ScoreNew = CDbl(IIf(IsDBNull(GrdInfoNew.GetRows(m).Cells("ScoreNew").Value), 0, GrdInfoNew.GetRows(m).Cells("ScoreNew").Value))
                                    objClsTbItemHokm._FiNew = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(m).Cells("FiNew").Value), 0, GrdInfoNew.GetRows(m).Cells("FiNew").Value))
                                    If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                                        objClsTbItemHokm._FiOld = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(m).Cells("FiOld").Value), 0, GrdInfoNew.GetRows(m).Cells("FiOld").Value)) 'Naghl
                                        objClsTbItemHokm._ScoreOld = CDbl(IIf(IsDBNull(GrdInfoNew.GetRows(m).Cells("ScoreOld").Value), 0, GrdInfoNew.GetRows(m).Cells("ScoreOld").Value)) 'Naghl
                                    Else
                                        objClsTbItemHokm._FiOld = 0
                                        objClsTbItemHokm._ScoreOld = 0
                                    End If
                                    objClsTbItemHokm._Update_FiNew = ClsGlobal._Updated._Yes
                                    objClsTbItemHokm._Update_FiOld = ClsGlobal._Updated._Yes
                                    objClsTbItemHokm._Update_ScoreNew = ClsGlobal._Updated._Yes
                                    objClsTbItemHokm._Update_ScoreOld = ClsGlobal._Updated._Yes
                                    objClsTbItemHokm._Update_Sharh_TbItemHokm = ClsGlobal._Updated._Yes

                                    If New ClsTbItemHokmAccess()._Insert(objClsTbItemHokm, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                        MsgBox("خطا در درج اطلاعات حكم ، لطفا دوباره سعی كنید .", MsgBoxStyle.Critical, "خطا")
                                        _Insert_Ok = False
                                    End If
                                    m += 1
                                End While

                                DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            Else
                                ' A failed header insert shows this message. The earlier records
                                ' were already deleted by the loop above.
                                MsgBox("خطا در درج اطلاعات حكم ، لطفا دوباره سعی كنید .", MsgBoxStyle.Critical, "خطا")
                            End If

                        Else
                            ' Reached when a header or item delete failed in the loop above.
                            MsgBox("خطا در درج اطلاعات حكم ، لطفا دوباره سعی كنید .", MsgBoxStyle.Critical, "خطا")
                        End If
                    End If
                Else

                    ' Insert path: the person has no pending record, so a new one is built
                    ' entirely from the form.
                    objClsTbHokms_FiHokm._DtEjra = TxtDtNew.Text
                    objClsTbHokms_FiHokm._DtRegister = ClsGlobal._CurrentDate
                    objClsTbHokms_FiHokm._Id_TbPrs = _Nserial_Prs
                    objClsTbHokms_FiHokm._Roz = CInt(numRoz.Value)
                    objClsTbHokms_FiHokm._Sal = CInt(numSal.Value)
                    objClsTbHokms_FiHokm._State = ClsGlobal._StateHokm._Pish
                    objClsTbHokms_FiHokm._TypeHokm = _Type
                    ' The same band test chooses the control group. As in the other paths, only
                    ' the _vaghfe past flags and the NumGorohPast flag are raised.
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1370 Then
                    ElseIf CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then
                        objClsTbHokms_FiHokm._Goroh = CInt(NumGorohNew.Value)
                        objClsTbHokms_FiHokm._Goroh_Past = CInt(NumGorohPast.Value)
                        If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                            objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                        End If
                        objClsTbHokms_FiHokm._Madrak = CStr(CmbMadrak.SelectedValue)
                        objClsTbHokms_FiHokm._Reshte_Madrak = CmbReshteh_Madrak.Text
                        objClsTbHokms_FiHokm._Maghta = CStr(CmbMaghta.SelectedValue)
                        objClsTbHokms_FiHokm._RASTEH = CStr(CmbRasteh.SelectedValue)
                        objClsTbHokms_FiHokm._Reshteh_Shoghli = CStr(CmbReshtehShoghli.SelectedValue)
                        objClsTbHokms_FiHokm._Rotbe = CInt(CmbRotbe.SelectedValue)
                        objClsTbHokms_FiHokm._Taahol = CType(CmbTaahol.SelectedValue, ClsGlobal._Taahol)
                        objClsTbHokms_FiHokm._olad = CInt(NumOlad.Value)
                        objClsTbHokms_FiHokm._Paye = CInt(NumPayeHamtarazi.Value)
                        If _Type = ClsGlobal._TypeHokm.EetaieGorohErfaghi Then
                            ' When objClsTbHokms does not hold exactly one row, no check is made
                            ' and the count is simply 1. AndAlso keeps a DBNull value from
                            ' reaching the comparison.
                            If objClsTbHokms.Rows.Count = 1 Then
                                ' When the prior ruling already holds a group, the message is
                                ' shown and nothing is saved. Otherwise the new ruling gets
                                ' GorohErfaghi = 1.
                                If Not IsDBNull(objClsTbHokms.Rows(0)("GorohErfaghi")) AndAlso objClsTbHokms.Rows(0)("GorohErfaghi") <> 0 Then
                                    ' Exit Sub leaves _NumberState at 3 with nothing saved and the
                                    ' dialog still open.
                                    MsgBox("اعطای گروه ارفاقی بیش از یک بار مجاز نیست", MsgBoxStyle.Critical, "")
                                    Exit Sub
                                End If
                            End If
                            objClsTbHokms_FiHokm._GorohErfaghi = 1
                        ElseIf _Type = ClsGlobal._TypeHokm.EetaieGorohTashvighi Then
                            ' With exactly one prior row, GorohTashvighi starts from that row's
                            ' value (DBNull as 0) and is then incremented, so a prior 1 becomes 2.
                            ' Without such a row, the increment applies to the new InfoTable's
                            ' initial value.
                            If objClsTbHokms.Rows.Count = 1 Then
                                objClsTbHokms_FiHokm._GorohTashvighi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohTashvighi")), 0, objClsTbHokms.Rows(0)("GorohTashvighi")))
                            End If
                            objClsTbHokms_FiHokm._GorohTashvighi += 1
                        Else
                            ' Other types copy both counts from the single prior row, if there is
                            ' one.
                            If objClsTbHokms.Rows.Count = 1 Then
                                objClsTbHokms_FiHokm._GorohErfaghi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohErfaghi")), 0, objClsTbHokms.Rows(0)("GorohErfaghi")))

                                objClsTbHokms_FiHokm._GorohTashvighi = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GorohTashvighi")), 0, objClsTbHokms.Rows(0)("GorohTashvighi")))
                            End If
                        End If
                        ' The month is set, then _Post follows the CmbPost rule: unmatched typed
                        ' text is saved as text, otherwise SelectedValue is saved.
                        objClsTbHokms_FiHokm._Mah = CInt(numMah.Value)
                        'Naghl
                        If CmbPost.Text <> String.Empty And CmbPost.SelectedIndex = -1 Then objClsTbHokms_FiHokm._Post = CmbPost.Text Else : objClsTbHokms_FiHokm._Post = CStr(CmbPost.SelectedValue)

                        objClsTbHokms_FiHokm._Zarib_Sanavati = CDbl(NumDarsadAfzayeshSanavati.Value)
                        objClsTbHokms_FiHokm._Zarib_Sanavati_Basij = CDbl(NumDarsadAfzayeshSanavatibasiji.Value)
                        objClsTbHokms_FiHokm._TypeEstekhdam = CInt(cmbTypeEsteKhdam.SelectedValue)
                        objClsTbHokms_FiHokm._Vahed = TxtMahalKhedmat.Text
                    Else
                        ' The last band reads the same controls as in the other paths; here the
                        ' only flags raised are the five past flags for _vaghfe.
                        objClsTbHokms_FiHokm._Goroh_Past = NumTabagheOld.Value
                        objClsTbHokms_FiHokm._RotbePast = CLng(CmbRotbeKhOld.SelectedValue)
                        objClsTbHokms_FiHokm._RankPast = CInt(CmbRankOld.SelectedValue)
                        objClsTbHokms_FiHokm._RotbeHerfeiPast = CLng(CmbRotbeHerfeiKhOld.SelectedValue)
                        objClsTbHokms_FiHokm._GradePast = NumGradeKhOld.Value
                        If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                            objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._Update_RotbePast = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._Update_RankPast = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._Update_RotbeHerfeiPast = ClsGlobal._Updated._Yes
                            objClsTbHokms_FiHokm._Update_GradePast = ClsGlobal._Updated._Yes
                        End If
                        objClsTbHokms_FiHokm._Goroh = NumTabagheNew.Value
                        objClsTbHokms_FiHokm._Madrak = CStr(CmbMadrakKh.SelectedValue)
                        objClsTbHokms_FiHokm._Reshte_Madrak = CmbReshteh_MadrakKh.Text
                        objClsTbHokms_FiHokm._Maghta = CStr(CmbMaghtaKh.SelectedValue)
                        objClsTbHokms_FiHokm._RASTEH = CStr(CmbRastehKh.SelectedValue)
                        objClsTbHokms_FiHokm._Reshteh_Shoghli = CStr(CmbReshtehShoghliKh.SelectedValue)
                        objClsTbHokms_FiHokm._Rotbe = CInt(CmbRotbeKhNew.SelectedValue)
                        objClsTbHokms_FiHokm._Rank = CInt(CmbRankNew.SelectedValue)
                        objClsTbHokms_FiHokm._Roz = NumRozDol.Value
                        objClsTbHokms_FiHokm._Sal = numSalDol.Value
                        objClsTbHokms_FiHokm._RozExp = NumRozExp.Value
                        objClsTbHokms_FiHokm._SalExp = NumSalExp.Value
                        objClsTbHokms_FiHokm._Taahol = CType(CmbTaaholKh.SelectedValue, ClsGlobal._Taahol)
                        objClsTbHokms_FiHokm._olad = NumOladKh.Value
                        If _Type = ClsGlobal._TypeHokm.EetaieTabagheShoghliTashvighi Then
                            objClsTbHokms_FiHokm._TabagheTashvighi = 1
                        End If
                        objClsTbHokms_FiHokm._Mah = NumMahDol.Value
                        objClsTbHokms_FiHokm._MahExp = NumMahExp.Value
                        If CmbPostKh.Text <> String.Empty And CmbPostKh.SelectedIndex = -1 Then objClsTbHokms_FiHokm._Post = CmbPostKh.Text Else : objClsTbHokms_FiHokm._Post = CStr(CmbPostKh.SelectedValue)
                        objClsTbHokms_FiHokm._RotbeHerfei = CLng(CmbRotbeHerfeiKhNew.SelectedValue)
                        objClsTbHokms_FiHokm._Grade = NumGradeKhNew.Value
                        objClsTbHokms_FiHokm._SnPost = TxtShPost.Text
                        objClsTbHokms_FiHokm._TypeEstekhdam = CInt(cmbTypeEsteKhdamKh.SelectedValue)
                        objClsTbHokms_FiHokm._NesbatByIsargar = CLng(CmbTypeNesbatIsargarKh.SelectedValue)
                        objClsTbHokms_FiHokm._StatusIsargari = CLng(CmbStatusIsargari.SelectedValue)
                        objClsTbHokms_FiHokm._JanbAZI = numDarsadJanbaziKH.Value
                        objClsTbHokms_FiHokm._Azaadegi = NumAzadegi.Value
                        objClsTbHokms_FiHokm._HozorJebhe = NumHJebhe.Value
                        objClsTbHokms_FiHokm._Vahed = TxtMahalKhedmatKh.Text
                    End If

                    ' _State is set to _Pish a second time, after the band fields are filled.
                    objClsTbHokms_FiHokm._Sharh = TxtSharh.Text
                    objClsTbHokms_FiHokm._State = ClsGlobal._StateHokm._Pish

                    If NumGorohPast.Visible = True Then
                        objClsTbHokms_FiHokm._Update_Goroh_Past = ClsGlobal._Updated._Yes
                    End If

                    ' A _Temp_Nserial_Hokm of -1 is stored as 0, and any other value passes
                    ' through: -1 gives 0, 57 gives 57.
                    objClsTbHokms_FiHokm._Id_Edit = CType(IIf(_Temp_Nserial_Hokm = -1, 0, _Temp_Nserial_Hokm), Long)

                    ' The new id, or -1 on failure, is read back as Int64. On -1 nothing more
                    ' happens and blnSaved stays False.
                    objClsTbHokms_FiHokm._Id_TbHokms = CType(New ClsTbHokmsAccess()._Insert(objClsTbHokms_FiHokm, ClsGlobal._TypeDataBase.None, ""), Int64)
                    If objClsTbHokms_FiHokm._Id_TbHokms <> -1 Then
                        ' The id is kept in lngIdNew because objClsTbHokms_FiHokm is replaced by a
                        ' new search filter on the next lines.
                        Dim lngIdNew As Long = objClsTbHokms_FiHokm._Id_TbHokms
                        ' blnSaved is set as soon as the header insert succeeds, before any item
                        ' is inserted, so a later item failure still ends with OK.
                        blnSaved = True
                        objClsTbHokms_FiHokm = New ClsTbHokms.InfoTable
                        objClsTbHokms_FiHokm._DtEjra = TxtDtNew.Text
                        objClsTbHokms_FiHokm._Id_TbPrs = _Nserial_Prs
                        objClsTbHokms_FiHokm._State = ClsGlobal._StateHokm._Pish
                        objClsTbHokms_FiHokm._TypeHokm = _Type
                        ' objClsTbHokms, the form-level table read earlier for the prior record,
                        ' is overwritten with the records matching execution date, person, _Pish
                        ' state and type.
                        objClsTbHokms = New ClsTbHokmsAccess()._Search(objClsTbHokms_FiHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                        Dim i As Integer = 0

                        ' Items are cleared under lngIdNew, while the inserts below take their
                        ' header id from objClsTbHokms.Rows(0).
                        Call New ClsTbItemHokmAccess()._Delete_All(lngIdNew)
                        ' This loop has no success flag; a failed insert ends it by moving i to
                        ' the last index.
                        While i < GrdInfoNew.RowCount
                            Dim objClsTbItemHokm As New ClsTbItemHokm.InfoTable


                            objClsTbItemHokm._CodePardakht = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("CodePardakht").Value), 0, GrdInfoNew.GetRows(i).Cells("CodePardakht").Value))
                            objClsTbItemHokm._ScoreNew = CDbl(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("ScoreNew").Value), 0, GrdInfoNew.GetRows(i).Cells("ScoreNew").Value))
                            objClsTbItemHokm._FiNew = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("FiNew").Value), 0, GrdInfoNew.GetRows(i).Cells("FiNew").Value))
                            If _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                                objClsTbItemHokm._FiOld = CLng(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("FiOld").Value), 0, GrdInfoNew.GetRows(i).Cells("FiOld").Value)) 'Naghl
                                objClsTbItemHokm._ScoreOld = CDbl(IIf(IsDBNull(GrdInfoNew.GetRows(i).Cells("ScoreOld").Value), 0, GrdInfoNew.GetRows(i).Cells("ScoreOld").Value)) 'Naghl
                            Else
                                objClsTbItemHokm._FiOld = 0
                                objClsTbItemHokm._ScoreOld = 0
                            End If
                            objClsTbItemHokm._Update_FiNew = ClsGlobal._Updated._Yes
                            objClsTbItemHokm._Update_FiOld = ClsGlobal._Updated._Yes
                            objClsTbItemHokm._Update_ScoreNew = ClsGlobal._Updated._Yes
                            objClsTbItemHokm._Update_ScoreOld = ClsGlobal._Updated._Yes
                            objClsTbItemHokm._Update_Sharh_TbItemHokm = ClsGlobal._Updated._Yes
                            ' The header id is read on every row from the first row of the new
                            ' search result. The search must return at least one row, or Rows(0)
                            ' throws.
                            objClsTbItemHokm._ID_TbHokm = CLng(objClsTbHokms.Rows(0)("Id_TbHokms"))

                            If New ClsTbItemHokmAccess()._Insert(objClsTbItemHokm, ClsGlobal._TypeDataBase.None, "") = -1 Then
                                ' Setting i to RowCount - 1 makes the following i += 1 end the
                                ' loop. With 5 rows and a failure at i = 1, i becomes 4 and then
                                ' 5.
                                i = GrdInfoNew.RowCount - 1 'Naghl
                                MsgBox("خطا در درج اطلاعات حكم ، لطفا دوباره سعی كنید .", MsgBoxStyle.Critical, "خطا")
                            End If
                            i += 1

                        End While
                    End If
                End If

                ' Only a successful insert of a new ruling sets the result here; paths that only
                ' showed an error message leave the dialog open. When the form is shown modally,
                ' setting DialogResult closes it.
                If blnSaved Then DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

End Class
