''' <summary>
''' Dialog that collects a staff number, an execution date and a decree type, checks them, and opens
''' a prefilled FrmHokm.
''' </summary>
Public Class FrmInsertHokmJanus
#Region "Dclration"
    ''' <summary>
    ''' Holds the staff lookup result. It is Nothing until TxtCode first changes, then either an
    ''' empty ClsPrs when there is no single match or the one matching row.
    ''' </summary>
    Dim objClsPrs As ClsPrs
    ''' <summary>
    ''' Public and starting at _None. BtnOk_Click sets FrmHokm's own _SelectHokm from CkbVaghfe and
    ''' does not read this field.
    ''' </summary>
    Public _SelectHokm As ClsGlobal._SelectHokm = ClsGlobal._SelectHokm._None
    ''' <summary>
    ''' Optional upper limit for the execution date, in yyyy/mm/dd form. Empty means no extra limit.
    ''' </summary>
    Public _MaxDate As String = String.Empty
#End Region
    ''' <summary>
    ''' Prefills FrmHokm from row 0 of ObjView, the decree row picked by BtnOk_Click, so ObjView
    ''' must hold at least one row. Most fields follow one rule: a non-null value is copied to both
    ''' the current and the Kh control, and null resets them to no selection, empty text or 0.
    ''' </summary>
    Sub _Fill_FormStage_History(ByRef ObjFrmHamHokm As FrmHokm, ByVal ObjView As DataView, Optional ByVal _Var_Replaced As Boolean = False, _
                            Optional ByVal _Var_TypeBazneshastegi As ClsGlobal._AllTypeHokm = ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati, _
                            Optional ByVal _var_ClsPrs As ClsPrs = Nothing)

        ' With no ClsPrs passed, the form's own record is used. When one is passed, it also
        ' replaces the form's objClsPrs field, which later steps read. In both cases row 0 must
        ' exist.
        If IsNothing(_var_ClsPrs) Then
            ' From here on, _var_ClsPrs and the objClsPrs field refer to the same record. The
            ' marital-status reads below go through the field directly.
            _var_ClsPrs = objClsPrs
            ' Row 0 must exist. objClsPrs is set by TxtCode_TextChanged, and Validation has
            ' already required exactly one row before BtnOk_Click gets here.
            If Not IsDBNull(objClsPrs.Rows(0)("Status_Taahol")) Then
                ObjFrmHamHokm.CmbTaahol.SelectedValue = objClsPrs.Rows(0)("Status_Taahol")
                ObjFrmHamHokm.CmbTaaholKh.SelectedValue = objClsPrs.Rows(0)("Status_Taahol")
            Else
                ObjFrmHamHokm.CmbTaahol.SelectedIndex = -1
                ObjFrmHamHokm.CmbTaaholKh.SelectedIndex = -1
            End If
        Else
            ' Replacing the field matters for the region block after L11, which reads ID_TbPrs
            ' from objClsPrs. After this line that block sees the passed record, not the one the
            ' dialog looked up.
            objClsPrs = _var_ClsPrs

            ' The same rule as the branch above: a value goes to both combos, and null clears both
            ' selections.
            If Not IsDBNull(_var_ClsPrs.Rows(0)("Status_Taahol")) Then
                ObjFrmHamHokm.CmbTaahol.SelectedValue = _var_ClsPrs.Rows(0)("Status_Taahol")
                ObjFrmHamHokm.CmbTaaholKh.SelectedValue = _var_ClsPrs.Rows(0)("Status_Taahol")
            Else
                ObjFrmHamHokm.CmbTaahol.SelectedIndex = -1
                ObjFrmHamHokm.CmbTaaholKh.SelectedIndex = -1
            End If
        End If

        ' Comes after the staff-record value, so a non-null marital status on the decree overrides
        ' the staff record.
        If Not IsDBNull(ObjView(0)("Taahol")) Then
            ' Only a non-null value overrides. A null Taahol on the decree leaves whatever the
            ' staff-record block chose.
            ObjFrmHamHokm.CmbTaahol.SelectedValue = ObjView(0)("Taahol")
            ObjFrmHamHokm.CmbTaaholKh.SelectedValue = ObjView(0)("Taahol")
        End If

        ' One Goroh value seeds both the group and the Tabaghe counters. For example, Goroh 7 puts
        ' 7 in NumGorohNew and NumTabagheNew, and null puts 0 in both.
        If Not IsDBNull(ObjView(0)("Goroh")) Then
            ObjFrmHamHokm.NumGorohNew.Value = ObjView(0)("Goroh")
            ObjFrmHamHokm.NumTabagheNew.Value = ObjView(0)("Goroh")
        Else
            ObjFrmHamHokm.NumGorohNew.Value = 0
            ObjFrmHamHokm.NumTabagheNew.Value = 0
        End If

        ' The decree's Madrak drives both combos. Null clears them rather than keeping what the
        ' form had.
        If Not IsDBNull(ObjView(0)("Madrak")) Then
            ObjFrmHamHokm.CmbMadrak.SelectedValue = ObjView(0)("Madrak")
            ObjFrmHamHokm.CmbMadrakKh.SelectedValue = ObjView(0)("Madrak")
        Else
            ObjFrmHamHokm.CmbMadrak.SelectedIndex = -1
            ObjFrmHamHokm.CmbMadrakKh.SelectedIndex = -1
        End If

        ' Assigned through Text, not SelectedValue, so a value that is not a list item still
        ' shows. Null clears both texts.
        If Not IsDBNull(ObjView(0)("Reshte_Madrak")) Then
            ObjFrmHamHokm.CmbReshteh_Madrak.Text = ObjView(0)("Reshte_Madrak")
            ObjFrmHamHokm.CmbReshteh_MadrakKh.Text = ObjView(0)("Reshte_Madrak")
        Else
            ObjFrmHamHokm.CmbReshteh_Madrak.Text = ""
            ObjFrmHamHokm.CmbReshteh_MadrakKh.Text = ""
        End If

        ' RotbeShoghli fills the current rank combo and the new Kh combo together.
        If Not IsDBNull(ObjView(0)("RotbeShoghli")) Then
            ObjFrmHamHokm.CmbRotbe.SelectedValue = ObjView(0)("RotbeShoghli")
            ObjFrmHamHokm.CmbRotbeKhNew.SelectedValue = ObjView(0)("RotbeShoghli")
        Else
            ObjFrmHamHokm.CmbRotbe.SelectedIndex = -1
            ObjFrmHamHokm.CmbRotbeKhNew.SelectedIndex = -1
        End If

        ' Only the new Kh combo is filled. On null, SelectedValue is set to 0 rather than clearing
        ' the index.
        If Not IsDBNull(ObjView(0)("RotbeHerfei")) Then
            ObjFrmHamHokm.CmbRotbeHerfeiKhNew.SelectedValue = ObjView(0)("RotbeHerfei")
        Else
            ObjFrmHamHokm.CmbRotbeHerfeiKhNew.SelectedValue = 0
        End If

        ' Only the new grade counter is written. The old grade is handled by the GradePast block
        ' below.
        If Not IsDBNull(ObjView(0)("Grade")) Then
            ObjFrmHamHokm.NumGradeKhNew.Value = ObjView(0)("Grade")
        Else
            ObjFrmHamHokm.NumGradeKhNew.Value = 0
        End If

        ' Null sets SelectedValue to 0, the same way as RotbeHerfei above, instead of clearing the
        ' index.
        If Not IsDBNull(ObjView(0)("Rank")) Then
            ObjFrmHamHokm.CmbRankNew.SelectedValue = ObjView(0)("Rank")
        Else
            ObjFrmHamHokm.CmbRankNew.SelectedValue = 0
        End If

        ' Goroh_Past feeds both past counters, the same way Goroh feeds both new ones.
        If Not IsDBNull(ObjView(0)("Goroh_Past")) Then
            ObjFrmHamHokm.NumGorohPast.Value = ObjView(0)("Goroh_Past")
            ObjFrmHamHokm.NumTabagheOld.Value = ObjView(0)("Goroh_Past")

            ' A past group on the decree switches the target form to _vaghfe and shows the
            ' past-group controls. The Else branch does not hide them again.
            ObjFrmHamHokm._SelectHokm = ClsGlobal._SelectHokm._vaghfe
            ' These controls are made visible only on this branch. Whatever visibility FrmHokm
            ' starts with stays when Goroh_Past is null.
            ObjFrmHamHokm.NumGorohPast.Visible = True
            ObjFrmHamHokm.LblGorohPast.Visible = True
        Else
            ObjFrmHamHokm.NumGorohPast.Value = 0
            ObjFrmHamHokm.NumTabagheOld.Value = 0
        End If

        ' The Past fields follow the same rule: a value shows its control and label, while null
        ' only resets the value and leaves visibility as the form set it.
        If Not IsDBNull(ObjView(0)("RotbePast")) Then
            ' Null sets SelectedValue to -1 here, while the other Past combos use 0.
            ObjFrmHamHokm.CmbRotbeKhOld.SelectedValue = ObjView(0)("RotbePast")
            ObjFrmHamHokm.CmbRotbeKhOld.Visible = True
            ObjFrmHamHokm.LblRotbeKhOld.Visible = True
        Else
            ObjFrmHamHokm.CmbRotbeKhOld.SelectedValue = -1
        End If

        ' The old Kh combo for RotbeHerfeiPast. Its control and label appear only when the decree
        ' carries a value.
        If Not IsDBNull(ObjView(0)("RotbeHerfeiPast")) Then
            ObjFrmHamHokm.CmbRotbeHerfeiKhOld.SelectedValue = ObjView(0)("RotbeHerfeiPast")
            ObjFrmHamHokm.CmbRotbeHerfeiKhOld.Visible = True
            ObjFrmHamHokm.LblRotbeHerfeiKhOld.Visible = True
        Else
            ObjFrmHamHokm.CmbRotbeHerfeiKhOld.SelectedValue = 0
        End If

        ' GradePast fills the old grade counter. The new one was set from Grade above.
        If Not IsDBNull(ObjView(0)("GradePast")) Then
            ObjFrmHamHokm.NumGradeKhOld.Value = ObjView(0)("GradePast")
            ObjFrmHamHokm.NumGradeKhOld.Visible = True
            ObjFrmHamHokm.LblGradeKhOld.Visible = True
        Else
            ObjFrmHamHokm.NumGradeKhOld.Value = 0
        End If

        ' RankPast fills CmbRankOld. Null writes 0 as the value and leaves the combo hidden if it
        ' was hidden.
        If Not IsDBNull(ObjView(0)("RankPast")) Then
            ObjFrmHamHokm.CmbRankOld.SelectedValue = ObjView(0)("RankPast")
            ObjFrmHamHokm.CmbRankOld.Visible = True
            ObjFrmHamHokm.LblrankOld.Visible = True
        Else
            ObjFrmHamHokm.CmbRankOld.SelectedValue = 0
        End If

        ' TypeEstekhdam seeds both the current and the Kh employment-type combos.
        If Not IsDBNull(ObjView(0)("TypeEstekhdam")) Then
            ObjFrmHamHokm.cmbTypeEsteKhdam.SelectedValue = ObjView(0)("TypeEstekhdam")
            ObjFrmHamHokm.cmbTypeEsteKhdamKh.SelectedValue = ObjView(0)("TypeEstekhdam")
        Else
            ObjFrmHamHokm.cmbTypeEsteKhdam.SelectedIndex = -1
            ObjFrmHamHokm.cmbTypeEsteKhdamKh.SelectedIndex = -1
        End If

        ' On null only CmbRastehKh is cleared. CmbRasteh keeps any selection it had before this
        ' call.
        If Not IsDBNull(ObjView(0)("RASTEH")) Then
            ObjFrmHamHokm.CmbRasteh.SelectedValue = ObjView(0)("RASTEH")
            ObjFrmHamHokm.CmbRastehKh.SelectedValue = ObjView(0)("RASTEH")
        Else
            ObjFrmHamHokm.CmbRastehKh.SelectedIndex = -1
        End If

        ' Reshteh_Shoghli fills both combos, and null clears both.
        If Not IsDBNull(ObjView(0)("Reshteh_Shoghli")) Then
            ObjFrmHamHokm.CmbReshtehShoghli.SelectedValue = ObjView(0)("Reshteh_Shoghli")
            ObjFrmHamHokm.CmbReshtehShoghliKh.SelectedValue = ObjView(0)("Reshteh_Shoghli")
        Else
            ObjFrmHamHokm.CmbReshtehShoghli.SelectedIndex = -1
            ObjFrmHamHokm.CmbReshtehShoghliKh.SelectedIndex = -1
        End If

        ' Azaadegi, JanbAZI and HozorJebhe each go into a single counter, and null becomes 0.
        If Not IsDBNull(ObjView(0)("Azaadegi")) Then
            ObjFrmHamHokm.NumAzadegi.Value = ObjView(0)("Azaadegi")
        Else
            ObjFrmHamHokm.NumAzadegi.Value = 0
        End If

        If Not IsDBNull(ObjView(0)("JanbAZI")) Then
            ObjFrmHamHokm.numDarsadJanbaziKH.Value = ObjView(0)("JanbAZI")
        Else
            ObjFrmHamHokm.numDarsadJanbaziKH.Value = 0
        End If

        If Not IsDBNull(ObjView(0)("HozorJebhe")) Then
            ObjFrmHamHokm.NumHJebhe.Value = ObjView(0)("HozorJebhe")
        Else
            ObjFrmHamHokm.NumHJebhe.Value = 0
        End If

        ' Post is written through Text, so any value shows. Null clears both combos by index
        ' instead of by text.
        If Not IsDBNull(ObjView(0)("Post")) Then
            ObjFrmHamHokm.CmbPost.Text = ObjView(0)("Post")
            ObjFrmHamHokm.CmbPostKh.Text = ObjView(0)("Post")
        Else
            ObjFrmHamHokm.CmbPost.SelectedIndex = -1
            ObjFrmHamHokm.CmbPostKh.SelectedIndex = -1
        End If

        ' Sal, Mah and Roz each fill two counters, the plain one and the Dol one. For example, Sal
        ' 12, Mah 3 and Roz null give 12, 3 and 0 in both sets.
        If Not IsDBNull(ObjView(0)("Sal")) Then
            ObjFrmHamHokm.numSal.Value = ObjView(0)("Sal")
            ObjFrmHamHokm.numSalDol.Value = ObjView(0)("Sal")
        Else
            ObjFrmHamHokm.numSal.Value = 0
            ObjFrmHamHokm.numSalDol.Value = 0
        End If

        If Not IsDBNull(ObjView(0)("Mah")) Then
            ObjFrmHamHokm.numMah.Value = ObjView(0)("Mah")
            ObjFrmHamHokm.NumMahDol.Value = ObjView(0)("Mah")
        Else
            ObjFrmHamHokm.numMah.Value = 0
            ObjFrmHamHokm.NumMahDol.Value = 0
        End If

        If Not IsDBNull(ObjView(0)("Roz")) Then
            ObjFrmHamHokm.numRoz.Value = ObjView(0)("Roz")
            ObjFrmHamHokm.NumRozDol.Value = ObjView(0)("Roz")
        Else
            ObjFrmHamHokm.numRoz.Value = 0
            ObjFrmHamHokm.NumRozDol.Value = 0
        End If

        ' SalExp, MahExp and RozExp each fill one counter, and null becomes 0.
        If Not IsDBNull(ObjView(0)("SalExp")) Then
            ObjFrmHamHokm.NumSalExp.Value = ObjView(0)("SalExp")
        Else
            ObjFrmHamHokm.NumSalExp.Value = 0
        End If

        If Not IsDBNull(ObjView(0)("MahExp")) Then
            ObjFrmHamHokm.NumMahExp.Value = ObjView(0)("MahExp")
        Else
            ObjFrmHamHokm.NumMahExp.Value = 0
        End If

        If Not IsDBNull(ObjView(0)("RozExp")) Then
            ObjFrmHamHokm.NumRozExp.Value = ObjView(0)("RozExp")
        Else
            ObjFrmHamHokm.NumRozExp.Value = 0
        End If

        ' TabagheTashvighi fills only the Kh counter on FrmHokm.
        If Not IsDBNull(ObjView(0)("TabagheTashvighi")) Then
            ObjFrmHamHokm.NumTabahgTashvighiKh.Value = ObjView(0)("TabagheTashvighi")
        Else
            ObjFrmHamHokm.NumTabahgTashvighiKh.Value = 0
        End If

        ' Maghta fills both combos, and null clears both.
        If Not IsDBNull(ObjView(0)("Maghta")) Then
            ObjFrmHamHokm.CmbMaghta.SelectedValue = ObjView(0)("Maghta")
            ObjFrmHamHokm.CmbMaghtaKh.SelectedValue = ObjView(0)("Maghta")
        Else
            ObjFrmHamHokm.CmbMaghta.SelectedIndex = -1
            ObjFrmHamHokm.CmbMaghtaKh.SelectedIndex = -1
        End If

        ' A second pass over Taahol that touches CmbTaahol only. Null here clears CmbTaahol even
        ' when the staff record gave a value, while CmbTaaholKh keeps it.
        If Not IsDBNull(ObjView(0)("Taahol")) Then
            ObjFrmHamHokm.CmbTaahol.SelectedValue = ObjView(0)("Taahol")
        Else
            ObjFrmHamHokm.CmbTaahol.SelectedIndex = -1
        End If

        ' olad fills both child-count counters, and null gives 0 in each.
        If Not IsDBNull(ObjView(0)("olad")) Then
            ObjFrmHamHokm.NumOlad.Value = ObjView(0)("olad")
            ObjFrmHamHokm.NumOladKh.Value = ObjView(0)("olad")
        Else
            ObjFrmHamHokm.NumOlad.Value = 0
            ObjFrmHamHokm.NumOladKh.Value = 0
        End If

        ' -1 marks a decree row without a staff id.
        If Not IsDBNull(ObjView(0)("Id_TbPrs")) Then
            ' The decree's own staff id replaces whatever BtnOk_Click stored in _Nserial_Prs
            ' before this call.
            ObjFrmHamHokm._Nserial_Prs = ObjView(0)("Id_TbPrs")
        Else
            ObjFrmHamHokm._Nserial_Prs = -1
        End If


        ' Filter for the decree's payment items. Only _ID_TbHokm is set, so the search is by the
        ' decree id alone.
        Dim FilterHokm As New ClsTbItemHokm.InfoTable
        ' Id_TbHokms on the decree row must be non-null, since the items are looked up by it.
        FilterHokm._ID_TbHokm = ObjView(0)("Id_TbHokms")
        Dim ViewItemHokm As New DataView
        ' Wrapping the result in a DataView lets each payment block below narrow it with RowFilter
        ' without querying again.
        ViewItemHokm.Table = New ClsTbItemHokmAccess()._Search(FilterHokm, ClsGlobal._TypeDataBase.None, "", Nothing)

        ' A decree without item rows leaves all payment fields as they are.
        If ViewItemHokm.Count = 0 Then GoTo L11
        ' Both checks jump to L11, so the effective limit is 1388: payment items are copied only
        ' when the TxtDtNew year is 1388 or later. TxtDtNew must already hold the new date;
        ' BtnOk_Click sets it before calling this.
        If ObjFrmHamHokm.TxtDtNew.Text.Substring(0, 4) < 1370 Then GoTo L11
        ' The year is the first four characters of TxtDtNew, converted to a number for the
        ' comparison. For example, 1385/03/10 passes the first check but jumps here, and
        ' 1390/01/01 falls through to the payment blocks.
        If ObjFrmHamHokm.TxtDtNew.Text.Substring(0, 4) < 1388 Then GoTo L11

        'Fg_Haghe_Shoghli
        ViewItemHokm.RowFilter = "CodePardakht=" & 86
        ' Every payment block below follows one pattern. Each RowFilter replaces the previous one,
        ' and a block runs only when exactly one item matches. On each side, old and new, a
        ' nonzero score goes to the score control, otherwise the amount goes to the amount
        ' control. Null counts as 0, and the control not chosen keeps whatever value it already
        ' had.
        If ViewItemHokm.Count = 1 Then

            ' For example, ScoreOld 120 writes 120 to NumEmtiazHaghShoghlOld and leaves
            ' NumHaghShoghlOld as it was. ScoreOld null with FiOld 5000000 writes 5000000 to
            ' NumHaghShoghlOld instead.
            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazHaghShoghlOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumHaghShoghlOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            ' The new side is decided on its own, so one item can fill the old score control and
            ' the new amount control.
            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazHaghShoghlNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumHaghShoghlNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fg_Modiriat
        ViewItemHokm.RowFilter = "CodePardakht=" & 87
        ' Code 87 feeds the Modiriat pairs. As in every block, zero rows or more than one row for
        ' the code leave both pairs untouched.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEMtiazModiriatOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumModiriatOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If


            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEMtiazModiriatNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumModiriatNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi Haghe Shaghel
        ViewItemHokm.RowFilter = "CodePardakht=" & 88
        ' Code 88 feeds the HaghShaghel score and amount controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazHaghShaghelOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumHaghShaghelOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If


            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazHaghShaghelNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumHaghShaghelNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If


        'Fi_Tatbigh
        ViewItemHokm.RowFilter = "CodePardakht=" & 90
        ' Code 90 feeds the Tatbigh controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTatbighOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumTatbighOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTatbighNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumTatbighNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_Isargari "ايشارگري"
        ViewItemHokm.RowFilter = "CodePardakht=" & 91
        ' Code 91 feeds the Isargari controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazIsargariOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumIsargariOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazIsargariNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumIsargariNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_Isargari "‌Mazane Mowred Estefade"
        ViewItemHokm.RowFilter = "CodePardakht=" & 114
        ' Code 114 feeds the MabeoTefavoteT2BandZM87Isaragran controls, whatever the comment above
        ' it calls the item.
        If ViewItemHokm.Count = 1 Then
            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumMabeoTefavoteT2BandZM87IsaragranOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumMabeoTefavoteT2BandZM87IsaragranNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'MabeoTafavotDolati
        ViewItemHokm.RowFilter = "CodePardakht=" & 77
        ' Code 77 fills the NeshanDolati controls, while the comment above gives another name. The
        ' code decides which controls receive it.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazNeshanDolatiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumNeshanDolatiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazNeshanDolatiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumNeshanDolatiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_KhGang
        ViewItemHokm.RowFilter = "CodePardakht=" & 24
        ' Code 24 feeds the KhGang controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazKhGangOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumKhGangOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazKhGangNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumKhGangNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_Sakhtikar
        ViewItemHokm.RowFilter = "CodePardakht=" & 4
        ' Code 4 puts amounts into the Kh-suffixed SaKhtiKar controls and scores into the
        ' NumEmtiazSaKhtiKar ones.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazSaKhtiKarOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumSaKhtiKarKhOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazSaKhtiKarNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumSaKhtiKarKhNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_Vige
        ViewItemHokm.RowFilter = "CodePardakht=" & 66
        ' Code 66 uses the NumScore_Vige controls for scores, not an Emtiaz-named pair.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumScore_VigeOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumVigeOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumScore_VigeNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumVigeNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If


        'Fi_FogholAdeShoghl
        ViewItemHokm.RowFilter = "CodePardakht=" & 2
        ' Code 2 feeds the FogholAdeShoghl controls, with Kh in both the score and amount names.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazFogholAdeShoghlKHOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumFogholAdeShoghlKhOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazFogholAdeShoghlKhNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumFogholAdeShoghlKhNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If


        'FogholadeRotbehowzeQAza "‌
        'imtiyazRotbehowzeQAza"

        ViewItemHokm.RowFilter = "CodePardakht=" & 125
        ' Code 125 feeds the RotbeBandi score and Fogholade amount controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumScore_RotbeBandiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumFogholadeRotbeBandiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumScore_RotbeBandiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumFogholadeRotbeBandiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'EmtiazIsargari51
        ViewItemHokm.RowFilter = "CodePardakht=" & 27
        ' Code 27 feeds the Isargari51 controls, separate from the code 91 Isargari ones.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazIsargari51Old.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumIsargari51Old.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazIsargari51New.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumIsargari51New.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'EmtiazTafavotBandYe98 "‌
        'EmtiazTafavotBandyek98"

        ViewItemHokm.RowFilter = "CodePardakht=" & 115
        ' Code 115 feeds the TafavotBandYe98 controls.
        If ViewItemHokm.Count = 1 Then
            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTafavotBandYe98Old.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumTafavotBandYe98Old.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTafavotBandYe98New.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumTafavotBandYe98New.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'EmtiazTadil
        ViewItemHokm.RowFilter = "CodePardakht=" & 116
        ' Code 116 feeds the Tadil controls. The old amount control is named NumTadilold.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTadilOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumTadilold.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTadilNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumTadilNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'EmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400 "‌
        'EmtiazKaheshNashiazAjraie"
        ViewItemHokm.RowFilter = "CodePardakht=" & 123
        ' Code 123 feeds the KaheshNashiazAjraie controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If


        'Fi_HadeaghalDaryafti
        ViewItemHokm.RowFilter = "CodePardakht=" & 13
        ' Code 13 feeds the HadeaghalDaryafti controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazHadeaghalDaryaftiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumHadeaghalDaryaftiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazHadeaghalDaryaftiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumHadeaghalDaryaftiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If


        'Fi_AeleMandi
        ViewItemHokm.RowFilter = "CodePardakht=" & 11
        ' Code 11 feeds the AeleMandi controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazAeleMandiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumAeleMandiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazAeleMandiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumAeleMandiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_Olad
        ViewItemHokm.RowFilter = "CodePardakht=" & 12
        ' Code 12 feeds the payment controls NumOladOld and NumOladNew, not the child-count
        ' counters NumOlad and NumOladKh filled earlier.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazOladOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumOladOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazOladNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumOladNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_Badi
        ViewItemHokm.RowFilter = "CodePardakht=" & 7
        ' Code 7 feeds the BadiAboHava controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazBadiAboHavaOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumBadiAboHavaOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazBadiAboHavaNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumBadiAboHavaNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Fi_Toseia
        ViewItemHokm.RowFilter = "CodePardakht=" & 8 & " or " & "CodePardakht=" & 51
        ' Either of the two codes matches here. If the decree carries both, Count is 2 and neither
        ' control is written.
        If ViewItemHokm.Count = 1 Then
            ' When exactly one of codes 8 or 51 is present, that row fills the Tosea controls
            ' whichever code it has.
            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazToseaOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumToseaOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazToseaNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumToseaNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'EmtiazTafavotTatbigh_Maghamat
        ViewItemHokm.RowFilter = "CodePardakht=" & 93
        ' Code 93 feeds the TafavotTatbigh_Maghamat controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTafavotTatbigh_MaghamatOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumTafavotTatbigh_MaghamatOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTafavotTatbigh_MaghamatNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumTafavotTatbigh_MaghamatNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'FogholadeHemayatGhazaii
        ViewItemHokm.RowFilter = "CodePardakht=" & 121
        ' Code 121 feeds the FogholadeHemayatGhazai controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazFogholadeHemayatGhazaiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumFogholadeHemayatGhazaiOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazFogholadeHemayatGhazaiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumFogholadeHemayatGhazaiNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'TafavotTatbighSal90
        ViewItemHokm.RowFilter = "CodePardakht=" & 111
        ' Code 111 feeds the TafavotTatbighSal90 controls.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTafavotTatbighSal90Old.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumTafavotTatbighSal90Old.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTafavotTatbighSal90New.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumTafavotTatbighSal90New.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If

        'Tarmim
        ViewItemHokm.RowFilter = "CodePardakht=" & 126
        ' Code 126 feeds the Tarmim controls and is the last payment block.
        If ViewItemHokm.Count = 1 Then

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTarmimOld.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreOld")), 0, ViewItemHokm(0)("ScoreOld"))
            Else
                ObjFrmHamHokm.NumTarmimOld.Value = IIf(IsDBNull(ViewItemHokm(0)("FiOld")), 0, ViewItemHokm(0)("FiOld"))
            End If

            If IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew")) <> 0 Then
                ObjFrmHamHokm.NumEmtiazTarmimNew.Value = IIf(IsDBNull(ViewItemHokm(0)("ScoreNew")), 0, ViewItemHokm(0)("ScoreNew"))
            Else
                ObjFrmHamHokm.NumTarmimNew.Value = IIf(IsDBNull(ViewItemHokm(0)("FiNew")), 0, ViewItemHokm(0)("FiNew"))
            End If
        End If


