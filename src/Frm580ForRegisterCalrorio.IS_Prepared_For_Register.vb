' Reads the page loaded in WbrMain and works out which step of the web registration the site is
' on, storing it in _Current_Level and keeping the prior step in _Previous_Level. Known browser
' error titles stop TmrMain, hide objFrmWait and show message boxes. A recognised page is matched
' by its title against Persian literals, then confirmed by checking that specific element ids
' exist. On the numbered form page, the step is chosen from whichever tab button carries the
' clsbtn2 class, checked in a fixed order. Recognised steps reset the shared counters and insert
' indexes and call _Set_Message, so the state persists between calls.
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when a step was recognised, or when the level falls back from a known step to
    ''' _None. Returns False when no document exists, when an error page is shown, when the required
    ''' elements have not appeared yet, or when the level was already _None on an unknown page.
    ''' </summary>
    Private Function _IS_Prepared_For_Register() As Boolean
        ' The two progress values are zeroed on every call, before any page check, so they never
        ' carry over from a previous check.
        _wbr_Max_Proccess = 0
        _wbr_Proccess = 0

        ' Without a document, every branch is skipped and only the _FormState check at the end
        ' runs.
        If IsNothing(WbrMain.Document) = False Then

            ' On the certificate error page, script errors are no longer suppressed and TmrMain is
            ' stopped, but no message is shown. Control then reaches the end check and returns
            ' False.
            If _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Certificate Error: Navigation Blocked".ToLower Then
                WbrMain.ScriptErrorsSuppressed = False
                TmrMain.Stop()
            ElseIf _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Navigation Canceled".ToLower Then
                MsgBox("تنظیمات مربوط به Internet Options سیستم عامل رایانه خود را بررسی نماید", MsgBoxStyle.Critical, "بازنشستگی")
                TmrMain.Stop()
                ' objFrmWait is only hidden if it still exists. Hiding a disposed form would
                ' throw.
                If objFrmWait.IsDisposed = False Then
                    objFrmWait.Hide()
                End If
                BtnLevel.PerformClick()
            ElseIf _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "HTTPS Error: Content Blocked".ToLower Then
                MsgBox("دسترسی به سایت مسدود شده است", MsgBoxStyle.Critical, "بازنشستگی")
                TmrMain.Stop()
                If objFrmWait.IsDisposed = False Then
                    objFrmWait.Hide()
                End If
                BtnLevel.PerformClick()
            ElseIf WbrMain.ReadyState = WebBrowserReadyState.Complete And _FixFarsi_For_Calrorio(WbrMain.DocumentText.ToLower).Trim = "" Or _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
                TmrMain.Stop()
                TmrMessage.Stop()
                If objFrmWait.IsDisposed = False Then
                    objFrmWait.Hide()
                End If
                MsgBox("اتصال به اینترنت سیستم خود را چک نمایید و مجدداً سعی نمایید", MsgBoxStyle.Critical, "")
                ' This is the only early False inside the title checks. It bypasses the _FormState
                ' update at the end.
                Return False
            Else
                ' Script errors are suppressed from here on for every non-error page, whether or
                ' not its title is recognised below.
                WbrMain.ScriptErrorsSuppressed = True

                ' Both sides pass through _FixFarsi_For_Calrorio and Trim. The Persian literals have
                ' no letter case, so the ToLower on the title does not affect the match.
                Select Case _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim

                    ' This step requires all four input fields. If any is missing, no case action
                    ' runs and the call ends at the end check with False, leaving _Current_Level
                    ' unchanged.
                    Case _FixFarsi_For_Calrorio("جمع آوری اطلاعات برقراری حقوق").Trim
                        If (IsNothing(WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName")) = False And IsNothing(WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword")) = False And IsNothing(WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName")) = False And IsNothing(WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily")) = False) Then
                            ' All six counters and all six insert indexes are cleared, because
                            ' entering this step starts the data entry over.
                            _Counter_Hokm = 0
                            _Counter_One = 0
                            _Counter_Two = 0
                            _Counter_Three = 0
                            _Counter_Four = 0
                            _Counter_Vares = 0
                            _Last_index_Insert_Hokm = 0
                            _Last_index_Insert_One = 0
                            _Last_index_Insert_Two = 0
                            _Last_index_Insert_Three = 0
                            _Last_index_Insert_Four = 0
                            _Last_index_Insert_Vares = 0
                            _Previous_Level = _Current_Level
                            _Current_Level = _Level._Sign

                            ' The fields are filled only when _Calrorio_IsConnect is True and all
                            ' four fields are empty. A value already present in any one field,
                            ' whether typed or filled earlier, blocks all four writes. The stored
                            ' values pass through _FixFarsiNumber_To_English before being written.
                            If _Calrorio_IsConnect = True And (WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName").GetAttribute("Value").ToString = "") And (WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword").GetAttribute("Value") = "") And (WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName").GetAttribute("Value") = "") And (WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily").GetAttribute("Value") = "") Then
                                WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName").SetAttribute("Value", _FixFarsiNumber_To_English(_Calrorio_UserName))
                                WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword").SetAttribute("Value", _FixFarsiNumber_To_English(_Calrorio_Password))
                                WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName").SetAttribute("Value", _FixFarsiNumber_To_English(_Calrorio_NameRegisterInfo))
                                WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily").SetAttribute("Value", _FixFarsiNumber_To_English(_Calrorio_FamilyRegisterInfo))
                            End If
                            ' _Set_Message is called after the level change, so it sees the new
                            ' _Current_Level.
                            _Set_Message()
                            Return True

                        End If

                    Case _FixFarsi_For_Calrorio("ورود").Trim
                        ' The title match alone is not enough; the txtNationalCode element must
                        ' also exist. Otherwise the call ends with False.
                        If (IsNothing(WbrMain.Document.GetElementById("ContentPlaceHolder1_txtNationalCode")) = False) Then
                            _Counter_Hokm = 0
                            _Counter_One = 0
                            _Counter_Two = 0
                            _Counter_Three = 0
                            _Counter_Four = 0
                            _Counter_Vares = 0
                            _Last_index_Insert_Hokm = 0
                            _Last_index_Insert_One = 0
                            _Last_index_Insert_Two = 0
                            _Last_index_Insert_Three = 0
                            _Last_index_Insert_Four = 0
                            _Last_index_Insert_Vares = 0

                            'درخواست دوباره برقراری حقوق - ثبت کاربر جدید برای برقراری حقوق جدید
                            If (_Calrorio_Show_BtnRegister = True) Then
                                _Previous_Level = _Current_Level
                                _Current_Level = _Level._SetCode
                                _Set_Message()
                            ElseIf (_Current_Level = _Level._Info_S39 Or _Current_Level = _Level._Info_Vares) Then
                                If (_Register_For_Private = True) Then
                                    Me.Close()
                                ElseIf ((Not (TbMain.SelectedTab.Name = TbpSelectPrs.Name)) And Not (_Current_Level = _Level._None)) Then
                                    BtnLevel.PerformClick()
                                End If

                            Else
                                _Previous_Level = _Current_Level
                                _Current_Level = _Level._SetCode
                                _Set_Message()
                            End If

                            ' True is returned on all three paths, including the one that has just
                            ' called Me.Close.
                            Return True

                        End If

                    Case _FixFarsi_For_Calrorio("فرم شماره يک").Trim
                        ' All six tab buttons must exist before any is inspected, because the
                        ' checks below call OuterHtml on them without null checks.
                        If (IsNothing(WbrMain.Document.GetElementById("btnBazIdInfo")) = False And IsNothing(WbrMain.Document.GetElementById("btnBazMainInfo")) = False And IsNothing(WbrMain.Document.GetElementById("btn2SalAkhar")) = False And IsNothing(WbrMain.Document.GetElementById("btnSavabegh")) = False And IsNothing(WbrMain.Document.GetElementById("btnMovazzaf")) = False And IsNothing(WbrMain.Document.GetElementById("btnRegister")) = False) Then

                            ' Each button is tested for two forms of the active marker:
                            ' class="clsbtn2" with quotes and class=clsbtn2 without them, since
                            ' the serialised OuterHtml may omit the quotes. The buttons are
                            ' checked in a fixed order and the first match wins, so if two are
                            ' marked, the earlier one decides the level.
                            If (WbrMain.Document.GetElementById("btnBazIdInfo").OuterHtml.ToLower.Contains("class=" & """" & "clsbtn2" & """") = True) Or (WbrMain.Document.GetElementById("btnBazIdInfo").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then

                                _Counter_Hokm = 0
                                _Counter_One = 0
                                _Counter_Two = 0
                                _Counter_Three = 0
                                _Counter_Four = 0
                                _Counter_Vares = 0
                                _Last_index_Insert_Hokm = 0
                                _Last_index_Insert_One = 0
                                _Last_index_Insert_Two = 0
                                _Last_index_Insert_Three = 0
                                _Last_index_Insert_Four = 0
                                _Last_index_Insert_Vares = 0
                                _Previous_Level = _Current_Level
                                _Current_Level = _Level._Info_Hoviiati
                                ' TmrMessage is started only for the form-page steps. The _Sign,
                                ' _SetCode and _Register steps leave it as it is, and the
                                ' unknown-title case stops it.
                                TmrMessage.Start()
                                _Set_Message()

                                Return True

                            ElseIf (WbrMain.Document.GetElementById("btnBazMainInfo").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btnBazMainInfo").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then
                                _Counter_Hokm = 0
                                _Counter_One = 0
                                _Counter_Two = 0
                                _Counter_Three = 0
                                _Counter_Four = 0
                                _Counter_Vares = 0
                                _Last_index_Insert_Hokm = 0
                                _Last_index_Insert_One = 0
                                _Last_index_Insert_Two = 0
                                _Last_index_Insert_Three = 0
                                _Last_index_Insert_Four = 0
                                _Last_index_Insert_Vares = 0
                                _Previous_Level = _Current_Level
                                _Current_Level = _Level._Info_Main
                                TmrMessage.Start()
                                _Set_Message()

                                Return True

                            ElseIf (WbrMain.Document.GetElementById("btn2SalAkhar").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btn2SalAkhar").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then

                                ' Unlike the other branches, _Counter_Hokm and
                                ' _Last_index_Insert_Hokm are not reset here. Progress built up on
                                ' the _Info_Hokm step survives repeated calls while that button
                                ' stays active; only the other five pairs are cleared.
                                _Counter_One = 0
                                _Counter_Two = 0
                                _Counter_Three = 0
                                _Counter_Four = 0
                                _Counter_Vares = 0
                                _Last_index_Insert_One = 0
                                _Last_index_Insert_Two = 0
                                _Last_index_Insert_Three = 0
                                _Last_index_Insert_Four = 0
                                _Last_index_Insert_Vares = 0
                                _Previous_Level = _Current_Level
                                _Current_Level = _Level._Info_Hokm
                                TmrMessage.Start()
                                _Set_Message()

                                Return True
                            ElseIf (WbrMain.Document.GetElementById("btnSavabegh").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btnSavabegh").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then
                                ' If btn36 to btn39 are not all present yet, or none of them is marked
                                ' active, no level is set. The code falls out of the Select and
                                ' returns False.
                                If (IsNothing(WbrMain.Document.GetElementById("btn36Savabegh")) = False And IsNothing(WbrMain.Document.GetElementById("btn37Savabegh")) = False And IsNothing(WbrMain.Document.GetElementById("btn38Savabegh")) = False And IsNothing(WbrMain.Document.GetElementById("btn39Savabegh")) = False) Then
                                If (WbrMain.Document.GetElementById("btn36Savabegh").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btn36Savabegh").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then
                                    ' The _Info_S36 step keeps _Counter_One and
                                    ' _Last_index_Insert_One. Each sub-step pairs with one
                                    ' counter: S36 with One, S37 with Two, S38 with Three, S39
                                    ' with Four. Every other pair is cleared.
                                    _Counter_Hokm = 0
                                    _Counter_Two = 0
                                    _Counter_Three = 0
                                    _Counter_Four = 0
                                    _Counter_Vares = 0
                                    _Last_index_Insert_Hokm = 0
                                    _Last_index_Insert_Two = 0
                                    _Last_index_Insert_Three = 0
                                    _Last_index_Insert_Four = 0
                                    _Last_index_Insert_Vares = 0
                                    _Previous_Level = _Current_Level
                                    _Current_Level = _Level._Info_S36
                                    TmrMessage.Start()
                                    _Set_Message()

                                    Return True

                                ElseIf (WbrMain.Document.GetElementById("btn37Savabegh").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btn37Savabegh").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then
                                    ' The _Info_S37 step keeps the Two pair and clears the rest.
                                    ' For example, a _Counter_Two of 3 survives a repeat call on
                                    ' this step, but it is reset to 0 as soon as S38 becomes
                                    ' active.
                                    _Counter_Hokm = 0
                                    _Counter_One = 0
                                    _Counter_Three = 0
                                    _Counter_Four = 0
                                    _Counter_Vares = 0
                                    _Last_index_Insert_Hokm = 0
                                    _Last_index_Insert_One = 0
                                    _Last_index_Insert_Three = 0
                                    _Last_index_Insert_Four = 0
                                    _Last_index_Insert_Vares = 0
                                    _Previous_Level = _Current_Level
                                    _Current_Level = _Level._Info_S37
                                    TmrMessage.Start()
                                    _Set_Message()

                                    Return True

                                ElseIf (WbrMain.Document.GetElementById("btn38Savabegh").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btn38Savabegh").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then
                                    ' The _Info_S38 step keeps the Three pair and clears the rest.
                                    _Counter_Hokm = 0
                                    _Counter_One = 0
                                    _Counter_Two = 0
                                    _Counter_Four = 0
                                    _Counter_Vares = 0
                                    _Last_index_Insert_Hokm = 0
                                    _Last_index_Insert_One = 0
                                    _Last_index_Insert_Two = 0
                                    _Last_index_Insert_Four = 0
                                    _Last_index_Insert_Vares = 0
                                    _Previous_Level = _Current_Level
                                    _Current_Level = _Level._Info_S38
                                    TmrMessage.Start()
                                    _Set_Message()

                                    Return True

                                ElseIf (WbrMain.Document.GetElementById("btn39Savabegh").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btn39Savabegh").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then
                                    ' The _Info_S39 step keeps the Four pair and clears the rest.
                                    _Counter_Hokm = 0
                                    _Counter_One = 0
                                    _Counter_Two = 0
                                    _Counter_Three = 0
                                    _Counter_Vares = 0
                                    _Last_index_Insert_Hokm = 0
                                    _Last_index_Insert_One = 0
                                    _Last_index_Insert_Two = 0
                                    _Last_index_Insert_Three = 0
                                    _Last_index_Insert_Vares = 0
                                    _Previous_Level = _Current_Level
                                    _Current_Level = _Level._Info_S39
                                    TmrMessage.Start()
                                    _Set_Message()

                                    Return True

                                End If
                                End If

                            ElseIf (WbrMain.Document.GetElementById("btnMovazzaf").OuterHtml.ToLower.Contains("class=""clsbtn2""") = True) Or (WbrMain.Document.GetElementById("btnMovazzaf").OuterHtml.ToLower.Contains("class=".ToLower & "clsbtn2".ToLower) = True) Then
                                ' The _Info_Vares step keeps _Counter_Vares and
                                ' _Last_index_Insert_Vares and clears the other five pairs.
                                _Counter_Hokm = 0
                                _Counter_One = 0
                                _Counter_Two = 0
                                _Counter_Three = 0
                                _Counter_Four = 0
                                _Last_index_Insert_Hokm = 0
                                _Last_index_Insert_One = 0
                                _Last_index_Insert_Two = 0
                                _Last_index_Insert_Three = 0
                                _Last_index_Insert_Four = 0
                                _Previous_Level = _Current_Level
                                _Current_Level = _Level._Info_Vares

                                TmrMessage.Start()
                                _Set_Message()

                                Return True

                            Else
                                ' No tab button is active. This path enables LnkCalrorio, clears
                                ' every counter, stops TmrMain and sets _Cancel before leaving the
                                ' form page.
                                LnkCalrorio.Enabled = True
                                _Counter_Hokm = 0
                                _Counter_One = 0
                                _Counter_Two = 0
                                _Counter_Three = 0
                                _Counter_Four = 0
                                _Counter_Vares = 0
                                _Last_index_Insert_Hokm = 0
                                _Last_index_Insert_One = 0
                                _Last_index_Insert_Two = 0
                                _Last_index_Insert_Three = 0
                                _Last_index_Insert_Four = 0
                                _Last_index_Insert_Vares = 0
                                _Previous_Level = _Current_Level

                                ' Unlike the other branches, a disposed wait form is replaced with
                                ' a new FrmWait rather than skipped. This guarantees that
                                ' objFrmWait refers to a live form after this point.
                                If objFrmWait.IsDisposed = True Then
                                    objFrmWait = New FrmWait
                                End If
                                objFrmWait.Hide()
                                TmrMain.Stop()
                                _Cancel = True

                                If (_Register_For_Private = True) Then
                                    Me.Close()
                                ElseIf ((Not (TbMain.SelectedTab.Name = TbpSelectPrs.Name)) And Not (_Current_Level = _Level._None)) Then
                                    BtnLevel.PerformClick()
                                End If
                                ' The level is set to _Register after Me.Close or the BtnLevel
                                ' click. _Set_Message therefore runs and True is returned even
                                ' when the form has just been asked to close.
                                _Current_Level = _Level._Register
                                _Set_Message()
                                Return True
                            End If
                        End If

                    ' An unrecognised title clears all counters and stops TmrMessage.
                    Case Else
                        _Counter_Hokm = 0
                        _Counter_One = 0
                        _Counter_Two = 0
                        _Counter_Three = 0
                        _Counter_Four = 0
                        _Counter_Vares = 0
                        _Last_index_Insert_Hokm = 0
                        _Last_index_Insert_One = 0
                        _Last_index_Insert_Two = 0
                        _Last_index_Insert_Three = 0
                        _Last_index_Insert_Four = 0
                        _Last_index_Insert_Vares = 0
                        _Previous_Level = _Current_Level

                        TmrMessage.Stop()
                        ' When the level was already _None, the call returns False because nothing
                        ' changed. For any other level, the level drops to _None and True is
                        ' returned once; the next unknown page then returns False.
                        If (_Current_Level = _Level._None) Then
                            _Current_Level = _Level._None
                            Return False
                        Else
                            _Current_Level = _Level._None
                            Return True
                        End If
                End Select

            End If
        End If
        ' This is reached after an error page, a missing document, or a recognised title whose
        ' required elements are absent. _Previous_Level is not updated on these paths, so the
        ' comparison uses whatever a branch last stored there. For example, after a step set
        ' _Previous_Level to _None and _Current_Level to _Sign, the two differ and _FormState is
        ' left unchanged.
        If (_Current_Level = _Previous_Level) Then
            _FormState = _state._None
        End If
        Return False
    End Function

End Class
