' Handles opening and closing of the FrmStage580 form. On close, a Yes/No/Cancel prompt appears
' when the form is in insert state with TbpInfo visible, or when no TbH580 record has been stored
' yet. Yes writes the person row, then the insurance row, then the TbH580 row built from the
' controls. No deletes a TbH580 record and its dependent rows, but only when the record differs
' from the old one; Cancel keeps the form open. _Nserial_Insurance and _Nserial_TbH580 hold -1
' until the first successful insert and hold the new id afterwards, so later saves become updates.
' Loading settles the region id, tab selection and control states, then fills empty Calrorio
' combos by matching text against lookup tables.
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works together with the save code, which stores NumDarman's value in _tedad only while this
    ''' box is checked and stores 0 otherwise.
    ''' </summary>
    Private Sub CkbDarman_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbDarman.CheckedChanged
        NumDarman.Enabled = CkbDarman.Checked
    End Sub

    Private Sub FrmStage580_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' And and Or here evaluate every operand. The prompt appears in two cases: the form is in
        ' insert state with TbpInfo visible, or _Nserial_TbH580 is still -1 because nothing has
        ' been stored. In every other case the form closes without asking.
        If (_Form_State = ClsGlobal._state._insert And TbpInfo.TabVisible) Or _Nserial_TbH580 = -1 Then
            Dim result As DialogResult
            result = MessageBox.Show("آیا مایل به ذخیره اطلاعات می باشید؟", "ذخیره", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            If result = DialogResult.Yes Then
                Dim xPrsInfo As New ClsPrs.InfoTable
                Dim xAccessPrsInfo As New ClsPrsAccess

                ' _Nserial identifies the person and is reused as _ID_TbPrs for the insurance and
                ' TbH580 rows below. The two combos are copied only when an item is selected and
                ' its value is neither DBNull nor Nothing. Their update flags are set whether or
                ' not a value was assigned above.
                xPrsInfo._ID_TbPrs = _Nserial
                '********** Status Tarahol **********
                If Not CmbStatusWife.SelectedIndex = -1 AndAlso (Not IsDBNull(CmbStatusWife.SelectedValue) And Not IsNothing(CmbStatusWife.SelectedValue)) Then
                    xPrsInfo._StatusWife_TbPrs = CmbStatusWife.SelectedValue
                End If
                xPrsInfo._Update_StatusWife_TbPrs = ClsGlobal._Updated._Yes
                If Not CmbRegionShahrdari_TbPrs.SelectedIndex = -1 AndAlso (Not IsDBNull(CmbRegionShahrdari_TbPrs.SelectedValue) And Not IsNothing(CmbRegionShahrdari_TbPrs.SelectedValue)) Then
                    xPrsInfo._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
                End If
                xPrsInfo._Update_RegionShahrdari_TbPrs = ClsGlobal._Updated._Yes

                xPrsInfo._InsuranceOmr_TbPrs = CkbInsuranceOmr_TbPrs.Checked
                xPrsInfo._Update_InsuranceOmr_TbPrs = ClsGlobal._Updated._Yes
                ' The person row is written before the other two rows. If a later step fails and
                ' cancels the close, this update has already been sent.
                xAccessPrsInfo._Update(xPrsInfo)

                Dim _xInsuranceInfo As New ClsTbInsuranceData.InfoTable
                Dim xInsuranceAccess As New ClsTbInsuranceAccess

                _xInsuranceInfo._ID_TbPrs = _Nserial
                _xInsuranceInfo._One_TbInsurance = NumOne_TbInsurance.Value
                _xInsuranceInfo._Two_TbInsurance = NumTwo_TbInsurance.Value
                _xInsuranceInfo._Three_TbInsurance = NumThree_TbInsurance.Value
                _xInsuranceInfo._Primary_TbInsurance = NumPrimary_TbInsurance.Value
                _xInsuranceInfo._ID_TbUser = ClsGlobal._CurrentUser
                _xInsuranceInfo._Update_One_TbInsurance = ClsGlobal._Updated._Yes
                _xInsuranceInfo._Update_Two_TbInsurance = ClsGlobal._Updated._Yes
                _xInsuranceInfo._Update_Three_TbInsurance = ClsGlobal._Updated._Yes
                _xInsuranceInfo._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes
                ' -1 means no insurance row exists for this form yet. Insert returns the new id,
                ' or -1 on failure. Once stored, the id makes any later close attempt take the
                ' Update branch.
                If _Nserial_Insurance = -1 Then
                    _Nserial_Insurance = xInsuranceAccess.Insert(_xInsuranceInfo, ClsGlobal._TypeDataBase.None, "")
                    If _Nserial_Insurance = -1 Then
                        MessageBox.Show("خطا در ذخیره اطلاعات", "ذخیره", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Cancelling the close keeps the form open, and Exit Sub skips the TbH580
                        ' save entirely, so only the person update above has been sent.
                        e.Cancel = True
                        Exit Sub
                    End If
                Else
                    _xInsuranceInfo._ID_TbInsurance = _Nserial_Insurance
                    xInsuranceAccess.Update(_xInsuranceInfo)
                End If


                Dim _xInfoTable As ClsTbH580Data.InfoTable
                _xInfoTable = New ClsTbH580Data.InfoTable
                _xInfoTable._Adress = TxtAddress.Text
                _xInfoTable._CMeli = TxtCmeli.Text
                _xInfoTable._Cshobe = TxtCshobe.Text
                ' _DtEjra_Global is expected as a fixed-width date string; the base-date
                ' calculation below reads its year, month and day by position.
                _xInfoTable._dtEjra = _DtEjra_Global
                _xInfoTable._DtBorn = txtDtBorn.Text
                _xInfoTable._dtEstekhdam = txtDtEstekhdam.Text
                _xInfoTable._DtMadrak = txtDtMadrak.Text
                If Not IsDBNull(CmbBimebAZNESHASTEGI.SelectedValue) And Not IsNothing(CmbBimebAZNESHASTEGI.SelectedValue) Then
                    _xInfoTable._TypeSandoughBazneshastegi = CmbBimebAZNESHASTEGI.SelectedValue
                End If
                _xInfoTable._Family = TxtFamily.Text
                If Not IsDBNull(CmbIsar.SelectedValue) And Not IsNothing(CmbIsar.SelectedValue) Then _xInfoTable._Isar = CmbIsar.SelectedValue
                If Not IsDBNull(CmbJensiat.SelectedValue) And Not IsNothing(CmbJensiat.SelectedValue) Then _xInfoTable._Jensiat = CmbJensiat.SelectedValue
                _xInfoTable._kPosti = TxtKPosti.Text
                If Not IsDBNull(CmbMadrak.SelectedValue) And Not IsNothing(CmbMadrak.SelectedValue) Then _xInfoTable._madrak = CmbMadrak.SelectedValue
                _xInfoTable._Mob = Txtmob.Text
                _xInfoTable._MsBargharari = cmbMostanad.SelectedValue
                _xInfoTable._MSodor = TxtMsodor.Text
                _xInfoTable._Name = TxtName.Text
                If Not IsDBNull(CmbNbank.SelectedValue) And Not IsNothing(CmbNbank.SelectedValue) Then _xInfoTable._Nbank = CmbNbank.SelectedValue
                If Not IsDBNull(CmbTypeEstekhdam.SelectedValue) And Not IsNothing(CmbTypeEstekhdam.SelectedValue) Then _xInfoTable._TypeEstekhdam = CmbTypeEstekhdam.SelectedValue
                If Not IsDBNull(CmbIsar.SelectedValue) And Not IsNothing(CmbIsar.SelectedValue) Then _xInfoTable._Isar = CmbIsar.SelectedValue
                _xInfoTable._NFather = TxtNFather.Text
                _xInfoTable._Nshobe = TxtNshobe.Text
                ' _Post stores the displayed text of CmbNamePost, while _ID_TbPost below stores
                ' the selected value of CmbCodePost.
                _xInfoTable._Post = CmbNamePost.Text
                ' Calrorio and post codes are assigned only when an item is selected. Otherwise they
                ' keep the InfoTable's own value.
                If CmbCodePost.SelectedIndex <> -1 Then
                    _xInfoTable._ID_TbPost = CmbCodePost.SelectedValue
                End If
                If CmbCodePostCalrorio.SelectedIndex <> -1 Then
                    _xInfoTable._CodePost_Calrorio = CmbCodePostCalrorio.SelectedValue
                End If
                If CmbCodeMsodorCalrorio.SelectedIndex <> -1 Then
                    _xInfoTable._CodeMSodor_Calrorio = CmbCodeMsodorCalrorio.SelectedValue
                End If

                If CmbCodeMadrakCalrorio.SelectedIndex <> -1 Then
                    _xInfoTable._CodeMadrak_Calrorio = CmbCodeMadrakCalrorio.SelectedValue
                End If


                If CmbCodeReshteMadrakCalrorio.SelectedIndex <> -1 Then
                    _xInfoTable._CodeReshtehMadrak_Calrorio = CmbCodeReshteMadrakCalrorio.SelectedValue
                End If

                If Not IsDBNull(CmbRaste.SelectedValue) And Not IsNothing(CmbRaste.SelectedValue) Then _xInfoTable._Raste = CmbRaste.SelectedValue
                _xInfoTable._ReshteMadrak = TxtReshteMadrak.Text
                If Not IsDBNull(CmbRotbe.SelectedValue) And Not IsNothing(CmbRotbe.SelectedValue) Then _xInfoTable._Rotbe = CmbRotbe.SelectedValue
                If Not IsDBNull(CmbPerfectTalent.SelectedValue) And Not IsNothing(CmbPerfectTalent.SelectedValue) Then _xInfoTable._PerfectTalent = CmbPerfectTalent.SelectedValue
                _xInfoTable._Update_PerfectTalent = ClsGlobal._Updated._Yes
                If Not IsDBNull(cmbRank.SelectedValue) And Not IsNothing(cmbRank.SelectedValue) Then _xInfoTable._Rank = cmbRank.SelectedValue
                _xInfoTable._Update_Rank = ClsGlobal._Updated._Yes
                _xInfoTable._GradeRotbe = NumGradeRotbe.Value
                _xInfoTable._Update_GradeRotbe = ClsGlobal._Updated._Yes
                If Not IsDBNull(CmbSeriHarf.SelectedValue) And Not IsNothing(CmbSeriHarf.SelectedValue) Then _xInfoTable._SeriHarf = CmbSeriHarf.SelectedValue
                ' _Sabghe and, further down, _Tabaghe take the numeric controls' Text rather than
                ' their Value.
                _xInfoTable._Sabghe = NumSanavat.Text
                _xInfoTable._serialSh = TxtSerial.Text
                _xInfoTable._SeriNumber = TxtSeriNumber.Text
                _xInfoTable._MBorn = TxtMborn.Text
                _xInfoTable._ShHesab = txtShHesab.Text
                _xInfoTable._ShMostakhdem = TxtShMostakhdem.Text
                _xInfoTable._ShSh = TxtShShenasname.Text
                _xInfoTable._Tabaghe = numTabagheh.Text
                _xInfoTable._Tel = TxtTel.Text

                _xInfoTable._ID_TbPrs = _Nserial
                _xInfoTable._Month = NumMah.Value
                _xInfoTable._Day = NumRoz.Value
                _xInfoTable._Bimeh = CkbDarman.Checked
                ' IIf picks the count only while CkbDarman is checked. For example, with the box
                ' checked and NumDarman at 3, _tedad is 3; with it unchecked, _tedad is 0 whatever
                ' NumDarman shows.
                _xInfoTable._tedad = IIf(CkbDarman.Checked, NumDarman.Value, 0)
                _xInfoTable._SnForm = _SnForm
                _xInfoTable._DtForm = _DtForm
                _xInfoTable._ID_TbUser = ClsGlobal._CurrentUser
                ' New rows are always saved with the _Pish status, and the status update flag is
                ' always set.
                _xInfoTable._Status_TbH580 = ClsGlobal._StateHokm._Pish
                _xInfoTable._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                _xInfoTable._ID_Mantaghe = _ID_Mantaghe
                _xInfoTable._ID_Mantaghe_Sodor = ClsGlobal._CurrentMantaghe
                _xInfoTable._Calculated_Parameter_TbH580 = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)

                Dim blnReturn As Boolean
                ' A -1 id means the TbH580 record is new and must be inserted; any other value is
                ' the id of an existing record to update.
                If _Nserial_TbH580 = -1 Then
                    _xInfoTable._Status_TbH580 = ClsGlobal._StateHokm._Pish
                    _xInfoTable._Type_TbH580 = _Var_TypeBazneshastegi
                    'calculate base date
                    If _Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Fot Then
                        Dim pc As New System.Globalization.PersianCalendar
                        Dim d As New Date
                        ' The characters at positions 0–3, 5–6 and 8–9 are read as year, month and
                        ' day, and the substrings are converted to integers implicitly. For
                        ' example, "1399/05/20" gives year 1399, month 5 and day 20 in the
                        ' PersianCalendar. The result is a Date at 11:00 on that day.
                        d = pc.ToDateTime(_xInfoTable._dtEjra.Substring(0, 4), _xInfoTable._dtEjra.Substring(5, 2), _xInfoTable._dtEjra.Substring(8, 2), 11, 0, 0, 0)
                        ' The base date is the day after _dtEjra. Continuing the example,
                        ' 1399/05/20 becomes 1399/05/21 before it is turned back into a string by
                        ' _Set_String_PersianDate.
                        d = DateAdd(DateInterval.Day, 1, d)
                        _xInfoTable._DtBargharari = ClsGlobal._Set_String_PersianDate(d)
                    End If
                    ' The new id is kept in _Nserial_TbH580, so a failed insert leaves it at -1.
                    ' Because it is kept, a later close prompts again only while the id is still
                    ' -1 or the insert-state condition still holds.
                    _Nserial_TbH580 = New ClsTbH580Access()._Insert(_xInfoTable, ClsGlobal._TypeDataBase.None, "")
                    blnReturn = Not (_Nserial_TbH580 = -1)
                Else
                    _xInfoTable._ID_TbH580 = _Nserial_TbH580
                    'calculate base date
                    If _Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Fot Then
                        Dim pc As New System.Globalization.PersianCalendar
                        Dim d As New Date
                        ' Same base-date calculation as the insert branch, so an updated record
                        ' gets its _DtBargharari recomputed from the current _dtEjra.
                        d = pc.ToDateTime(_xInfoTable._dtEjra.Substring(0, 4), _xInfoTable._dtEjra.Substring(5, 2), _xInfoTable._dtEjra.Substring(8, 2), 11, 0, 0, 0)
                        d = DateAdd(DateInterval.Day, 1, d)
                        _xInfoTable._DtBargharari = ClsGlobal._Set_String_PersianDate(d)
                    End If
                    blnReturn = New ClsTbH580Access()._Update(_xInfoTable)
                End If
                ' On failure the close is cancelled, but the person and insurance writes made
                ' earlier in this handler have already been sent.
                If Not blnReturn Then
                    MessageBox.Show("خطا در ذخیره اطلاعات", "ذخیره", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                End If

            ElseIf result = DialogResult.No Then
                ' Records are deleted only when all three conditions hold: a current id exists, an
                ' old id exists, and the two ids differ. If either id is -1, or both are equal,
                ' answering No simply closes the form.
                If Not _Nserial_TbH580 = -1 And Not _Nserial_TbH580_Old = -1 And Not _Nserial_TbH580 = _Nserial_TbH580_Old Then
                    'Delete
                    Call New ClsTbH580Access()._Delete(_Nserial_TbH580)
                    ' Dependent rows tied to the TbH580 id are removed through each access class
                    ' in turn, passing _Var_Type_For_Form to those that take it.
                    Call New ClsHokmAccess()._Delete_TbH580(_Nserial_TbH580, _Var_Type_For_Form, ClsGlobal._TypeDataBase.None, "")
                    Call New ClsTbOneAccess()._Delete_TBH580(_Nserial_TbH580, _Var_Type_For_Form)
                    Call New ClsTbTwoAccess()._Delete_TBH580(_Nserial_TbH580, _Var_Type_For_Form)
                    Call New ClsTbThreeAccess()._Delete_TBH580(_Nserial_TbH580, _Var_Type_For_Form)
                    Call New ClsTbFourAccess()._Delete_TBH580(_Nserial_TbH580, _Var_Type_For_Form)
                    Call New ClsTbVaresAccess()._Delete_TbH580(_Nserial_TbH580, ClsGlobal._TypeDataBase.None, "")
                End If
            Else
                ' Cancel, or closing the prompt, keeps the form open with nothing written.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub FrmStage580_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '---------- Mantaghe Default --------
        _ID_Mantaghe = IIf(_ID_Mantaghe = 9999, ClsGlobal._Manategh._Setad_MadaresGhir, ClsGlobal._CurrentMantaghe)

        '---------- Selectd Tab --------
        If _Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Bazneshastegi Then
            TbpOne.Selected = True
        Else
            TbpInfo.Selected = True
        End If

        ' Whichever tab was picked above, ChangeLevel is called with TbpInfo's name and TbpInfo
        ' ends up selected.
        ChangeLevel(TbpInfo.Name, TbpInfo.Name)
        TbpInfo.Selected = True

        '---------- Calrorio Items ---------
        If Not CmbJensiat.SelectedIndex = -1 And Not CmbTaahol.SelectedIndex = -1 Then
            If Not IsDBNull(CmbJensiat.SelectedValue) And Not IsNothing(CmbJensiat.SelectedValue) And Not IsDBNull(CmbTaahol.SelectedValue) And Not IsNothing(CmbTaahol.SelectedValue) Then
                ' Enabled only when both combos hold non-null values, Jensiat equals Zan and
                ' Taahol equals Motakafel. Every other case, including either combo having no
                ' selection, disables CmbStatusWife.
                CmbStatusWife.Enabled = CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan And CmbTaahol.SelectedValue = ClsGlobal._Taahol.Motakafel
            Else
                CmbStatusWife.Enabled = False
            End If
        Else
            CmbStatusWife.Enabled = False
        End If


        '------------- Tab Region ------------
        CmbRegionShahrdari_TbPrs.Enabled = ClsGlobal._CurrentMantaghe >= 1101 And ClsGlobal._CurrentMantaghe <= 1199
        ' The region combo and the TbpOther tab are shown only for region ids 1101 through 1199
        ' inclusive. For example, a current region of 1150 enables both, while 1200 hides the tab.
        ' The close handler still writes the combo's value to the person row either way, if one is
        ' selected.
        TbpOther.TabVisible = CmbRegionShahrdari_TbPrs.Enabled
        '-----------------------------
        If IsNothing(CmbCodePostCalrorio.SelectedValue) And CmbNamePost.Text <> String.Empty Then
            ' The rasteh is matched first, and its result is passed in to narrow the post match.
            ' The matched post is then written as the text of CmbCodePostCalrorio.
            CmbCodePostCalrorio.Text = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, ClsGlobal._TypeDataBase.None, ""), "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1), CmbCodePost.SelectedValue)
        End If
        '----------------------------
        If IsNothing(CmbReshteMadrakCalrorio.SelectedValue) And TxtReshteMadrak.Text <> String.Empty Then
            ' Uses the same matching helper as the post lookup, with the full search result of an
            ' empty InfoTable as the candidates. Where the post lookup passes a narrowing column
            ' and value, this call passes String.Empty, 0 and -1.
            CmbReshteMadrakCalrorio.SelectedValue = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._ReshtehMadrakTasili, "Text_TbXEduField", "ID_TbXEduField", TxtReshteMadrak.Text, New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
        End If
        If IsNothing(CmbMadrakCalrorio.SelectedValue) And Not IsNothing(CmbMadrak.SelectedValue) Then
            ' Runs only when CmbMadrak has a value, and matches on CmbMadrak's displayed text
            ' rather than its value.
            CmbMadrakCalrorio.SelectedValue = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._MadrakTasili, "Text_TbXMadrak", "ID_TbXMadrak", CmbMadrak.Text, New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(New ClsTbXMadrakData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
        End If
        '------
        If IsNothing(CmbMsodorCalrorio.SelectedValue) And Not IsNothing(TxtMsodor.Text) Then
            ' Matches the city table against the text of TxtMsodor whenever CmbMsodorCalrorio has
            ' no value yet.
            CmbMsodorCalrorio.SelectedValue = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._City, "TeXt_TbXCity", "ID_TbXCity", TxtMsodor.Text, New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
        End If

        '------
        If CmbBimebAZNESHASTEGI.SelectedIndex = -1 Then
            ' When nothing is selected, the combo defaults to the item whose value is 1. The close
            ' handler therefore usually finds a value to copy into _TypeSandoughBazneshastegi.
            CmbBimebAZNESHASTEGI.SelectedValue = 1
        End If

    End Sub

End Class