' Every early exit from the payment section lands here, so the block below runs whatever the year
' or item count.
L11:

        ' Runs when the caller passes True for _Var_Replaced or the current region is
        ' _Tehran_Shahr_Bazneshastegi. BtnOk_Click passes False on the State 5 path, so there it
        ' runs only in that region.
        If _Var_Replaced = True Or ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
            Dim NewHist As New ClsTbHokms.InfoTable
            ' The execution date comes from this dialog's txtDtEjra, not from the decree row.
            NewHist._DtEjra = txtDtEjra.Text
            ' ObjView is the caller's view, still under whatever RowFilter the caller set. Count
            ' is the number of filtered rows.
            If ObjView.Count <> 0 Then
                ' The region is chosen in this order: the _Tehran_Shahr_Bazneshastegi region when
                ' it is current, then the decree's Mantagheh, then the current region when that
                ' column is null or the view is empty.
                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                    NewHist._Mantagheh = ClsGlobal._CurrentMantaghe
                ElseIf Not IsDBNull(ObjView(0)("Mantagheh")) Then
                    NewHist._Mantagheh = ObjView(0)("Mantagheh")
                Else
                    NewHist._Mantagheh = ClsGlobal._CurrentMantaghe
                End If

            Else
                NewHist._Mantagheh = ClsGlobal._CurrentMantaghe
            End If

            ' Reads objClsPrs, which is the record passed in when the caller supplied one, because
            ' of the assignment at the top of this method.
            NewHist._Id_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
            NewHist._Id_TbUser = ClsGlobal._CurrentUser
            NewHist._DtSodor = ClsGlobal._CurrentDate

            Dim LastInfo As New ClsTbHokms.InfoTable
            Dim LastTable As ClsTbHokms
            ' A separate query with the Serial selection, by staff id only, finds the person's
            ' latest serial.
            LastInfo._Selection = ClsTbHokms.Selection.Serial
            LastInfo._Id_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
            ' The search result is used through its Rows, so LastTable is read as a table, not as
            ' a view.
            LastTable = New ClsTbHokmsAccess()._Search(LastInfo, ClsGlobal._TypeDataBase.None, "", Nothing)
            If LastTable.Rows.Count = 1 Then
                ' For example, a stored Serial of 41 gives 42. With zero rows or several rows,
                ' _Serial keeps the InfoTable's default.
                NewHist._Serial = LastTable.Rows(0)("Serial") + 1
            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills the new decree from the research database when a connection exists and the user
    ''' agrees, otherwise from the staff record.
    ''' </summary>
    Sub _Fill_FormStage_ClsPrs(ByRef ObjFrmHamHokm As FrmHokm, ByVal ObjClsPrs As ClsPrs)
        ' The research-database path is offered only when this global flag is set. Otherwise
        ' control goes straight to the staff-record branch.
        If ClsGlobal._IsConnectPajohesh Then
            ' The prompt is shown on each call. Yes takes the research path, and No reaches L30
            ' through the GoTo below.
            If MsgBox("آیا می خواهید اطلاعات را از پایگاه پرسنلی پژوهش دریافت نمایید؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                If txtDtEjra.Text.Substring(0, 4) < 1370 Then
                ElseIf txtDtEjra.Text.Substring(0, 4) < 1388 Then
                End If
                ' The query asks for one event code for the employee whose Code is on the staff
                ' row. Row 0 of ObjClsPrs must exist.
                Dim Findate As New misarel.HokmKeshvariesView.InfoTable
                Findate._EmpID = ObjClsPrs.Rows(0)("Code")
                Findate._EventCode = 75

                Dim objClsAccess As New misarel.HokmKeshvariesAccess
                Dim ObjClsKeshlvarie As misarel.HokmKeshvariesView
                ' The result is checked for Nothing before its rows are read.
                ObjClsKeshlvarie = objClsAccess.Search_HokmKeshvariesView(Findate)
                ' Nothing gets a message. A result with zero or several rows leaves the form
                ' unchanged with no message.
                If IsNothing(ObjClsKeshlvarie) Then
                    MsgBox("اطلاعات مورد نیاز دریافت نشد", MsgBoxStyle.Critical, "")
                ElseIf ObjClsKeshlvarie.Rows.Count = 1 Then

                    ' EducationDocCode goes only into CmbMadrak. CmbMadrakKh keeps its prior
                    ' selection on both branches.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("EducationDocCode")) Then
                        ObjFrmHamHokm.CmbMadrak.SelectedValue = ObjClsKeshlvarie.Rows(0)("EducationDocCode")
                    Else
                        ObjFrmHamHokm.CmbMadrak.SelectedIndex = -1
                    End If

                    ' EducationMajorCode is written as text into both major combos, and null
                    ' clears both.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("EducationMajorCode")) Then
                        ObjFrmHamHokm.CmbReshteh_Madrak.Text = ObjClsKeshlvarie.Rows(0)("EducationMajorCode")
                        ObjFrmHamHokm.CmbReshteh_MadrakKh.Text = ObjClsKeshlvarie.Rows(0)("EducationMajorCode")
                    Else
                        ObjFrmHamHokm.CmbReshteh_Madrak.Text = ""
                        ObjFrmHamHokm.CmbReshteh_MadrakKh.Text = ""
                    End If

                    ' Tabageh fills only NumGorohNew. NumTabagheNew is not touched on this path.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("Tabageh")) Then
                        ObjFrmHamHokm.NumGorohNew.Value = ObjClsKeshlvarie.Rows(0)("Tabageh")
                    Else
                        ' Null falls back to the control's own Minimum instead of 0, so the value
                        ' stays inside the control's range.
                        ObjFrmHamHokm.NumGorohNew.Value = ObjFrmHamHokm.NumGorohNew.Minimum
                    End If

                    ' This value can be replaced by the second TabagheTashvigi block further down.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("TabagheTashvigi")) Then
                        ObjFrmHamHokm.NumTabahgTashvighiKh.Value = ObjClsKeshlvarie.Rows(0)("TabagheTashvigi")
                    Else
                        ObjFrmHamHokm.NumTabahgTashvighiKh.Value = ObjFrmHamHokm.NumTabahgTashvighiKh.Minimum
                    End If

                    ' RotbehShoghli seeds both the current and the new Kh rank combos.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("RotbehShoghli")) Then
                        ObjFrmHamHokm.CmbRotbe.SelectedValue = ObjClsKeshlvarie.Rows(0)("RotbehShoghli")
                        ObjFrmHamHokm.CmbRotbeKhNew.SelectedValue = ObjClsKeshlvarie.Rows(0)("RotbehShoghli")
                    Else
                        ObjFrmHamHokm.CmbRotbe.SelectedIndex = -1
                        ObjFrmHamHokm.CmbRotbeKhNew.SelectedIndex = -1
                    End If

                    ' RotbehShoghliHerfe selects the new Kh combo, and null clears it by index.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("RotbehShoghliHerfe")) Then
                        ObjFrmHamHokm.CmbRotbeHerfeiKhNew.SelectedValue = ObjClsKeshlvarie.Rows(0)("RotbehShoghliHerfe")
                    Else
                        ObjFrmHamHokm.CmbRotbeHerfeiKhNew.SelectedIndex = -1
                    End If

                    ' The same RotbehShoghliHerfe column is read again here, this time into
                    ' NumGradeKhNew, with null giving 0.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("RotbehShoghliHerfe")) Then
                        ObjFrmHamHokm.NumGradeKhNew.Value = ObjClsKeshlvarie.Rows(0)("RotbehShoghliHerfe")
                    Else
                        ObjFrmHamHokm.NumGradeKhNew.Value = 0
                    End If

                    ' SazPostCode is written as text into both post combos, and null empties both.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("SazPostCode")) Then
                        ObjFrmHamHokm.CmbPost.Text = ObjClsKeshlvarie.Rows(0)("SazPostCode")
                        ObjFrmHamHokm.CmbPostKh.Text = ObjClsKeshlvarie.Rows(0)("SazPostCode")
                    Else
                        ObjFrmHamHokm.CmbPost.Text = String.Empty
                        ObjFrmHamHokm.CmbPostKh.Text = String.Empty
                    End If

                    ' RasteType fills both Rasteh combos, and null clears both.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("RasteType")) Then
                        ObjFrmHamHokm.CmbRasteh.SelectedValue = ObjClsKeshlvarie.Rows(0)("RasteType")
                        ObjFrmHamHokm.CmbRastehKh.SelectedValue = ObjClsKeshlvarie.Rows(0)("RasteType")
                    Else
                        ObjFrmHamHokm.CmbRasteh.SelectedIndex = -1
                        ObjFrmHamHokm.CmbRastehKh.SelectedIndex = -1
                    End If

                    ' This block runs after the first TabagheTashvigi block, so its result stands.
                    ' Null gives 0 here rather than the control's Minimum.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("TabagheTashvigi")) Then
                        ObjFrmHamHokm.NumTabahgTashvighiKh.Value = CStr(ObjClsKeshlvarie.Rows(0)("TabagheTashvigi"))
                    Else
                        ObjFrmHamHokm.NumTabahgTashvighiKh.Value = 0
                    End If

                    ' IsargarType is passed as a string through CStr before it is matched to a
                    ' list value.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("IsargarType")) Then
                        ObjFrmHamHokm.CmbStatusIsargari.SelectedValue = CStr(ObjClsKeshlvarie.Rows(0)("IsargarType"))
                    Else
                        ObjFrmHamHokm.CmbStatusIsargari.SelectedIndex = -1
                    End If

                    ' EmployeeServiceType is passed as a string to both employment-type combos.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("EmployeeServiceType")) Then
                        ObjFrmHamHokm.cmbTypeEsteKhdam.SelectedValue = CStr(ObjClsKeshlvarie.Rows(0)("EmployeeServiceType"))
                        ObjFrmHamHokm.cmbTypeEsteKhdamKh.SelectedValue = CStr(ObjClsKeshlvarie.Rows(0)("EmployeeServiceType"))
                    Else
                        ObjFrmHamHokm.cmbTypeEsteKhdam.SelectedIndex = -1
                        ObjFrmHamHokm.cmbTypeEsteKhdamKh.SelectedIndex = -1
                    End If

                    ' ChildNo fills both child-count counters, and null zeroes both.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("ChildNo")) Then
                        ObjFrmHamHokm.NumOlad.Value = ObjClsKeshlvarie.Rows(0)("ChildNo")
                        ObjFrmHamHokm.NumOladKh.Value = ObjClsKeshlvarie.Rows(0)("ChildNo")
                    Else
                        ObjFrmHamHokm.NumOlad.Value = 0
                        ObjFrmHamHokm.NumOladKh.Value = 0
                    End If


                    ' MarriageStatus sets CmbTaahol only. CmbTaaholKh keeps its prior value on
                    ' this path.
                    If Not IsDBNull(ObjClsKeshlvarie.Rows(0)("MarriageStatus")) Then
                        ObjFrmHamHokm.CmbTaahol.SelectedValue = ObjClsKeshlvarie.Rows(0)("MarriageStatus")
                    Else
                        ObjFrmHamHokm.CmbTaahol.SelectedIndex = -1
                    End If
                End If


            Else
                ' Jumps into the Else branch, so declining behaves like having no research
                ' connection.
                GoTo L30
            End If
        Else
