' Drives an embedded web browser through the steps of a multi-step web form, one step per call.
' _Register_Level picks the step from the page title. On the multi-tab form it also checks which
' tab button carries the clsbtn2 class. It then copies values from this form's controls into page
' inputs and either clicks the next button or calls the page's __doPostBack script. Progress
' between calls is kept in form fields: _FormState, the _Last_index_Insert_* indexes, the _Click_*
' flags, _InfoPrs and _Count_MainInfoPrs. On each list tab, _Compare runs first, and the row for
' the current index in _Var_Table_Moddified chooses whether to save, edit or delete.
Imports Janus.Windows.GridEX
Imports System.Data.SqlTypes
Imports System.Data.SqlServerCe


Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

#Region "Class_Element_In_Moddified_Hokm"

    ''' <summary>
    ''' Nothing assigns the function name and there is no Return, so every call returns the Boolean
    ''' default, False. Its real effect is on the page and on the form's fields. Each call reads the
    ''' live WbrMain.Document and acts on whatever step the browser shows at that moment. The
    ''' following step happens only on a later call, after the page has changed.
    ''' </summary>
    Public Function _Register_Level() As Boolean
        ' All work is skipped while TmrMain is enabled or no document is loaded. This is why the
        ' sign-in branch stops the timer after submitting: a running timer would block every later
        ' pass through this guard.
        If Not IsNothing(WbrMain.Document) And Not TmrMain.Enabled Then
            ' The title and each case literal both pass through _FixFarsi_For_Calrorio and Trim. A
            ' new case literal must be wrapped the same way, or it will not match.
            Select Case ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower()).Trim()
                ' ToLower is applied to the page title but not to the case literals. A literal
                ' containing upper-case Latin letters could therefore never match, even when the
                ' page shows exactly that text.
                Case ClsGlobal._FixFarsi_For_Calrorio("جمع آوری اطلاعات برقراری حقوق").Trim()
                    ' Credentials and names are written only when all four fields are empty,
                    ' so values already on the page are never overwritten. Because And does
                    ' not short-circuit, all four elements are looked up even when
                    ' _Calrorio_IsConnect is false.
                    If ClsGlobal._Calrorio_IsConnect And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName").GetAttribute("Value").ToString() = "" And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword").GetAttribute("Value") = "" And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName").GetAttribute("Value") = "" And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily").GetAttribute("Value") = "" Then
                        ' Each stored value is passed through _FixFarsiNumber_To_English before it
                        ' is written. This holds for the user name, the password and both name
                        ' fields, so the page receives the converted form rather than the raw
                        ' ClsGlobal value.
                        WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(ClsGlobal._Calrorio_UserName))
                        WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(ClsGlobal._Calrorio_Password))
                        WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(ClsGlobal._Calrorio_NameRegisterInfo))
                        WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(ClsGlobal._Calrorio_FamilyRegisterInfo))
                    End If
                    ' The hash number is captured only when all of these hold: the Calrorio tab is
                    ' visible, the trimmed TextBox_number value has exactly 5 characters, and all
                    ' four credential fields are filled. Because of AndAlso, _Validation runs only
                    ' when every earlier test is True. Example: " 12345 " trims to length 5 and
                    ' passes, while "1234" does not.
                    If TbpCalrorio.TabVisible And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_TextBox_number").GetAttribute("Value").Trim().Length = 5 And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName").GetAttribute("Value").ToString() <> "" And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword").GetAttribute("Value") <> "" And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName").GetAttribute("Value") <> "" And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily").GetAttribute("Value") <> "" AndAlso _Validation() Then
                        ' The value is stored untrimmed. Spaces that were ignored by the length
                        ' test stay in _HashNumberCalrorio; in the example above, " 12345 " is
                        ' stored with both spaces.
                        ClsGlobal._HashNumberCalrorio = WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_TextBox_number").GetAttribute("Value")
                    End If

                ' The second title literal is the sign-in step. The national code from TxtCmeli is
                ' written here, and the site's error label is checked after submission.
                Case ClsGlobal._FixFarsi_For_Calrorio("ورود").Trim()
                    ' The national code is written only while the error label is empty, so
                    ' the error check reads back the value the site returned.
                    If WbrMain.Document.GetElementById("ContentPlaceHolder1_lblError").InnerText = String.Empty Then
                        WbrMain.Document.GetElementById("ContentPlaceHolder1_txtNationalCode").SetAttribute("Value", TxtCmeli.Text)
                    End If
                    ' The site's error is shown and BtnLevel clicked only when the error label
                    ' has text and the national code field does not hold TxtCmeli.Text.
                    ' Otherwise, a passing validation submits through
                    ' btnEdit.
                    If WbrMain.Document.GetElementById("ContentPlaceHolder1_lblError").InnerText <> String.Empty And WbrMain.Document.GetElementById("ContentPlaceHolder1_txtNationalCode").GetAttribute("Value").ToString() <> TxtCmeli.Text Then
                        MsgBox(WbrMain.Document.GetElementById("ContentPlaceHolder1_lblError").InnerText, MsgBoxStyle.Information, "")
                        ' PerformClick raises BtnLevel's own Click handler on this form. After the
                        ' site's message has been shown, control therefore passes to whatever that
                        ' handler does.
                        BtnLevel.PerformClick()
                    ElseIf _Validation() Then
                        ' btnEdit is clicked first and TmrMain is stopped second. The stop keeps
                        ' the outer guard open, so the page loaded by this click is handled by the
                        ' next call.
                        WbrMain.Document.GetElementById("ContentPlaceHolder1_btnEdit").InvokeMember("click")
                        TmrMain.Stop()
                    End If

                ' On the third title, the ElseIf chain tests tab buttons in a fixed order:
                ' btnBazIdInfo, btnBazMainInfo, btn2SalAkhar, btnSavabegh, btnMovazzaf. Only the
                ' first matching tab is handled. Most tests also require the button that tab uses
                ' to move on to be present.
                Case ClsGlobal._FixFarsi_For_Calrorio("فرم شماره يک").Trim()
                    ' The lower-cased OuterHtml is searched for both a quoted and an unquoted
                    ' class attribute. For example, class="clsBtn2" lower-cases to match the first
                    ' form, and class=clsbtn2 matches the second. Or does not short-circuit, so
                    ' both Contains calls always run.
                    If (WbrMain.Document.GetElementById("btnBazIdInfo").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btnBazIdInfo").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btnGotoMainInfo")) Then
                        ' The reload question is asked only in manual mode (_Automat False), only
                        ' when identity data is already loaded (_InfoPrs True), and only while
                        ' _Showed_InfoPrs is False. The default button is No.
                        If _InfoPrs And Not _Automat And Not _Showed_InfoPrs Then
                            If MessageBox.Show("آیا دوباره می خواهید اطلاعات هويتي این صفحه را دوباره بارگذاری نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                ' Answering Yes clears _InfoPrs, so the block below writes the
                                ' identity fields again on this same pass.
                                _InfoPrs = False
                            End If
                            ' _Showed_InfoPrs is set whichever answer is given, so later passes
                            ' skip the question while the flag stays True.
                            _Showed_InfoPrs = True
                        End If
                        ' Identity fields are written only while _InfoPrs is False. That is on the
                        ' first visit, or after the user chose to reload.
                        If Not _InfoPrs Then
                            ' When the page has no ddlUnit drop-down, the unit name goes into the
                            ' txtUnit text box. When the drop-down exists, the unit code from
                            ' CmbCodeDastgahCalrorio is written into it instead.
                            If IsNothing(WbrMain.Document.GetElementById("ddlUnit")) Then
                                Dim strDastgah As String
                                strDastgah = ClsGlobal._FixFarsi_For_Calrorio(CmbDastgahCalrorio.Text)
                                ' Replace removes every occurrence of the parenthesised literal,
                                ' wherever it appears in the normalized unit text. For example,
                                ' "X" followed by the literal becomes "X".
                                strDastgah = strDastgah.Replace("(دولتي)", "")
                                WbrMain.Document.GetElementById("txtUnit").SetAttribute("Value", strDastgah)
                            Else
                                WbrMain.Document.GetElementById("ddlUnit").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(CmbCodeDastgahCalrorio.Text))
                            End If
                            ' The city code, employer number and issue-city code are each
                            ' converted by _FixFarsiNumber_To_English before being written to
                            ' their page inputs.
                            WbrMain.Document.GetElementById("ddlUnitCity").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(Cmb_Calrorio_CodeShahrestanMantaghe.Text))
                            WbrMain.Document.GetElementById("txtMostakhdemNo").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(TxtShMostakhdem.Text))
                            WbrMain.Document.GetElementById("txtSodourCity").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(Cmb_Calrorio_CodeMsodor.Text))
                            ' A SelectedValue equal to 1 chooses rbtnMale. Any other value goes to
                            ' the rbtnFemale branch. Only the chosen radio button's Value
                            ' attribute is set; the other is not touched.
                            If CmbJensiat.SelectedValue = 1 Then
                                WbrMain.Document.GetElementById("rbtnMale").SetAttribute("Value", "rbtnMale")
                            Else
                                WbrMain.Document.GetElementById("rbtnFemale").SetAttribute("Value", "rbtnFemale")
                            End If
                        End If
                        ' Validation runs on every pass of this tab, whether or not fields were
                        ' written. If it passes, the code clicks btnGotoMainInfo on a first fill,
                        ' or btnBazMainInfo when the data was already loaded.
                        If _Validation() Then
                            If Not _InfoPrs Then
                                If Not IsNothing(WbrMain.Document.GetElementById("btnGotoMainInfo")) Then
                                    WbrMain.Document.GetElementById("btnGotoMainInfo").InvokeMember("click")
                                End If
                            ElseIf Not IsNothing(WbrMain.Document.GetElementById("btnGotoMainInfo")) Then
                                WbrMain.Document.GetElementById("btnBazMainInfo").InvokeMember("click")
                            End If
                            ' _InfoPrs is set True after any passing validation. Later passes then
                            ' skip the field writes until the user asks to reload.
                            _InfoPrs = True
                        ElseIf Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) Then
                            ' On failure, the error list text and each of three keywords are
                            ' normalized by _FixFarsi_For_Calrorio so both sides compare in the
                            ' same form. If any keyword is found, LinkButton1 is clicked;
                            ' otherwise btnGotoMainInfo is clicked when present.
                            If ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.GetElementById("BulletedListErrors").InnerText).Contains(ClsGlobal._FixFarsi_For_Calrorio("مشخصات")) Or ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.GetElementById("BulletedListErrors").InnerText).Contains(ClsGlobal._FixFarsi_For_Calrorio("بازنشسته")) Or ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.GetElementById("BulletedListErrors").InnerText).Contains(ClsGlobal._FixFarsi_For_Calrorio("تکراري")) Then
                                WbrMain.Document.GetElementById("LinkButton1").InvokeMember("Click")
                            ElseIf Not IsNothing(WbrMain.Document.GetElementById("btnGotoMainInfo")) Then
                                WbrMain.Document.GetElementById("btnGotoMainInfo").InvokeMember("click")
                            End If
                        End If

                    ElseIf (WbrMain.Document.GetElementById("btnBazMainInfo").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btnBazMainInfo").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btnGotoLevel2")) Then
                        ' This question follows the same rule as the identity one but tracks
                        ' _Count_MainInfoPrs instead of a flag. It appears only in manual mode,
                        ' only when the count is above 0, and only until _Showed_MainInfoPrs is
                        ' set.
                        If _Count_MainInfoPrs <> 0 And Not _Automat And Not _Showed_MainInfoPrs Then
                            If MessageBox.Show("آیا دوباره می خواهید اطلاعات اصلی این صفحه را دوباره بارگذاری نمایید؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                ' Resetting the count to 0 both re-enables the field writes below
                                ' and restarts the step count that decides when btn2SalAkhar is
                                ' clicked.
                                _Count_MainInfoPrs = 0
                            End If
                            _Showed_MainInfoPrs = True
                        End If
                        ' Fields are written only when the count is 0, that is on the first
                        ' visit or after the user asks to reload.
                        If _Count_MainInfoPrs = 0 Then
                            Dim strValue As String
                            ' Each code is written before InvokeMember("keypress") is called on
                            ' the same element. Reversing the two calls would act on the old
                            ' value. The grade code and the course code both follow this order.
                            WbrMain.Document.GetElementById("txtGradeCode").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(CmbCodeMadrakCalrorio.Text))
                            WbrMain.Document.GetElementById("txtGradeCode").InvokeMember("keypress")
                            WbrMain.Document.GetElementById("txtCourseCode").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(CmbCodeReshteMadrakCalrorio.Text))
                            WbrMain.Document.GetElementById("txtCourseCode").InvokeMember("keypress")
                            strValue = txtDtMadrak.Text
                            ' The date text is split on the first character of _Dt_Seplator and
                            ' its three parts are joined with no separator. A 6-character text
                            ' also gets "13" in front. With a separator of "/", "65/3/1" becomes
                            ' "136531". A text with no separator makes index (1) raise
                            ' IndexOutOfRangeException.
                            If strValue.Length = 6 Then
                                WbrMain.Document.GetElementById("txtMadrakDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English("13" & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString()))
                            Else
                                ' Texts of any other length are joined without a prefix. For
                                ' example, "1365/03/01" becomes "13650301", and "1365/3/1" becomes
                                ' "136531". Parts are not padded.
                                WbrMain.Document.GetElementById("txtMadrakDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(strValue.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString()))
                            End If
                            ' With no selection, strValue becomes empty and no checkbox below is
                            ' set. Otherwise the selected value is cast to ClsGlobal._Isargari and
                            ' passed to GetString_Isargari.
                            If IsNothing(CmbIsar.SelectedValue) Then
                                strValue = String.Empty
                            Else
                                strValue = ClsGlobal.GetString_Isargari(CType(CInt(CmbIsar.SelectedValue), ClsGlobal._Isargari))
                            End If
                            ' The four keyword tests are independent. A string containing several
                            ' keywords sets several checkboxes: chbRazmandeh, chbAzadeh, chbJanbaz
                            ' and chbShahed each get Value "1". Boxes whose keyword is absent are
                            ' left as the page had them.
                            If strValue.Contains("رزمنده") Then
                                WbrMain.Document.GetElementById("chbRazmandeh").SetAttribute("Value", "1")
                            End If
                            If strValue.Contains("اسارت") Then
                                WbrMain.Document.GetElementById("chbAzadeh").SetAttribute("Value", "1")
                            End If
                            If strValue.Contains("جانیاز") Then
                                WbrMain.Document.GetElementById("chbJanbaz").SetAttribute("Value", "1")
                            End If
                            If strValue.Contains("شهید") Then
                                WbrMain.Document.GetElementById("chbShahed").SetAttribute("Value", "1")
                            End If
                            ' Drop-downs such as ddlEmpState, ddlRasteh, ddlJobRankCode and
                            ' ddlFirstEstablishDoc receive the combo's SelectedValue through CStr,
                            ' with no number conversion. Text inputs go through
                            ' _FixFarsiNumber_To_English instead.
                            WbrMain.Document.GetElementById("ddlEmpState").SetAttribute("Value", CStr(CmbBimebAZNESHASTEGI.SelectedValue))
                            ' The hire date follows the same 6-character rule as the degree date.
                            ' For example, "70/7/1" with a "/" separator becomes "137071".
                            strValue = txtDtEstekhdam.Text
                            If strValue.Length = 6 Then
                                WbrMain.Document.GetElementById("txtEmpDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English("13" & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString()))
                            Else
                                WbrMain.Document.GetElementById("txtEmpDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(strValue.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString()))
                            End If
                            WbrMain.Document.GetElementById("ddlRasteh").SetAttribute("Value", CStr(CmbRaste.SelectedValue))
                            WbrMain.Document.GetElementById("txtPost").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(CmbCodePostCalrorio.Text))
                            WbrMain.Document.GetElementById("ddlJobRankCode").SetAttribute("Value", CStr(CmbRotbe.SelectedValue))
                            WbrMain.Document.GetElementById("txtGroup").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(CType(TxtTabagheh, Control).Text))
                            ' CkbDarman decides which of the two radio buttons gets
                            ' checked="True". The other button's checked attribute is not cleared.
                            If CkbDarman.Checked Then
                                WbrMain.Document.GetElementById("rbtnTakmiliYes").SetAttribute("checked", "True")
                            Else
                                WbrMain.Document.GetElementById("rbtnTakmiliNo").SetAttribute("checked", "True")
                            End If
                            WbrMain.Document.GetElementById("ddlFirstEstablishDoc").SetAttribute("Value", CStr(cmbMostanad.SelectedValue))
                            ' The retire date is reformatted only when _DtEjra_Global contains the
                            ' separator, using the same 6-character rule. A value with no
                            ' separator, such as "13900101", is converted and written unchanged.
                            If _DtEjra_Global.Contains(ClsGlobal._Dt_Seplator) Then
                                strValue = _DtEjra_Global
                                If strValue.Length = 6 Then
                                    WbrMain.Document.GetElementById("txtRetireDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English("13" & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString()))
                                Else
                                    WbrMain.Document.GetElementById("txtRetireDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(strValue.Split(CChar(ClsGlobal._Dt_Seplator))(0).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(1).ToString() & strValue.Split(CChar(ClsGlobal._Dt_Seplator))(2).ToString()))
                                End If
                            Else
                                WbrMain.Document.GetElementById("txtRetireDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(_DtEjra_Global))
                            End If
                            ' A non-empty _DtFot ticks chbIsDead and copies the same date, without
                            ' splitting, into both txtDeathDate and txtMovEstablishDate.
                            If _DtFot <> String.Empty Then
                                WbrMain.Document.GetElementById("chbIsDead").SetAttribute("checked", "True")
                                WbrMain.Document.GetElementById("txtDeathDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(_DtFot))
                                WbrMain.Document.GetElementById("txtMovEstablishDate").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(_DtFot))
                            Else
                                ' With no death date, both date inputs are emptied, but chbIsDead
                                ' is left as it was.
                                WbrMain.Document.GetElementById("txtDeathDate").SetAttribute("Value", "")
                                WbrMain.Document.GetElementById("txtMovEstablishDate").SetAttribute("Value", "")
                            End If
                            ' ddlPayCity gets the raw text of Cmb_Calrorio_CodeShahrestanMantaghe,
                            ' with no number conversion.
                            WbrMain.Document.GetElementById("ddlPayCity").SetAttribute("Value", Cmb_Calrorio_CodeShahrestanMantaghe.Text)
                            ' String.Format uses the converted text as the format string and "D"
                            ' as an unused argument. The result is therefore the text itself
                            ' unless it holds braces. A text of "{0}" would become "D", and a lone
                            ' "{" raises FormatException.
                            WbrMain.Document.GetElementById("txtSepehrAccNo").SetAttribute("Value", String.Format(ClsGlobal._FixFarsiNumber_To_English(txtShHesab.Text), "D"))
                            WbrMain.Document.GetElementById("txtBranchCode").SetAttribute("Value", String.Format(ClsGlobal._FixFarsiNumber_To_English(TxtCshobe.Text), "D"))
                            WbrMain.Document.GetElementById("txtAddress").SetAttribute("Value", ClsGlobal._FixFarsiNumber_To_English(CType(TxtAddress, Control).Text))
                            ' _ExtractNumber_From_String runs first, and its result goes through
                            ' the same String.Format pattern. The postal code, phone and mobile
                            ' inputs all follow this path.
                            WbrMain.Document.GetElementById("txtPostalCode").SetAttribute("Value", String.Format(ClsGlobal._ExtractNumber_From_String(CType(TxtKPosti, Control).Text), "D"))
                            WbrMain.Document.GetElementById("txtPhone").SetAttribute("Value", String.Format(ClsGlobal._ExtractNumber_From_String(CType(TxtTel, Control).Text), "D"))
                            WbrMain.Document.GetElementById("txtMobile").SetAttribute("Value", String.Format(ClsGlobal._ExtractNumber_From_String(CType(Txtmob, Control).Text), "D"))
                        End If
                        ' Worked example in automatic mode: passes that start with counts 0,
                        ' 1, 2 and 3 leave counts 1, 2, 3 and 4. The first three click
                        ' btnGotoLevel2, and the fourth, now above 3, clicks btn2SalAkhar.
                        ' Only the first of those passes fills fields. In manual mode, a
                        ' failing validation raises the count from 0 to 1 once and then holds
                        ' it there, so btnGotoLevel2 is clicked on each
                        ' pass until validation passes.
                        If _Validation() Then
                            _Count_MainInfoPrs += 1
                        ElseIf Not _Automat Then
                            If _Count_MainInfoPrs = 0 Then
                                _Count_MainInfoPrs += 1
                            End If
                        Else
                            _Count_MainInfoPrs += 1
                        End If
                        ' The count is compared after it is updated on this pass. If the button
                        ' for the chosen branch is missing, nothing is clicked, but the count
                        ' change still stands.
                        If _Count_MainInfoPrs > 3 Then
                            If Not IsNothing(WbrMain.Document.GetElementById("btn2SalAkhar")) Then
                                WbrMain.Document.GetElementById("btn2SalAkhar").InvokeMember("click")
                            End If
                        ElseIf Not IsNothing(WbrMain.Document.GetElementById("btnGotoLevel2")) Then
                            WbrMain.Document.GetElementById("btnGotoLevel2").InvokeMember("click")
                        End If

                    ElseIf (WbrMain.Document.GetElementById("btn2SalAkhar").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btn2SalAkhar").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btn2Save2SalAkhar")) Then
                        ' The page window is scrolled by the control's pixel size, and
                        ' AutoScrollOffset is set to the same point. Every list tab does this
                        ' before acting.
                        WbrMain.Document.Window.ScrollTo(WbrMain.Size.Width, WbrMain.Size.Height)
                        WbrMain.AutoScrollOffset = New Point(WbrMain.Size.Width, WbrMain.Size.Height)
                        ' _FormState selects the action on this list tab. _insert compares the
                        ' current row, _Delete and _Edit each run a two-pass sequence guarded by
                        ' their click flag, and any other state, including _None, saves once.
                        If _FormState = ClsGlobal._state._insert Then
                            ' _Compare is called with the current row index before the view is
                            ' built, so the view reads _Var_Table_Moddified as it is after that
                            ' call.
                            _Compare(CInt(_Last_index_Insert_Hokm))
                            Dim dvModdified As New DataView
                            dvModdified.Table = CType(_Var_Table_Moddified, DataTable)
                            ' The filter is built by concatenation. Index 4 gives
                            ' "Index_Moddified=4". Zero matching rows means a plain save, one row
                            ' lets its Type_Moddified value choose the action, and more rows go to
                            ' the narrower filters below.
                            dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Hokm
                            If dvModdified.Count = 0 Then
                                If _Validation() Then
                                    ' The delay grows with the insert counter. For example,
                                    ' _Counter_Insert = 2 gives (2 + 1) * 2000 = 6000 ms.
                                    TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                    If Not IsNothing(WbrMain.Document.GetElementById("btn2Save2SalAkhar")) Then
                                        ' _Click_btnOkHokm is set and _Fix_Item_Hokm runs before
                                        ' the click. Whatever _Fix_Item_Hokm changes on the page
                                        ' is therefore part of the submission.
                                        _Click_btnOkHokm = True
                                        _Fix_Item_Hokm()
                                        WbrMain.Document.GetElementById("btn2Save2SalAkhar").InvokeMember("click")
                                    End If
                                End If
                            ElseIf dvModdified.Count = 1 Then
                                ' A DBNull action value leads to no action on this pass.
                                If Not IsDBNull(dvModdified(0)(_Type_Moddified)) Then
                                    If dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._insert Then
                                        _Fill_Form()
                                        If _Validation() Then
                                            TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                            If Not IsNothing(WbrMain.Document.GetElementById("btn2Save2SalAkhar")) Then
                                                _Fix_Item_Hokm()
                                                WbrMain.Document.GetElementById("btn2Save2SalAkhar").InvokeMember("click")
                                            End If
                                        End If
                                    ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Update Then
                                        ' Switching _FormState to _Edit sends the next pass into
                                        ' the _Edit branch. There, _Click_BtnEdit_Hokm decides
                                        ' whether to post back again or to fill and save.
                                        _FormState = ClsGlobal._state._Edit
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                        ' The page's __doPostBack script is called with
                                        ' _str_Web_Hokm as the first argument and "btnEdit$" plus
                                        ' the row index as the second. Index 3 gives "btnEdit$3".
                                        Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Hokm
                                        WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Hokm, strPostBack})
                                    ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                        _FormState = ClsGlobal._state._Delete
                                        ' Edit and delete use a 5000 ms step. _Counter_Delete = 1
                                        ' gives (1 + 1) * 5000 = 10000 ms.
                                        TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                        Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Hokm
                                        WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Hokm, strPostBack})
                                        ' After the delete postback, an index larger than the row
                                        ' count of objClsHokm_CalrorioView resets the index to 0
                                        ' and the state to _insert. For example, index 6 with 5
                                        ' rows resets both.
                                        If _Last_index_Insert_Hokm > objClsHokm_CalrorioView.Rows.Count Then
                                            _Last_index_Insert_Hokm = 0
                                            _FormState = ClsGlobal._state._insert
                                        End If
                                    End If
                                End If
                            Else
                                ' With several rows for the index, the filter narrows to
                                ' Type_Moddified 1. If exactly one such row exists, a save is
                                ' submitted.
                                dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Hokm & " and Type_Moddified=" & 1
                                If dvModdified.Count = 1 Then
                                    If _Validation() Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn2Save2SalAkhar")) Then
                                            _Fix_Item_Hokm()
                                            WbrMain.Document.GetElementById("btn2Save2SalAkhar").InvokeMember("click")
                                        End If
                                    End If
                                Else
                                    ' Otherwise the filter narrows to Type_Moddified 3. Any match
                                    ' posts a delete for the same index.
                                    dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Hokm & " and Type_Moddified=" & 3
                                    If dvModdified.Count <> 0 Then
                                        Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Hokm
                                        WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Hokm, strPostBack})
                                    End If
                                End If
                            End If
                        ElseIf _FormState = ClsGlobal._state._Delete Then
                            ' The delete takes two visits. On the first, the btnAskDel value is
                            ' set to "AskDel" and the button is clicked, then the delete postback
                            ' is sent, the flag is set and the state returns to _insert. The
                            ' second visit comes when the insert branch sets _Delete again.
                            If Not _Click_BtnDelete_Hokm Then
                                TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Hokm
                                WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Hokm, strPostBack})
                                _Click_BtnDelete_Hokm = True
                                _FormState = ClsGlobal._state._insert
                            Else
                                ' On the second visit, the flag is cleared, the index restarts at
                                ' 0, the state returns to _insert and btnAskDel is clicked once
                                ' more, with no postback.
                                _Click_BtnDelete_Hokm = False
                                _Last_index_Insert_Hokm = 0
                                _FormState = ClsGlobal._state._insert
                                WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                            End If
                        ElseIf _FormState = ClsGlobal._state._Edit Then
                            ' The edit also takes two visits. The first posts "btnEdit$" plus the
                            ' index and leaves _FormState at _Edit. The next pass therefore
                            ' reaches the Else branch, which fills and saves.
                            If Not _Click_BtnEdit_Hokm Then
                                TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Hokm
                                WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Hokm, strPostBack})
                                _Click_BtnEdit_Hokm = True
                            Else
                                _Click_BtnEdit_Hokm = False
                                ' The flag is cleared before filling, so an edit that fails
                                ' validation still returns to _insert. A new edit then starts
                                ' again from the postback step.
                                _Fill_Form()
                                If _Validation() Then
                                    If Not IsNothing(WbrMain.Document.GetElementById("btn2Save2SalAkhar")) Then
                                        _Fix_Item_Hokm()
                                        WbrMain.Document.GetElementById("btn2Save2SalAkhar").InvokeMember("click")
                                        _Click_btnOkHokm = True
                                    End If
                                    TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                    ' The error list is read in the same call as the save click.
                                    ' On error text, the index is set to grdinfo.RecordCount and
                                    ' the message is shown as critical.
                                    If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                        _Last_index_Insert_Hokm = grdinfo.RecordCount
                                        MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                    End If
                                End If
                                ' _insert is restored whether or not validation passed.
                                _FormState = ClsGlobal._state._insert
                            End If
                        Else
                            ' This branch fills and saves once. While _Click_btnOkHokm is False,
                            ' it clicks save and sets the flag. Once the flag is True, later
                            ' passes only check the error list.
                            _Fill_Form()
                            If _Validation() Then
                                If Not _Click_btnOkHokm Then
                                    If Not IsNothing(WbrMain.Document.GetElementById("btn2Save2SalAkhar")) Then
                                        _Click_btnOkHokm = True
                                        _Fix_Item_Hokm()
                                        WbrMain.Document.GetElementById("btn2Save2SalAkhar").InvokeMember("click")
                                    End If
                                    TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                Else
                                    _Click_btnOkHokm = True
                                    TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                    If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                        _Last_index_Insert_Hokm = grdinfo.RecordCount
                                        MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                    End If
                                End If
                                ' _FormState becomes _None only after a passing validation. A
                                ' failed validation leaves the state as it was, so the branch
                                ' repeats on the next pass.
                                _FormState = ClsGlobal._state._None
                            End If
                        End If

                    ElseIf WbrMain.Document.GetElementById("btnSavabegh").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btnSavabegh").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower()) Then
                        ' Inside the btnSavabegh tab, four sub-tabs are checked in order:
                        ' btn36Savabegh, btn37Savabegh, btn38Savabegh, btn39Savabegh. Each one
                        ' repeats the list-tab pattern with its own index, click flags, postback
                        ' target and row table. If none matches, nothing is done.
                        If (WbrMain.Document.GetElementById("btn36Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btn36Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btn36Ok")) Then
                            WbrMain.Document.Window.ScrollTo(WbrMain.Size.Width, WbrMain.Size.Height)
                            WbrMain.AutoScrollOffset = New Point(WbrMain.Size.Width, WbrMain.Size.Height)
                            If _FormState = ClsGlobal._state._insert Then
                                ' This sub-tab keys on _Last_index_Insert_One and posts back to
                                ' _str_Web_savabegh36.
                                _Compare(CInt(_Last_index_Insert_One))
                                Dim dvModdified As New DataView
                                dvModdified.Table = CType(_Var_Table_Moddified, DataTable)
                                dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_One
                                If dvModdified.Count = 0 Then
                                    If _Validation() Then
                                        TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn36Ok")) Then
                                            _Click_btn36Ok = True
                                            WbrMain.Document.GetElementById("btn36Ok").InvokeMember("click")
                                        End If
                                    End If
                                ElseIf dvModdified.Count = 1 Then
                                    If Not IsDBNull(dvModdified(0)(_Type_Moddified)) Then
                                        If dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._insert Then
                                            _Fill_Form()
                                            If _Validation() Then
                                                If Not IsNothing(WbrMain.Document.GetElementById("btn36Ok")) Then
                                                    ' Here the delay is set only when btn36Ok exists.
                                                    ' The other sub-tabs set it before checking for
                                                    ' their save button.
                                                    TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                                    WbrMain.Document.GetElementById("btn36Ok").InvokeMember("click")
                                                End If
                                            End If
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Update Then
                                            _FormState = ClsGlobal._state._Edit
                                            TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                            Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_One
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh36, strPostBack})
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                            _FormState = ClsGlobal._state._Delete
                                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_One
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh36, strPostBack})
                                            ' The reset compares the index with the row count of
                                            ' objClsTbOne.
                                            If _Last_index_Insert_One > objClsTbOne.Rows.Count Then
                                                _Last_index_Insert_One = 0
                                                _FormState = ClsGlobal._state._insert
                                            End If
                                        End If
                                    End If
                                Else
                                    dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_One & " and Type_Moddified=" & 1
                                    If dvModdified.Count = 1 Then
                                        If _Validation() Then
                                            If Not IsNothing(WbrMain.Document.GetElementById("btn36Ok")) Then
                                                WbrMain.Document.GetElementById("btn36Ok").InvokeMember("click")
                                            End If
                                        End If
                                    Else
                                        dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_One & " and Type_Moddified=" & 3
                                        If dvModdified.Count <> 0 Then
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_One
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh36, strPostBack})
                                        End If
                                    End If
                                End If
                            ElseIf _FormState = ClsGlobal._state._Delete Then
                                ' The delete pattern is the same as on the first list tab but uses
                                ' _Click_BtnDelete_36. The delay uses the 5000 ms step.
                                If Not _Click_BtnDelete_36 Then
                                    TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                    Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_One
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh36, strPostBack})
                                    _Click_BtnDelete_36 = True
                                    _FormState = ClsGlobal._state._insert
                                Else
                                    _Click_BtnDelete_36 = False
                                    _Last_index_Insert_One = 0
                                    _FormState = ClsGlobal._state._insert
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                End If
                            ElseIf _FormState = ClsGlobal._state._Edit Then
                                If Not _Click_BtnEdit_36 Then
                                    TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                    Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_One
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh36, strPostBack})
                                    _Click_BtnEdit_36 = True
                                Else
                                    _Click_BtnEdit_36 = False
                                    _Fill_Form()
                                    ' After a passing edit, the delay is (_Counter_Edit + 1) *
                                    ' 5000. _Counter_Edit = 0 gives 5000 ms.
                                    If _Validation() Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn36Ok")) Then
                                            WbrMain.Document.GetElementById("btn36ok").InvokeMember("click")
                                            _Click_btn36Ok = True
                                        End If
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            ' grdinfo.RecordCount is used for every tab's index,
                                            ' so the same grid's row count sets
                                            ' _Last_index_Insert_One here.
                                            _Last_index_Insert_One = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._insert
                                End If
                            Else
                                _Fill_Form()
                                If _Validation() Then
                                    ' The save-once branch uses _Click_btn36Ok and a 2000 ms step
                                    ' scaled by _Counter_Edit.
                                    If Not _Click_btn36Ok Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn36Ok")) Then
                                            WbrMain.Document.GetElementById("btn36ok").InvokeMember("click")
                                            _Click_btn36Ok = True
                                        End If
                                        TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                    Else
                                        _Click_btn36Ok = True
                                        TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            _Last_index_Insert_One = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._None
                                End If
                            End If

                        ElseIf (WbrMain.Document.GetElementById("btn37Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btn37Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btn37Ok")) Then
                            ' The second sub-tab keys on _Last_index_Insert_Two,
                            ' _str_Web_savabegh37 and objClsTbTwo.
                            WbrMain.Document.Window.ScrollTo(WbrMain.Size.Width, WbrMain.Size.Height)
                            WbrMain.AutoScrollOffset = New Point(WbrMain.Size.Width, WbrMain.Size.Height)
                            If _FormState = ClsGlobal._state._insert Then
                                _Compare(CInt(_Last_index_Insert_Two))
                                Dim dvModdified As New DataView
                                dvModdified.Table = CType(_Var_Table_Moddified, DataTable)
                                dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Two
                                If dvModdified.Count = 0 Then
                                    If _Validation() Then
                                        TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn37Ok")) Then
                                            _Click_btn37Ok = True
                                            WbrMain.Document.GetElementById("btn37ok").InvokeMember("click")
                                        End If
                                    End If
                                ElseIf dvModdified.Count = 1 Then
                                    If Not IsDBNull(dvModdified(0)(_Type_Moddified)) Then
                                        If dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._insert Then
                                            _Fill_Form()
                                            If _Validation() Then
                                                TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                                If Not IsNothing(WbrMain.Document.GetElementById("btn37Ok")) Then
                                                    WbrMain.Document.GetElementById("btn37ok").InvokeMember("click")
                                                End If
                                            End If
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Update Then
                                            _FormState = ClsGlobal._state._Edit
                                            ' Unlike the other tabs, the switch to edit here uses
                                            ' a 2000 ms step: _Counter_Edit = 1 gives 4000 ms, not
                                            ' 10000 ms.
                                            TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                            Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Two
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh37, strPostBack})
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                            _FormState = ClsGlobal._state._Delete
                                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Two
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh37, strPostBack})
                                            If _Last_index_Insert_Two > objClsTbTwo.Rows.Count Then
                                                _Last_index_Insert_Two = 0
                                                _FormState = ClsGlobal._state._insert
                                            End If
                                        End If
                                    End If
                                Else
                                    dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Two & " and Type_Moddified=" & 1
                                    If dvModdified.Count = 1 Then
                                        If _Validation() Then
                                            If Not IsNothing(WbrMain.Document.GetElementById("btn37Ok")) Then
                                                WbrMain.Document.GetElementById("btn37Ok").InvokeMember("click")
                                            End If
                                        End If
                                    Else
                                        dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Two & " and Type_Moddified=" & 3
                                        If dvModdified.Count <> 0 Then
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Two
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh37, strPostBack})
                                        End If
                                    End If
                                End If
                            ElseIf _FormState = ClsGlobal._state._Delete Then
                                If Not _Click_BtnDelete_37 Then
                                    TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                    Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Two
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh37, strPostBack})
                                    _Click_BtnDelete_37 = True
                                    _FormState = ClsGlobal._state._insert
                                Else
                                    _Click_BtnDelete_37 = False
                                    _Last_index_Insert_Two = 0
                                    _FormState = ClsGlobal._state._insert
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                End If
                            ElseIf _FormState = ClsGlobal._state._Edit Then
                                If Not _Click_BtnEdit_37 Then
                                    TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                    Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Two
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh37, strPostBack})
                                    _Click_BtnEdit_37 = True
                                Else
                                    _Click_BtnEdit_37 = False
                                    _Fill_Form()
                                    If _Validation() Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn37Ok")) Then
                                            WbrMain.Document.GetElementById("btn37Ok").InvokeMember("click")
                                            _Click_btn37Ok = True
                                        End If
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            _Last_index_Insert_Two = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._insert
                                End If
                            Else
                                _Fill_Form()
                                If _Validation() Then
                                    If Not _Click_btn37Ok Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn37Ok")) Then
                                            WbrMain.Document.GetElementById("btn37Ok").InvokeMember("click")
                                            _Click_btn37Ok = True
                                        End If
                                        ' The first save in this branch is timed by
                                        ' _Counter_Insert, while the repeat pass below uses
                                        ' _Counter_Edit.
                                        TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                    Else
                                        _Click_btn37Ok = True
                                        TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            _Last_index_Insert_Two = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._None
                                End If
                            End If

                        ElseIf (WbrMain.Document.GetElementById("btn38Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btn38Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btn38Ok")) Then
                            ' The third sub-tab keys on _Last_index_Insert_Three,
                            ' _str_Web_savabegh38 and objClsTbThree.
                            WbrMain.Document.Window.ScrollTo(WbrMain.Size.Width, WbrMain.Size.Height)
                            WbrMain.AutoScrollOffset = New Point(WbrMain.Size.Width, WbrMain.Size.Height)
                            If _FormState = ClsGlobal._state._insert Then
                                _Compare(CInt(_Last_index_Insert_Three))
                                Dim dvModdified As New DataView
                                dvModdified.Table = CType(_Var_Table_Moddified, DataTable)
                                dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Three
                                If dvModdified.Count = 0 Then
                                    If _Validation() Then
                                        TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn38Ok")) Then
                                            _Click_btn38Ok = True
                                            WbrMain.Document.GetElementById("btn38ok").InvokeMember("click")
                                        End If
                                    End If
                                ElseIf dvModdified.Count = 1 Then
                                    If Not IsDBNull(dvModdified(0)(_Type_Moddified)) Then
                                        If dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._insert Then
                                            _Fill_Form()
                                            If _Validation() Then
                                                TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                                If Not IsNothing(WbrMain.Document.GetElementById("btn38Ok")) Then
                                                    WbrMain.Document.GetElementById("btn38ok").InvokeMember("click")
                                                End If
                                            End If
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Update Then
                                            _FormState = ClsGlobal._state._Edit
                                            TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                            Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Three
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh38, strPostBack})
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                            _FormState = ClsGlobal._state._Delete
                                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Three
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh38, strPostBack})
                                            ' The reset compares the index with the row count of
                                            ' objClsTbThree.
                                            If _Last_index_Insert_Three > objClsTbThree.Rows.Count Then
                                                _Last_index_Insert_Three = 0
                                                _FormState = ClsGlobal._state._insert
                                            End If
                                        End If
                                    End If
                                Else
                                    dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Three & " and Type_Moddified=" & 1
                                    If dvModdified.Count = 1 Then
                                        If _Validation() Then
                                            If Not IsNothing(WbrMain.Document.GetElementById("btn38Ok")) Then
                                                WbrMain.Document.GetElementById("btn38Ok").InvokeMember("click")
                                            End If
                                        End If
                                    Else
                                        dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Three & " and Type_Moddified=" & 3
                                        If dvModdified.Count <> 0 Then
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Three
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh38, strPostBack})
                                        End If
                                    End If
                                End If
                            ElseIf _FormState = ClsGlobal._state._Delete Then
                                If Not _Click_BtnDelete_38 Then
                                    TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                    Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Three
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh38, strPostBack})
                                    _Click_BtnDelete_38 = True
                                    _FormState = ClsGlobal._state._insert
                                Else
                                    _Click_BtnDelete_38 = False
                                    _Last_index_Insert_Three = 0
                                    _FormState = ClsGlobal._state._insert
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                End If
                            ElseIf _FormState = ClsGlobal._state._Edit Then
                                If Not _Click_BtnEdit_38 Then
                                    TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                    Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Three
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh38, strPostBack})
                                    _Click_BtnEdit_38 = True
                                Else
                                    _Click_BtnEdit_38 = False
                                    _Fill_Form()
                                    If _Validation() Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn38Ok")) Then
                                            WbrMain.Document.GetElementById("btn38Ok").InvokeMember("click")
                                            _Click_btn38Ok = True
                                        End If
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            _Last_index_Insert_Three = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._insert
                                End If
                            Else
                                _Fill_Form()
                                If _Validation() Then
                                    If Not _Click_btn38Ok Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn38Ok")) Then
                                            WbrMain.Document.GetElementById("btn38Ok").InvokeMember("click")
                                            _Click_btn38Ok = True
                                        End If
                                        TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                    Else
                                        _Click_btn38Ok = True
                                        ' The repeat pass uses a fixed 1000 ms interval that does
                                        ' not depend on any counter.
                                        TmrMain.Interval = 1000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            _Last_index_Insert_Three = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._None
                                End If
                            End If

                        ElseIf (WbrMain.Document.GetElementById("btn39Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btn39Savabegh").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btn39Ok")) Then
                            ' The fourth sub-tab keys on _Last_index_Insert_Four,
                            ' _str_Web_savabegh39 and objClsTbFour.
                            WbrMain.Document.Window.ScrollTo(WbrMain.Size.Width, WbrMain.Size.Height)
                            WbrMain.AutoScrollOffset = New Point(WbrMain.Size.Width, WbrMain.Size.Height)
                            If _FormState = ClsGlobal._state._insert Then
                                _Compare(CInt(_Last_index_Insert_Four))
                                Dim dvModdified As New DataView
                                dvModdified.Table = CType(_Var_Table_Moddified, DataTable)
                                dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Four
                                If dvModdified.Count = 0 Then
                                    If _Validation() Then
                                        TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn39Ok")) Then
                                            _Click_btn39Ok = True
                                            WbrMain.Document.GetElementById("btn39ok").InvokeMember("click")
                                        End If
                                    End If
                                ElseIf dvModdified.Count = 1 Then
                                    If Not IsDBNull(dvModdified(0)(_Type_Moddified)) Then
                                        If dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._insert Then
                                            _Fill_Form()
                                            If _Validation() Then
                                                TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                                If Not IsNothing(WbrMain.Document.GetElementById("btn39Ok")) Then
                                                    WbrMain.Document.GetElementById("btn39ok").InvokeMember("click")
                                                End If
                                            End If
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Update Then
                                            _FormState = ClsGlobal._state._Edit
                                            TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                            Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Four
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh39, strPostBack})
                                        ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                            _FormState = ClsGlobal._state._Delete
                                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Four
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh39, strPostBack})
                                            If _Last_index_Insert_Four > objClsTbFour.Rows.Count Then
                                                _Last_index_Insert_Four = 0
                                                _FormState = ClsGlobal._state._insert
                                            End If
                                        End If
                                    End If
                                Else
                                    dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Four & " and Type_Moddified=" & 1
                                    If dvModdified.Count = 1 Then
                                        If _Validation() Then
                                            If Not IsNothing(WbrMain.Document.GetElementById("btn39Ok")) Then
                                                WbrMain.Document.GetElementById("btn39Ok").InvokeMember("click")
                                            End If
                                        End If
                                    Else
                                        dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Four & " and Type_Moddified=" & 3
                                        If dvModdified.Count <> 0 Then
                                            Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Four
                                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh39, strPostBack})
                                        End If
                                    End If
                                End If
                            ElseIf _FormState = ClsGlobal._state._Delete Then
                                If Not _Click_BtnDelete_39 Then
                                    ' Deletes on this sub-tab use a 2000 ms step. _Counter_Delete
                                    ' = 1 gives 4000 ms.
                                    TmrMain.Interval = (_Counter_Delete + 1) * 2000
                                    Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Four
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh39, strPostBack})
                                    _Click_BtnDelete_39 = True
                                    _FormState = ClsGlobal._state._insert
                                Else
                                    _Click_BtnDelete_39 = False
                                    _Last_index_Insert_Four = 0
                                    _FormState = ClsGlobal._state._insert
                                    WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                    WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                End If
                            ElseIf _FormState = ClsGlobal._state._Edit Then
                                If Not _Click_BtnEdit_39 Then
                                    TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                    Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Four
                                    WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh39, strPostBack})
                                    _Click_BtnEdit_39 = True
                                Else
                                    _Click_BtnEdit_39 = False
                                    _Fill_Form()
                                    If _Validation() Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn39Ok")) Then
                                            ' In this edit branch the click flag is set before
                                            ' clicking btn39Ok. The other sub-tabs set it after
                                            ' the click.
                                            _Click_btn39Ok = True
                                            WbrMain.Document.GetElementById("btn39Ok").InvokeMember("click")
                                        End If
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            _Last_index_Insert_Four = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._insert
                                End If
                            Else
                                _Fill_Form()
                                If _Validation() Then
                                    If Not _Click_btn39Ok Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btn39Ok")) Then
                                            WbrMain.Document.GetElementById("btn39Ok").InvokeMember("click")
                                            _Click_btn39Ok = True
                                        End If
                                        ' Both passes of this save-once branch use the 5000 ms
                                        ' step scaled by _Counter_Edit.
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                    Else
                                        _Click_btn39Ok = True
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                        If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                            _Last_index_Insert_Four = grdinfo.RecordCount
                                            MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                        End If
                                    End If
                                    _FormState = ClsGlobal._state._None
                                End If
                            End If
                        End If

                    ElseIf (WbrMain.Document.GetElementById("btnMovazzaf").OuterHtml.ToLower().Contains("class=".ToLower() & ControlChars.Quote & "clsbtn2".ToLower() & ControlChars.Quote) Or WbrMain.Document.GetElementById("btnMovazzaf").OuterHtml.ToLower().Contains("class=".ToLower() & "clsbtn2".ToLower())) And Not IsNothing(WbrMain.Document.GetElementById("btnMovIns")) Then
                        ' The btnMovazzaf tab repeats the list-tab pattern with
                        ' _Last_index_Insert_Vares, _str_Web_Vares and objClsTbVares_CalrorioView.
                        ' It uses btnMovIns as its save button.
                        WbrMain.Document.Window.ScrollTo(WbrMain.Size.Width, WbrMain.Size.Height)
                        WbrMain.AutoScrollOffset = New Point(WbrMain.Size.Width, WbrMain.Size.Height)
                        If _FormState = ClsGlobal._state._insert Then
                            _Compare(CInt(_Last_index_Insert_Vares))
                            Dim dvModdified As New DataView
                            dvModdified.Table = CType(_Var_Table_Moddified, DataTable)
                            dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Vares
                            If dvModdified.Count = 0 Then
                                If _Validation() Then
                                    TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                    If Not IsNothing(WbrMain.Document.GetElementById("btnMovIns")) Then
                                        _Click_btnVaresOk = True
                                        WbrMain.Document.GetElementById("btnMovIns").InvokeMember("click")
                                    End If
                                End If
                            ElseIf dvModdified.Count = 1 Then
                                If Not IsDBNull(dvModdified(0)(_Type_Moddified)) Then
                                    If dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._insert Then
                                        _Fill_Form()
                                        If _Validation() Then
                                            ' Saving a row already marked insert is timed here
                                            ' with the 5000 ms step scaled by _Counter_Edit. For
                                            ' example, _Counter_Edit = 0 gives 5000 ms.
                                            TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                            If Not IsNothing(WbrMain.Document.GetElementById("btnMovIns")) Then
                                                WbrMain.Document.GetElementById("btnMovIns").InvokeMember("click")
                                            End If
                                        End If
                                    ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Update Then
                                        _FormState = ClsGlobal._state._Edit
                                        TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                        Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Vares
                                        WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Vares, strPostBack})
                                    ElseIf dvModdified(0)(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                        _FormState = ClsGlobal._state._Delete
                                        ' Deletes on this tab use a 2000 ms step, both here and in
                                        ' the delete branch below.
                                        TmrMain.Interval = (_Counter_Delete + 1) * 2000
                                        Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Vares
                                        WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Vares, strPostBack})
                                        If _Last_index_Insert_Vares > objClsTbVares_CalrorioView.Rows.Count Then
                                            _Last_index_Insert_Vares = 0
                                            _FormState = ClsGlobal._state._insert
                                        End If
                                    End If
                                End If
                            Else
                                dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Vares & " and Type_Moddified=" & 1
                                If dvModdified.Count = 1 Then
                                    If _Validation() Then
                                        If Not IsNothing(WbrMain.Document.GetElementById("btnMovIns")) Then
                                            WbrMain.Document.GetElementById("btnMovIns").InvokeMember("click")
                                        End If
                                    End If
                                Else
                                    dvModdified.RowFilter = "Index_Moddified=" & _Last_index_Insert_Vares & " and Type_Moddified=" & 3
                                    If dvModdified.Count <> 0 Then
                                        Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Vares
                                        WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Vares, strPostBack})
                                    End If
                                End If
                            End If
                        ElseIf _FormState = ClsGlobal._state._Delete Then
                            If Not _Click_BtnDelete_Vares Then
                                TmrMain.Interval = (_Counter_Delete + 1) * 2000
                                Dim strPostBack As String = "btnDelete$" & _Last_index_Insert_Vares
                                WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                                WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Vares, strPostBack})
                                _Click_BtnDelete_Vares = True
                                _FormState = ClsGlobal._state._insert
                            Else
                                _Click_BtnDelete_Vares = False
                                _Last_index_Insert_Vares = 0
                                _FormState = ClsGlobal._state._insert
                                WbrMain.Document.GetElementById("btnAskDel").SetAttribute("value", "AskDel")
                                WbrMain.Document.GetElementById("btnAskDel").InvokeMember("click")
                            End If
                        ElseIf _FormState = ClsGlobal._state._Edit Then
                            If Not _Click_BtnEdit_Vares Then
                                TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                Dim strPostBack As String = "btnEdit$" & _Last_index_Insert_Vares
                                WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Vares, strPostBack})
                                _Click_BtnEdit_Vares = True
                            Else
                                _Click_BtnEdit_Vares = False
                                _Fill_Form()
                                If _Validation() Then
                                    If Not IsNothing(WbrMain.Document.GetElementById("btnMovIns")) Then
                                        ' _Click_btnVaresOk is set before the click, and
                                        ' _Fill_Form has already written the row's values to the
                                        ' page.
                                        _Click_btnVaresOk = True
                                        WbrMain.Document.GetElementById("btnMovIns").InvokeMember("click")
                                    End If
                                    TmrMain.Interval = (_Counter_Edit + 1) * 5000
                                    If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                        _Last_index_Insert_Vares = grdinfo.RecordCount
                                        MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                    End If
                                End If
                                _FormState = ClsGlobal._state._insert
                            End If
                        Else
                            _Fill_Form()
                            If _Validation() Then
                                If Not _Click_btnVaresOk Then
                                    If Not IsNothing(WbrMain.Document.GetElementById("btnMovIns")) Then
                                        _Click_btnVaresOk = True
                                        WbrMain.Document.GetElementById("btnMovIns").InvokeMember("click")
                                    End If
                                    TmrMain.Interval = (_Counter_Insert + 1) * 2000
                                Else
                                    _Click_btnVaresOk = True
                                    ' The repeat pass uses a fixed 1000 ms interval, as on the
                                    ' third sub-tab.
                                    TmrMain.Interval = 1000
                                    If Not IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) AndAlso WbrMain.Document.GetElementById("BulletedListErrors").InnerText <> String.Empty Then
                                        _Last_index_Insert_Vares = grdinfo.RecordCount
                                        MsgBox(WbrMain.Document.GetElementById("BulletedListErrors").InnerText, MsgBoxStyle.Critical, "")
                                    End If
                                End If
                                ' _None is set only after a passing validation, so the next pass
                                ' on this tab only repeats the error check.
                                _FormState = ClsGlobal._state._None
                            End If
                        End If
                    End If
            End Select
        End If
    End Function

#End Region

End Class