' Reached either when there is no research connection or when the user declined the prompt above.
L30:
            ' The staff-record column names differ from the decree view's, for example madrak here
            ' and Madrak there, ReshteMadrak here and Reshte_Madrak there.
            If Not IsDBNull(ObjClsPrs.Rows(0)("madrak")) Then
                ObjFrmHamHokm.CmbMadrak.SelectedValue = ObjClsPrs.Rows(0)("madrak")
                ObjFrmHamHokm.CmbMadrakKh.SelectedValue = ObjClsPrs.Rows(0)("madrak")
            Else
                ObjFrmHamHokm.CmbMadrak.SelectedIndex = -1
                ObjFrmHamHokm.CmbMadrakKh.SelectedIndex = -1
            End If

            ' ReshteMadrak is written as text into both major combos, and null empties both.
            If Not IsDBNull(ObjClsPrs.Rows(0)("ReshteMadrak")) Then
                ObjFrmHamHokm.CmbReshteh_Madrak.Text = ObjClsPrs.Rows(0)("ReshteMadrak")
                ObjFrmHamHokm.CmbReshteh_MadrakKh.Text = ObjClsPrs.Rows(0)("ReshteMadrak")
            Else
                ObjFrmHamHokm.CmbReshteh_Madrak.Text = String.Empty
                ObjFrmHamHokm.CmbReshteh_MadrakKh.Text = String.Empty
            End If

            ' Only a value above the control's Minimum is copied. Null, or a value at or below it,
            ' keeps the group already on the form.
            If Not IsDBNull(ObjClsPrs.Rows(0)("Tabaghe")) AndAlso ObjClsPrs.Rows(0)("Tabaghe") > ObjFrmHamHokm.NumGorohNew.Minimum Then
                ' For example, with Minimum 1, a Tabaghe of 5 is copied, while 1 or 0 leaves
                ' NumGorohNew unchanged.
                ObjFrmHamHokm.NumGorohNew.Value = ObjClsPrs.Rows(0)("Tabaghe")
            End If

            ' RotbeShoghli fills both rank combos, and null clears both.
            If Not IsDBNull(ObjClsPrs.Rows(0)("RotbeShoghli")) Then
                ObjFrmHamHokm.CmbRotbe.SelectedValue = ObjClsPrs.Rows(0)("RotbeShoghli")
                ObjFrmHamHokm.CmbRotbeKhNew.SelectedValue = ObjClsPrs.Rows(0)("RotbeShoghli")
            Else
                ObjFrmHamHokm.CmbRotbe.SelectedIndex = -1
                ObjFrmHamHokm.CmbRotbeKhNew.SelectedIndex = -1
            End If

            ' The one staff rank seeds both the old and the new rank controls.
            If Not IsDBNull(ObjClsPrs.Rows(0)("Rank")) Then
                ObjFrmHamHokm.CmbRankOld.SelectedValue = ObjClsPrs.Rows(0)("Rank")
                ObjFrmHamHokm.CmbRankNew.SelectedValue = ObjClsPrs.Rows(0)("Rank")
            Else
                ObjFrmHamHokm.CmbRankOld.SelectedIndex = -1
                ObjFrmHamHokm.CmbRankNew.SelectedIndex = -1
            End If

            ' GradeRotbe seeds both the old and new grade counters. Null sets both to 0.
            If Not IsDBNull(ObjClsPrs.Rows(0)("GradeRotbe")) Then
                ObjFrmHamHokm.NumGradeKhOld.Value = ObjClsPrs.Rows(0)("GradeRotbe")
                ObjFrmHamHokm.NumGradeKhNew.Value = ObjClsPrs.Rows(0)("GradeRotbe")
            Else
                ObjFrmHamHokm.NumGradeKhOld.Value = 0
                ObjFrmHamHokm.NumGradeKhNew.Value = 0
            End If

            ' TypeEstekhdam fills both employment-type combos, and null clears both.
            If Not IsDBNull(ObjClsPrs.Rows(0)("TypeEstekhdam")) Then
                ObjFrmHamHokm.cmbTypeEsteKhdam.SelectedValue = ObjClsPrs.Rows(0)("TypeEstekhdam")
                ObjFrmHamHokm.cmbTypeEsteKhdamKh.SelectedValue = ObjClsPrs.Rows(0)("TypeEstekhdam")
            Else
                ObjFrmHamHokm.cmbTypeEsteKhdam.SelectedIndex = -1
                ObjFrmHamHokm.cmbTypeEsteKhdamKh.SelectedIndex = -1
            End If

            ' As in the decree fill, null clears only CmbRastehKh and leaves CmbRasteh as it was.
            If Not IsDBNull(ObjClsPrs.Rows(0)("Raste")) Then
                ObjFrmHamHokm.CmbRasteh.SelectedValue = ObjClsPrs.Rows(0)("Raste")
                ObjFrmHamHokm.CmbRastehKh.SelectedValue = ObjClsPrs.Rows(0)("Raste")
            Else
                ObjFrmHamHokm.CmbRastehKh.SelectedIndex = -1
            End If

            ' A first pass that sets CmbTaahol alone. The block after Post repeats it and also
            ' covers CmbTaaholKh.
            If Not IsDBNull(ObjClsPrs.Rows(0)("Status_Taahol")) Then
                ObjFrmHamHokm.CmbTaahol.SelectedValue = ObjClsPrs.Rows(0)("Status_Taahol")
            Else
                ObjFrmHamHokm.CmbTaahol.SelectedIndex = -1
            End If

            ' Post is written as text into both post combos, and null empties both.
            If Not IsDBNull(ObjClsPrs.Rows(0)("Post")) Then
                ObjFrmHamHokm.CmbPost.Text = ObjClsPrs.Rows(0)("Post")
                ObjFrmHamHokm.CmbPostKh.Text = ObjClsPrs.Rows(0)("Post")
            Else
                ObjFrmHamHokm.CmbPost.Text = String.Empty
                ObjFrmHamHokm.CmbPostKh.Text = String.Empty
            End If

            ' Runs after the Status_Taahol block above and decides the final marital status. On
            ' null it picks index 1 in both combos instead of clearing them, so index 1 must exist
            ' in both lists.
            If Not IsDBNull(ObjClsPrs.Rows(0)("Status_Taahol")) Then
                ObjFrmHamHokm.CmbTaahol.SelectedValue = ObjClsPrs.Rows(0)("Status_Taahol")
                ObjFrmHamHokm.CmbTaaholKh.SelectedValue = ObjClsPrs.Rows(0)("Status_Taahol")


            Else
                ObjFrmHamHokm.CmbTaahol.SelectedIndex = 1
                ObjFrmHamHokm.CmbTaaholKh.SelectedIndex = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds the decree types, with Id_Domain as the value mirrored in TxtCodeType. Both
    ''' TxtCodeType handlers look codes up in the same domain list.
    ''' </summary>
    Sub _Initialize()

        ' ValueMember and DisplayMember are set before DataSource, so the binding uses these
        ' columns from the start.
        CmbTypeHokm.ValueMember = "Id_Domain"
        CmbTypeHokm.DisplayMember = "Name_Domain"
        ' A new domain list is built here. The TxtCodeType handlers build their own copies for
        ' lookups.
        CmbTypeHokm.DataSource = New ClsDomain(ClsGlobal._Enum._TypeHokm, False)

    End Sub

    ''' <summary>
    ''' Returns False when any check fails and marks each bad field through Err. objClsPrs must hold
    ''' the result of the latest staff lookup.
    ''' </summary>
    Function Validation() As Boolean

        ' Starts True. Each failed check sets it False, and nothing sets it back, so any single
        ' failure makes the result False.
        Dim Fg_Vali As Boolean = True

        ' objClsPrs is Nothing only if TxtCode has not changed since the form opened. The Else
        ' branch reports that case.
        If Not IsNothing(objClsPrs) Then

            ' Clears marks from a previous attempt, so only current problems blink.
            Err.Clear()
            ' Checks the format and range of the execution date first. The later limit checks
            ' slice txtDtEjra by position and need its yyyy/mm/dd shape.
            Dim ValidResult As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(txtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
            ' The four date checks form one ElseIf chain, so only the first failing limit is
            ' reported. The field checks below still run, so every bad field gets its own mark.
            If ValidResult <> ClsGlobal.ValidationResult.Valid Then
                Err.SetError(txtDtEjra, ClsGlobal.Get_Msg_Validation(ValidResult, "", ""))
                Fg_Vali = False
            ElseIf Math.Floor(ClsGlobal._Date_Max / 10000) < txtDtEjra.Text.Substring(0, 4) Then
                Err.SetError(txtDtEjra, "تاریخ اجرا فقط تا تاریخ " + IIf(ClsGlobal._Date_Max = 0L, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) + " مجاز می باشد ")
                Fg_Vali = False
            ElseIf ((txtDtEjra.Text.Substring(0, 4) * 10000) + (txtDtEjra.Text.Substring(5, 2) * 100) + txtDtEjra.Text.Substring(8, 2)) > ClsGlobal._Date_Max Then
                Err.SetError(txtDtEjra, "بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " + IIf(ClsGlobal._Date_Max = 0L, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) + " می باشید ")
                Fg_Vali = False
            ElseIf ((txtDtEjra.Text.Substring(0, 4) * 10000) + (txtDtEjra.Text.Substring(5, 2) * 100) + txtDtEjra.Text.Substring(8, 2)) > ClsGlobal._End_Date_License Then
                Err.SetError(txtDtEjra, "بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " + IIf(ClsGlobal._End_Date_License = 0L, "1300/01/01", ClsGlobal._End_Date_License.ToString.Substring(0, 4) & "/" & ClsGlobal._End_Date_License.ToString.Substring(4, 2) & "/" & ClsGlobal._End_Date_License.ToString.Substring(6, 2)) + " می باشید ")
                Fg_Vali = False
            End If

            ' After a failed or incomplete lookup objClsPrs is an empty ClsPrs, so zero rows land
            ' here.
            If objClsPrs.Rows.Count <> 1 Then
                ' Marks TxtCode whenever the lookup did not give exactly one row. This also covers
                ' a code shorter than eight characters.
                Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                Fg_Vali = False
            End If

            ' Typed text that matches no list item leaves SelectedIndex at -1. A selected item
            ' with a null value is also refused.
            If CmbTypeHokm.Text = String.Empty Then
                ' An empty combo text gets the IsNull message. The other two branches get InVaild.
                Err.SetError(CmbTypeHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
                Fg_Vali = False
            ElseIf CmbTypeHokm.SelectedIndex = -1 Then
                Err.SetError(CmbTypeHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                Fg_Vali = False
            ElseIf IsNothing(CmbTypeHokm.SelectedValue) Then
                Err.SetError(CmbTypeHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                Fg_Vali = False
            End If

            ' TxtCodeType takes up to three digits. "0" and "000" both compare equal to 0 and are
            ' refused.
            If TxtCodeType.Text = String.Empty Then
                Err.SetError(TxtCodeType, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
                Fg_Vali = False
            ElseIf TxtCodeType.Text = 0 Then
                Err.SetError(TxtCodeType, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                Fg_Vali = False
            End If

            'Fi_CheckDateFinal
            If Not _MaxDate = String.Empty Then
                ' Runs only after every earlier check passed, so txtDtEjra is known to be well
                ' formed before it is sliced.
                If Fg_Vali = True Then
                    ' Both dates become yyyymmdd numbers. For example, a _MaxDate of 1402/06/31
                    ' (14020631) refuses 1402/07/01 (14020701) and accepts 1402/06/31 itself.
                    If _MaxDate.Substring(0, 4) * 10000 + _MaxDate.Substring(5, 2) * 100 + _MaxDate.Substring(8, 2) < txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) Then
                        Err.SetError(txtDtEjra, " تاریخ اجراء " & txtDtEjra.Text & " نباید بزرگ تر از " & _MaxDate & " باشد ")
                        Fg_Vali = False
                    End If
                End If
            End If

            'BazneshastegiChek
            If Fg_Vali Then
                ' This query also runs only when everything else is valid. It asks for decrees
                ' before this execution date that are in the
                ' SelectLast_Before_Current_DtEjra_Require_Edit selection.
                Dim objInfo As New ClsTbHokms.InfoTable
                objInfo._Id_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
                objInfo._DtEjra = txtDtEjra.Text
                objInfo._Selection = ClsTbHokms.Selection.SelectLast_Before_Current_DtEjra_Require_Edit
                Dim objdll As New ClsTbHokmsAccess
                Dim dllview As ClsTbHokms = objdll._Search(objInfo, ClsGlobal._TypeDataBase.None, "", Nothing)
                ' Any such row blocks the new decree and marks TxtCode.
                If dllview.Rows.Count <> 0 Then
                    Err.SetError(TxtCode, "ابتدا احکام نیاز به اصلاح قبل از این حکم را صادر نمایید")
                    Fg_Vali = False
                End If
            End If

        Else
            ' The Nothing case gets its own message, distinct from the InVaild message used when
            ' the row count is wrong.
            Err.SetError(TxtCode, "پرسنل مورد نظر یافت نشد")
            Fg_Vali = False
        End If

        ' Error marks stay on the controls after a False result until the next Validation call
        ' clears them.
        Return Fg_Vali

    End Function

    ''' <summary>
    ''' Searches only once exactly eight characters are entered, matching the box's MaxLength. Any
    ''' other length empties the name and resets objClsPrs to an empty ClsPrs, not Nothing, so
    ''' Validation reports it through its row-count check. A successful lookup does not clear an
    ''' earlier error mark; Validation does that.
    ''' </summary>
    Private Sub TxtCode_TextChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles TxtCode.TextChanged
        If TxtCode.Text.Length <> 8 Then
            TxtName.Text = String.Empty
            objClsPrs = New ClsPrs
            Return
        End If
        Dim objinfo As New ClsPrs.InfoTable
        objinfo._Code = TxtCode.Text
        objClsPrs = (New ClsPrsAccess)._Search(objinfo, ClsGlobal._TypeDataBase.None, "")
        ' Zero matches and several matches are both treated as invalid.
        If objClsPrs.Rows.Count <> 1 Then
            Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            objClsPrs = New ClsPrs
            TxtName.Text = String.Empty
            Return
        End If
        ' A null part becomes empty, so a record with only a family name shows it after a leading
        ' space.
        TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Name")), String.Empty, objClsPrs.Rows(0)("Name")) + " " + IIf(IsDBNull(objClsPrs.Rows(0)("Family")), String.Empty, objClsPrs.Rows(0)("Family"))
    End Sub

    ''' <summary>
    ''' Validates, builds FrmHokm, chooses where its fields come from (last decree, staff record or
    ''' research database) and shows it modally. This dialog closes with OK only when FrmHokm
    ''' returns OK.
    ''' </summary>
    Private Sub BtnOk_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Validation guarantees a single staff row, so the Rows(0) reads below have a row to read.
        If Not Validation() Then Return
        ' A False result stops here with no message from this method.
        If Not ClsGlobal._IS_Vilad_Action(txtDtEjra.Text) Then Return
        'FinalCheck

        If txtDtEjra.Text.Substring(0, 4) * 10000 + txtDtEjra.Text.Substring(5, 2) * 100 + txtDtEjra.Text.Substring(8, 2) _
            > ClsGlobal._End_Date_License Then
            ' Validation has already refused any date past _End_Date_License, so this check
            ' repeats that limit and returns without a message.
            Return

        End If
        ' A new FrmHokm per click. It is shown modally at the end, and its result decides whether
        ' this dialog closes.
        Dim obj As New FrmHokm
        ' A null id becomes an empty string. The later queries pass the same value as _Id_TbPrs.
        obj._Nserial_Prs = IIf(IsDBNull(objClsPrs.Rows(0)("ID_TbPrs")), String.Empty, objClsPrs.Rows(0)("ID_TbPrs"))
        obj.txtCode.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Code")), String.Empty, objClsPrs.Rows(0)("Code"))
        obj.TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Name")), String.Empty, objClsPrs.Rows(0)("Name"))
        obj.TxtFamily.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Family")), String.Empty, objClsPrs.Rows(0)("Family"))
        obj.TxtFather.Text = IIf(IsDBNull(objClsPrs.Rows(0)("NFather")), String.Empty, objClsPrs.Rows(0)("NFather"))
        ' Must be set before any fill call, because _Fill_FormStage_History reads the year from
        ' TxtDtNew.
        obj.TxtDtNew.Text = txtDtEjra.Text
        ' Overwritten after the fill with TxtCodeType.Text. The two normally agree because the
        ' combo and the code box keep each other in sync.
        obj._Type = CmbTypeHokm.SelectedValue
        ' A null Jensiat defaults to 1.
        obj._Jensiat = IIf(IsDBNull(objClsPrs.Rows(0)("Jensiat")), 1, objClsPrs.Rows(0)("Jensiat"))
        ' The same date is written to TxtDtNew a second time, after _Type and _Jensiat are set.
        obj.TxtDtNew.Text = txtDtEjra.Text


        ' The same InfoTable is reused for two queries below, and a fresh one is built after L5.
        Dim objInfo_Max_Hokm As New ClsTbHokms.InfoTable
        Dim objDll_Max_Hokm As New ClsTbHokmsAccess
        Dim objView_Max_Hokm As New DataView
        Dim dllView_Max_Hokm As ClsTbHokms
        Dim Fg_Create_new_hokm As Boolean = True

        ' Gets the last decree in state _New for this person and date. It is kept both on FrmHokm
        ' and as objView_Max_Hokm for the row filters further down.
        objInfo_Max_Hokm._Selection = ClsTbHokms.Selection.SelectLast
        objInfo_Max_Hokm._Id_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0)("ID_TbPrs")), String.Empty, objClsPrs.Rows(0)("ID_TbPrs"))
        objInfo_Max_Hokm._DtEjra = txtDtEjra.Text
        objInfo_Max_Hokm._State = ClsGlobal._StateHokm._New

        ' The result is typed as ClsTbHokms and is used both as a table and as the source of
        ' objView_Max_Hokm.
        dllView_Max_Hokm = objDll_Max_Hokm._Search(objInfo_Max_Hokm, ClsGlobal._TypeDataBase.None, "", Nothing)
        obj.objClsTbHokms = dllView_Max_Hokm
        objView_Max_Hokm.Table = dllView_Max_Hokm

        ' The checkbox can only switch FrmHokm to _vaghfe. Unchecked leaves whatever FrmHokm
        ' starts with, and a Goroh_Past value in the decree fill can still switch it later.
        If CkbVaghfe.Checked Then
            obj._SelectHokm = ClsGlobal._SelectHokm._vaghfe
        End If
        ' Runs after objClsTbHokms and _SelectHokm are set and before any fill method writes to
        ' FrmHokm's controls.
        obj._initialize()

        ' Sets the same staff id again before the selection is switched to SelectAyandeh.
        objInfo_Max_Hokm._Id_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0)("ID_TbPrs")), String.Empty, objClsPrs.Rows(0)("ID_TbPrs"))
        ' Reuses the same InfoTable with another selection to get decrees dated after this one.
        ' With exactly one, its id goes to _Temp_Nserial_Hokm.
        objInfo_Max_Hokm._Selection = ClsTbHokms.Selection.SelectAyandeh
        objInfo_Max_Hokm._DtEjra = txtDtEjra.Text
        objDll_Max_Hokm = New ClsTbHokmsAccess
        dllView_Max_Hokm = objDll_Max_Hokm._Search(objInfo_Max_Hokm, ClsGlobal._TypeDataBase.None, "", Nothing)
        ' With several later decrees, _Temp_Nserial_Hokm is not set here.
        If dllView_Max_Hokm.Rows.Count = 1 Then
            obj._Temp_Nserial_Hokm = IIf(IsDBNull(dllView_Max_Hokm.Rows(0)("Id_TbHokms")), String.Empty, dllView_Max_Hokm.Rows(0)("Id_TbHokms"))
        End If


        ' True only when no later decree exists. With later decrees, Yes jumps to L10 and fills as
        ' in the no-later-decree case, while No falls to the Else branch, which fills from the
        ' staff record only.
        Dim Fg_Create_New_Item_Hokm As Boolean = dllView_Max_Hokm.Rows.Count = 0
        ' With no later decrees, Fg_Create_New_Item_Hokm is already True and the prompt is
        ' skipped.
        If dllView_Max_Hokm.Rows.Count <> 0 Then
            ' The deletion announced in this message is not carried out in this method.
            If MsgBox("بعد از تاريخ " & txtDtEjra.Text & " تعداد " & dllView_Max_Hokm.Rows.Count & " حکم ثبت گرديده است . در صورت ادامه حکم هاي بعدي حذف مي گردند. آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                ' Yes enters the last-decree fill below without going through the
                ' Fg_Create_New_Item_Hokm test.
                GoTo L10
            End If
        End If


        If Fg_Create_New_Item_Hokm = True Then
' Reached either by falling into the If with no later decrees or through the jump above.
L10:
            ' Picks the fill source. An empty last-decree view means the staff record is used.
            ' Otherwise rows are picked by State; each RowFilter replaces the previous one, and a
            ' fill happens only when exactly one row matches.
            If Not objView_Max_Hokm.Count = 0 Then
                objView_Max_Hokm.RowFilter = "State=" & 5
                ' A single State 5 row fills from history with _Var_Replaced False and
                ' _BedehiKosor_GhirRasmi as the type argument.
                If objView_Max_Hokm.Count = 1 Then
                    _Fill_FormStage_History(obj, objView_Max_Hokm, False, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi, objClsPrs)
                    ' Skips the State 1 check and the staff-record fills, and goes straight to
                    ' setting _Type.
                    GoTo L5
                End If
                objView_Max_Hokm.RowFilter = "State=" & 5
                If objView_Max_Hokm.Count = 1 Then
                    _Fill_FormStage_History(obj, objView_Max_Hokm, False, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi, objClsPrs)
                    GoTo L5
                End If
                ' The State 5 filter is replaced here, so State 1 is tried only when no single
                ' State 5 row was found.
                objView_Max_Hokm.RowFilter = "State=" & 1
                If objView_Max_Hokm.Count = 1 Then
                    ' In the _Tehran_Shahr_Bazneshastegi region the last decree is copied without
                    ' asking. Elsewhere the user chooses; No fills from the staff record and sets
                    ' _Temp_Nserial_Hokm to -1, replacing any later-decree id stored above.
                    If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                        ' In this region the decree's own Type_Event is passed as the type
                        ' argument, with _Var_Replaced True.
                        _Fill_FormStage_History(obj, objView_Max_Hokm, True, objView_Max_Hokm(0)("Type_Event"), objClsPrs)
                    Else
                        If MsgBox("آيا مي خواهيد اطلاعات آخرين حکم صادره را دریافت نماييد؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                            _Fill_FormStage_History(obj, objView_Max_Hokm, True, ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati, objClsPrs)
                        Else
                            _Fill_FormStage_ClsPrs(obj, objClsPrs)
                            ' -1 here replaces any later-decree id stored earlier, so FrmHokm gets
                            ' -1 whenever the user declines the history fill.
                            obj._Temp_Nserial_Hokm = -1
                        End If
                    End If

                    GoTo L5
                Else
                    ' A last decree exists but no single row has State 5 or State 1, so the staff
                    ' record is used. The view keeps its State=1 filter.
                    _Fill_FormStage_ClsPrs(obj, objClsPrs)
                End If
            Else
                ' No decree matched SelectLast for this person and date, so the staff record is
                ' the only source.
                _Fill_FormStage_ClsPrs(obj, objClsPrs)
            End If
        Else
            If Not objClsPrs.Rows.Count = 0 Then
            End If
            ' Reached when the user said No to the later-decree warning. The staff record is used
            ' even if a last decree exists.
            _Fill_FormStage_ClsPrs(obj, objClsPrs)
        End If
' Every fill path meets here.
L5:
        ' Overwrites the combo value set before the fill with the code box text. The two normally
        ' agree through the sync handlers.
        obj._Type = TxtCodeType.Text

        ' A fresh InfoTable keeps the SelectAyandeh selection set above out of this query. The
        ' result replaces obj.objClsTbHokms, and with exactly one row its items fill the old-items
        ' grid.
        objInfo_Max_Hokm = New ClsTbHokms.InfoTable
        ' The query repeats the first SelectLast search with the same person, date and state, so
        ' its result matches the one used for the fill.
        objInfo_Max_Hokm._Id_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0)("ID_TbPrs")), String.Empty, objClsPrs.Rows(0)("ID_TbPrs"))
        objInfo_Max_Hokm._State = ClsGlobal._StateHokm._New
        objInfo_Max_Hokm._Selection = ClsTbHokms.Selection.SelectLast
        objInfo_Max_Hokm._DtEjra = txtDtEjra.Text

        objDll_Max_Hokm = New ClsTbHokmsAccess
        dllView_Max_Hokm = objDll_Max_Hokm._Search(objInfo_Max_Hokm, ClsGlobal._TypeDataBase.None, "", Nothing)
        obj.objClsTbHokms = dllView_Max_Hokm
        ' With zero rows or several rows, GrdinfoOld keeps whatever data source FrmHokm gave it.
        If dllView_Max_Hokm.Rows.Count = 1 Then
            Dim objInfo_Item_Old_Max_Hokm As New ClsTbItemHokm.InfoTable
            Dim obj_Item_Old_Maxhokm As ClsTbItemHokm
            Dim objDll_Item_Old_MaxHokm As ClsTbItemHokmAccess
            objInfo_Item_Old_Max_Hokm._ID_TbHokm = dllView_Max_Hokm.Rows(0)("Id_TbHokms")
            objDll_Item_Old_MaxHokm = New ClsTbItemHokmAccess
            obj_Item_Old_Maxhokm = objDll_Item_Old_MaxHokm._Search(objInfo_Item_Old_Max_Hokm, ClsGlobal._TypeDataBase.None, "", Nothing)
            ' The item rows of the last decree are bound directly to FrmHokm's old-items grid.
            obj.GrdinfoOld.DataSource = obj_Item_Old_Maxhokm
        End If
        ' On any other result this dialog stays open, so the user can change the input and try
        ' again.
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Closing with OK tells this dialog's caller that a decree form was completed.
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub


    ''' <summary>
    ''' Acts only when exactly one person is matched; otherwise the menu item does nothing.
    ''' </summary>
    Private Sub CitPersonel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CitPersonel.Click
        ' The Nothing test covers the state before TxtCode ever changes, and the row-count test
        ' covers a failed lookup.
        If Not IsNothing(objClsPrs) AndAlso objClsPrs.Rows.Count = 1 Then
            Dim ObjPrs As New FrmPrs
            ' The FrmPrs record id comes from ID_TbPrs. The text fields below are copied one by
            ' one, with null becoming empty.
            ObjPrs.nserial = objClsPrs.Rows(0)("ID_TbPrs")
            ObjPrs.TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Name")), String.Empty, objClsPrs.Rows(0)("Name"))
            ObjPrs.TxtFamily.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Family")), String.Empty, objClsPrs.Rows(0)("Family"))
            ObjPrs.TxtCode.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Code")), String.Empty, objClsPrs.Rows(0)("Code"))
            ObjPrs.TxtNFather.Text = IIf(IsDBNull(objClsPrs.Rows(0)("NFather")), String.Empty, objClsPrs.Rows(0)("NFather"))
            ObjPrs.TxtMsodor.Text = IIf(IsDBNull(objClsPrs.Rows(0)("MSodor")), String.Empty, objClsPrs.Rows(0)("MSodor"))
            ObjPrs.TxtShMostakhdem.Text = IIf(IsDBNull(objClsPrs.Rows(0)("ShMostakhdem")), String.Empty, objClsPrs.Rows(0)("ShMostakhdem"))
            ObjPrs.TxtShShenasname.Text = IIf(IsDBNull(objClsPrs.Rows(0)("ShSh")), String.Empty, objClsPrs.Rows(0)("ShSh"))
            ObjPrs.TxtSeriNumber.Text = IIf(IsDBNull(objClsPrs.Rows(0)("SeriNumber")), String.Empty, objClsPrs.Rows(0)("SeriNumber"))
            ObjPrs.CmbSeri.Text = IIf(IsDBNull(objClsPrs.Rows(0)("SeriHarf")), String.Empty, objClsPrs.Rows(0)("SeriHarf"))
            ObjPrs.TxtSerialShenash.Text = IIf(IsDBNull(objClsPrs.Rows(0)("serialSh")), String.Empty, objClsPrs.Rows(0)("serialSh"))
            ObjPrs.txtDtBorn.Text = IIf(IsDBNull(objClsPrs.Rows(0)("DtBorn")), String.Empty, objClsPrs.Rows(0)("DtBorn"))
            ObjPrs.TxtCmeli.Text = IIf(IsDBNull(objClsPrs.Rows(0)("CMeli")), String.Empty, objClsPrs.Rows(0)("CMeli"))
            ' Shown modally. Nothing is read back from FrmPrs, so edits made there do not refresh
            ' objClsPrs or TxtName.
            ObjPrs.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Enter (13) or Backspace (8) reruns the type lookup. A text of "0" is skipped, and so is an
    ''' empty or non-numeric one, which the filter could not parse.
    ''' </summary>
    Private Sub TxtCodeType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCodeType.KeyPress
        ' Or evaluates both key tests, and AndAlso then stops at the first failing text test, so
        ' IsNumeric runs last.
        If (Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 8) AndAlso TxtCodeType.Text <> "0" AndAlso IsNumeric(TxtCodeType.Text) Then
            Dim objview As New DataView
            objview.Table = New ClsDomain(ClsGlobal._Enum._TypeHokm, False)
            ' The code is concatenated into the filter. For example, text 12 gives the filter
            ' Id_Domain=12.
            objview.RowFilter = "Id_Domain=" & TxtCodeType.Text
            If objview.Count = 1 Then
                ' The match is set through the value, so SelectedValueChanged fires and writes the
                ' same code back into TxtCodeType.
                CmbTypeHokm.SelectedValue = TxtCodeType.Text
            Else
                ' Clearing the index makes SelectedValue Nothing, which the SelectedValueChanged
                ' handler skips, so the typed code stays.
                CmbTypeHokm.SelectedIndex = -1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Mirrors the selected Id_Domain into the code box. That triggers TxtCodeType_TextChanged,
    ''' which selects the same value back. A cleared selection leaves the code text as typed.
    ''' </summary>
    Private Sub CmbTypeHokm_SelectedValueChanged( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles CmbTypeHokm.SelectedValueChanged
        ' Guards against the cleared state, when SelectedValue is Nothing and there is nothing to
        ' mirror.
        If Not IsNothing(CmbTypeHokm.SelectedValue) Then
            TxtCodeType.Text = CmbTypeHokm.SelectedValue
        End If

    End Sub

    ''' <summary>
    ''' Keeps the combo in step with the code as it is typed, using the same domain lookup as the
    ''' KeyPress handler but without its key or "0" tests.
    ''' </summary>
    Private Sub TxtCodeType_TextChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles TxtCodeType.TextChanged

        ' Non-numeric text, including empty, leaves the combo alone. A number missing from the
        ' domain clears the selection, which the handler above then skips because SelectedValue is
        ' Nothing.
        If IsNumeric(TxtCodeType.Text) Then
            Dim objview As New DataView
            ' A new domain list is built on every text change and used only for this count.
            objview.Table = New ClsDomain(ClsGlobal._Enum._TypeHokm, False)
            objview.RowFilter = "Id_Domain=" & TxtCodeType.Text
            If objview.Count = 1 Then
                ' Setting the value raises SelectedValueChanged, which writes the same text back.
                ' Since the text does not change, the mirroring stops there.
                CmbTypeHokm.SelectedValue = TxtCodeType.Text
            Else
                ' A numeric code absent from the domain, including 0, clears the combo. Validation
                ' then reports an invalid decree type.
                CmbTypeHokm.SelectedIndex = -1
            End If

        End If
    End Sub
End Class
