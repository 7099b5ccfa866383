' Drives a multi-step registration in an embedded browser. TmrMain and WbrMain_DocumentCompleted
' both watch WbrMain and, once _IS_Prepared_For_Register allows it and _Cancel is not set, clear
' the OK-click flags for the current _Level and call _Change_Level to advance. The timer is
' stopped around each _Change_Level call, and the completed-page paths restart it only while
' _Current_Level is past _Sign, so the order of the _Level enum controls when polling continues.
' TmrMessage copies _Msg_Wait and _Proccess_Wait into the shared objFrmWait window, which is
' recreated after it has been disposed. WbrRenneto handles a separate license page: it fills in a
' page password, submits it, and hands the license page to FrmConnectLicense.
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polls WbrMain on every tick. Each non-Complete ready state (Interactive, Loaded, Loading and
    ''' Uninitialized) runs the same reset-and-advance block, so the level can move on before a page
    ''' finishes loading.
    ''' </summary>
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        ' While _Cancel is set, no state branch runs and only the wait-window check at the end
        ' still happens.
        If _Cancel Then
        ElseIf WbrMain.ReadyState = WebBrowserReadyState.Interactive Then
            ' Plain And evaluates _IS_Prepared_For_Register() even when _Cancel is True. In these
            ' branches the Hokm flag is cleared whenever its edit flag is off, at any level,
            ' whereas the Complete branch below also requires _Current_Level to be _Info_Hokm.
            If _IS_Prepared_For_Register() And Not _Cancel Then
                If Not _Click_BtnEdit_Hokm Then
                    _Click_btnOkHokm = False
                End If
                ' Each section pair follows one rule: if that section's edit flag is off and the
                ' current level is that section, its OK flag is reset to False before
                ' _Change_Level runs.
                If Not _Click_BtnEdit_36 And _Current_Level = _Level._Info_S36 Then
                    _Click_btn36Ok = False
                End If

                If Not _Click_BtnEdit_37 And _Current_Level = _Level._Info_S37 Then
                    _Click_btn37Ok = False
                End If

                If Not _Click_BtnEdit_38 And _Current_Level = _Level._Info_S38 Then
                    _Click_btn38Ok = False
                End If

                If Not _Click_BtnEdit_39 And _Current_Level = _Level._Info_S39 Then
                    _Click_btn39Ok = False
                End If

                If Not _Click_BtnEdit_Vares And _Current_Level = _Level._Info_Vares Then
                    _Click_btnVaresOk = False
                End If
                ' _Cancel is already False here, because the branch is only entered when Not
                ' _Cancel.
                _Cancel = False
                ' Stopping the timer keeps it from raising ticks while _Change_Level runs. In
                ' these non-Complete branches it is restarted whatever the new level is.
                TmrMain.Stop()
                _Change_Level()
                TmrMain.Start()
                ' objWebBrowserReadyState records the ready state that led to the last advance.
                objWebBrowserReadyState = WbrMain.ReadyState
            End If
        ElseIf WbrMain.ReadyState = WebBrowserReadyState.Loaded Then
            If _IS_Prepared_For_Register() And Not _Cancel Then
                If Not _Click_BtnEdit_Hokm Then
                    _Click_btnOkHokm = False
                End If
                If Not _Click_BtnEdit_36 And _Current_Level = _Level._Info_S36 Then
                    _Click_btn36Ok = False
                End If

                If Not _Click_BtnEdit_37 And _Current_Level = _Level._Info_S37 Then
                    _Click_btn37Ok = False
                End If

                If Not _Click_BtnEdit_38 And _Current_Level = _Level._Info_S38 Then
                    _Click_btn38Ok = False
                End If

                If Not _Click_BtnEdit_39 And _Current_Level = _Level._Info_S39 Then
                    _Click_btn39Ok = False
                End If

                If Not _Click_BtnEdit_Vares And _Current_Level = _Level._Info_Vares Then
                    _Click_btnVaresOk = False
                End If
                _Cancel = False
                TmrMain.Stop()
                _Change_Level()
                TmrMain.Start()
                objWebBrowserReadyState = WbrMain.ReadyState
            End If
        ElseIf WbrMain.ReadyState = WebBrowserReadyState.Loading Then
            If _IS_Prepared_For_Register() And Not _Cancel Then
                If Not _Click_BtnEdit_Hokm Then
                    _Click_btnOkHokm = False
                End If
                If Not _Click_BtnEdit_36 And _Current_Level = _Level._Info_S36 Then
                    _Click_btn36Ok = False
                End If

                If Not _Click_BtnEdit_37 And _Current_Level = _Level._Info_S37 Then
                    _Click_btn37Ok = False
                End If

                If Not _Click_BtnEdit_38 And _Current_Level = _Level._Info_S38 Then
                    _Click_btn38Ok = False
                End If

                If Not _Click_BtnEdit_39 And _Current_Level = _Level._Info_S39 Then
                    _Click_btn39Ok = False
                End If

                If Not _Click_BtnEdit_Vares And _Current_Level = _Level._Info_Vares Then
                    _Click_btnVaresOk = False
                End If
                _Cancel = False
                TmrMain.Stop()
                _Change_Level()
                TmrMain.Start()
                objWebBrowserReadyState = WbrMain.ReadyState
            End If
        ElseIf WbrMain.ReadyState = WebBrowserReadyState.Uninitialized Then
            If _IS_Prepared_For_Register() And Not _Cancel Then
                If Not _Click_BtnEdit_Hokm Then
                    _Click_btnOkHokm = False
                End If
                If Not _Click_BtnEdit_36 And _Current_Level = _Level._Info_S36 Then
                    _Click_btn36Ok = False
                End If

                If Not _Click_BtnEdit_37 And _Current_Level = _Level._Info_S37 Then
                    _Click_btn37Ok = False
                End If

                If Not _Click_BtnEdit_38 And _Current_Level = _Level._Info_S38 Then
                    _Click_btn38Ok = False
                End If

                If Not _Click_BtnEdit_39 And _Current_Level = _Level._Info_S39 Then
                    _Click_btn39Ok = False
                End If

                If Not _Click_BtnEdit_Vares And _Current_Level = _Level._Info_Vares Then
                    _Click_btnVaresOk = False
                End If
                _Cancel = False
                TmrMain.Stop()
                _Change_Level()
                TmrMain.Start()
                objWebBrowserReadyState = WbrMain.ReadyState
            End If
        ElseIf WbrMain.ReadyState = WebBrowserReadyState.Complete And _Current_Level = _Level._None Then
            objWebBrowserReadyState = WbrMain.ReadyState
        ElseIf WbrMain.ReadyState = WebBrowserReadyState.Complete AndAlso _IS_Prepared_For_Register() And Not _Cancel Then

            ' Because the condition above uses AndAlso, _IS_Prepared_For_Register() only runs for
            ' Complete pages. Here the Hokm flag is reset only at its own level, like the other
            ' sections.
            If Not _Click_BtnEdit_Hokm And _Current_Level = _Level._Info_Hokm Then
                _Click_btnOkHokm = False
            End If
            If Not _Click_BtnEdit_36 And _Current_Level = _Level._Info_S36 Then
                _Click_btn36Ok = False
            End If

            If Not _Click_BtnEdit_37 And _Current_Level = _Level._Info_S37 Then
                _Click_btn37Ok = False
            End If

            If Not _Click_BtnEdit_38 And _Current_Level = _Level._Info_S38 Then
                _Click_btn38Ok = False
            End If

            If Not _Click_BtnEdit_39 And _Current_Level = _Level._Info_S39 Then
                _Click_btn39Ok = False
            End If

            If Not _Click_BtnEdit_Vares And _Current_Level = _Level._Info_Vares Then
                _Click_btnVaresOk = False
            End If
            _Cancel = False
            TmrMain.Stop()
            _Change_Level()
            ' Enum order decides the restart. _Sign is 1, so the timer resumes only from _SetCode
            ' (2) onward, and at _None or _Sign it stays stopped after this tick.
            If _Current_Level > _Level._Sign Then
                TmrMain.Start()
            End If
            objWebBrowserReadyState = WbrMain.ReadyState

        End If

        ' TmrMessage writes to objFrmWait, so a closed wait window is replaced with a new instance
        ' on each tick that finds it disposed.
        If (objFrmWait.IsDisposed) Then
            objFrmWait = New FrmWait()
        End If
    End Sub

    ''' <summary>
    ''' Handles the end of each WbrMain load. Browser error pages are recognised by their title and
    ''' stop the flow, an empty completed document is treated as a connection failure, and any other
    ''' page advances the level the same way TmrMain does.
    ''' </summary>
    Private Sub WbrMain_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WbrMain.DocumentCompleted
        If Not IsNothing(WbrMain.Document) Then
            ' Titles are passed through _FixFarsi_For_Calrorio and lowercased before comparing with
            ' the browser's own error-page titles.
            If _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Certificate Error: Navigation Blocked".ToLower Then
                ' On a certificate block page, script errors are shown again and the handler
                ' leaves without advancing.
                WbrMain.ScriptErrorsSuppressed = False
                Exit Sub
            End If

            If _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
                ' For an unreachable site, polling stops and a critical message is shown, and the
                ' level is left unchanged.
                TmrMain.Stop()
                MsgBox("امکان دسترسی به تارنما وجود ندارد", MsgBoxStyle.Critical, "")
                Exit Sub
            End If

            If _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Navigation Canceled".ToLower Then
                MsgBox("تنظیمات مربوط به Internet Options سیستم عامل رایانه خود را بررسی نماید", MsgBoxStyle.Critical, "سایت بازنشستگی")
                ' For a canceled navigation, the timer stops, the wait window is hidden, and
                ' BtnLevel is clicked from code so its Click handler runs as if the user had
                ' pressed it.
                TmrMain.Stop()
                If Not objFrmWait.IsDisposed Then
                    objFrmWait.Hide()
                End If
                BtnLevel.PerformClick()
                Exit Sub
            End If

            ' And binds tighter than Or, so this reads as (Complete and empty text) or the
            ' unreachable title. For example, a Complete page whose text trims to empty takes the
            ' error path even when its title is normal.
            If WbrMain.ReadyState = WebBrowserReadyState.Complete And _FixFarsi_For_Calrorio(WbrMain.DocumentText.ToLower).Trim = "" Or
                _FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
                TmrMain.Stop()
                If Not objFrmWait.IsDisposed Then
                    objFrmWait.Hide()
                End If
                MsgBox("اتصال به اینترنت سیستم خود را چک نمایید و مجدداً سعی نمایید", MsgBoxStyle.Critical, "")
            Else
                ' Script errors are suppressed for ordinary pages, so page scripts do not open
                ' error dialogs while the steps run.
                WbrMain.ScriptErrorsSuppressed = True

                If _IS_Prepared_For_Register() And Not _Cancel Then
                    If Not _Click_BtnEdit_Hokm Then
                        _Click_btnOkHokm = False
                    End If
                    If Not _Click_BtnEdit_36 And _Current_Level = _Level._Info_S36 Then
                        _Click_btn36Ok = False
                    End If

                    If Not _Click_BtnEdit_37 And _Current_Level = _Level._Info_S37 Then
                        _Click_btn37Ok = False
                    End If

                    If Not _Click_BtnEdit_38 And _Current_Level = _Level._Info_S38 Then
                        _Click_btn38Ok = False
                    End If


                    If Not _Click_BtnEdit_39 And _Current_Level = _Level._Info_S39 Then
                        _Click_btn39Ok = False
                    End If

                    If Not _Click_BtnEdit_Vares And _Current_Level = _Level._Info_Vares Then
                        _Click_btnVaresOk = False
                    End If
                    _Cancel = False
                    TmrMain.Stop()
                    _Change_Level()
                    ' The same restart rule as in TmrMain applies: the timer resumes only once the
                    ' new level is _SetCode or later.
                    If _Current_Level > _Level._Sign Then
                        TmrMain.Start()
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the wait window from _Msg_Wait and _Proccess_Wait. A disposed window is recreated
    ''' only once _Current_Level is past _SetCode, that is from _Info_Hoviiati onward.
    ''' </summary>
    Private Sub TmrMessage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMessage.Tick
        If _Current_Level > _Level._SetCode Then
            If (objFrmWait.IsDisposed) Then
                objFrmWait = New FrmWait()
            End If
        End If
        objFrmWait.LblMsg.Text = _Msg_Wait
        ' ProgressBar.Value throws ArgumentOutOfRangeException for values outside
        ' Minimum..Maximum, so _Proccess_Wait has to stay within PgbMain's range.
        objFrmWait.PgbMain.Value = _Proccess_Wait

    End Sub

    ''' <summary>
    ''' Navigation is neither inspected nor canceled here.
    ''' </summary>
    Private Sub WbrMain_Navigating(ByVal sender As System.Object, ByVal e As WebBrowserNavigatingEventArgs) Handles WbrMain.Navigating

    End Sub


    ''' <summary>
    ''' Runs the same error-title checks as WbrMain but shows no message boxes. A normal page is
    ''' matched against the license page addresses and, while _Loaded_page_License is True, is
    ''' either handed to FrmConnectLicense or unlocked with the page password.
    ''' </summary>
    Private Sub WbrRenneto_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WbrRenneto.DocumentCompleted
        If Not IsNothing(WbrRenneto.Document) Then
            If _FixFarsi_For_Calrorio(WbrRenneto.Document.Title.ToLower).Trim = "Certificate Error: Navigation Blocked".ToLower Then
                WbrRenneto.ScriptErrorsSuppressed = False
                Exit Sub
            End If

            If _FixFarsi_For_Calrorio(WbrRenneto.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
                ' Only TmrMain is stopped, so the main registration polling halts when the license
                ' host cannot be reached.
                TmrMain.Stop()
                Exit Sub
            End If

            If _FixFarsi_For_Calrorio(WbrRenneto.Document.Title.ToLower).Trim = "Navigation Canceled".ToLower Then
                Exit Sub
            End If

            If WbrRenneto.ReadyState = WebBrowserReadyState.Complete And _FixFarsi_For_Calrorio(WbrRenneto.DocumentText.ToLower).Trim = "" Or
    _FixFarsi_For_Calrorio(WbrRenneto.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
                TmrMain.Stop()
                If Not objFrmWait.IsDisposed Then
                    objFrmWait.Hide()
                End If
            Else

                ' The IIf result is compared with Url.OriginalString as a whole string, so the
                ' loaded address must match exactly, including any trailing slash, for this branch
                ' to run.
                If IIf(_CurrentMantaghe = _Manategh._Test, "https://license-blog.example/Mojavez", "https://license-blog.example/Mojavez") = WbrRenneto.Url.OriginalString And _Loaded_page_License Then

                    If Not IsNothing(WbrRenneto.Document) Then
                        ' A page that already has TbLicenseKey goes to the license check.
                        ' _Loaded_page_License is cleared for the duration, so a DocumentCompleted
                        ' raised during the check skips these branches, and it is set again
                        ' afterwards.
                        If Not IsNothing(WbrRenneto.Document.GetElementById("TbLicenseKey")) Then
                            _Loaded_page_License = False
                            FrmConnectLicense._Return_Check_License_Online(WbrRenneto, _Type_File_Recieve_From_Site._License, _Type_WebPage._BlogSky)
                            _Loaded_page_License = True
                            Exit Sub
                        End If
                        If Not IsNothing(WbrRenneto.Document.GetElementById("bs-input-page-password")) Then
                            ' The password field is filled through SetAttribute and the form is
                            ' submitted by clicking its submit input. If the page that then loads
                            ' contains TbLicenseKey, the next DocumentCompleted takes the branch
                            ' above.
                            WbrRenneto.Document.GetElementById("bs-input-page-password").SetAttribute("Value", "PAGE_PASSWORD_PLACEHOLDER")

                            ' Walks every element and clicks the first input whose value and type
                            ' match. Flag ends the loop after that click, so the form is submitted
                            ' only once.
                            For Each Tag As HtmlElement In WbrRenneto.Document.All
                                Dim Flag As Boolean
                                If Not IsNothing(Tag.GetAttribute("value")) And Not IsNothing(Tag.GetAttribute("type")) Then
                                    If Tag.GetAttribute("value") = "ارسال" And Tag.GetAttribute("type") = "submit" And Tag.TagName.ToLower = "input" Then
                                        Tag.InvokeMember("click")
                                        Flag = True
                                    End If
                                End If
                                If Flag Then Exit For
                            Next
                            Exit Sub
                        End If
                    End If


                ElseIf IIf(_CurrentMantaghe = _Manategh._Test, "https://license-pages.example/page/Mojavez", "https://license-pages.example/page/Mojavez") = WbrRenneto.Url.OriginalString And _Loaded_page_License Then
                    If Not IsNothing(WbrRenneto.Document) Then
                        If Not IsNothing(WbrRenneto.Document.GetElementById("TbLicenseKey")) Then
                            _Loaded_page_License = False
                            ' Follows the same flow as the first license page, but uses the field
                            ' id password and _Blogix as the page type.
                            FrmConnectLicense._Return_Check_License_Online(WbrRenneto, _Type_File_Recieve_From_Site._License, _Type_WebPage._Blogix)
                            _Loaded_page_License = True
                            Exit Sub
                        End If
                        If Not IsNothing(WbrRenneto.Document.GetElementById("password")) Then
                            WbrRenneto.Document.GetElementById("password").SetAttribute("Value", "PAGE_PASSWORD_PLACEHOLDER")

                            For Each Tag As HtmlElement In WbrRenneto.Document.All
                                Dim Flag As Boolean
                                If Not IsNothing(Tag.GetAttribute("value")) And Not IsNothing(Tag.GetAttribute("type")) Then
                                    If Tag.GetAttribute("value") = "ارسال" And Tag.GetAttribute("type") = "submit" And Tag.TagName.ToLower = "input" Then
                                        Tag.InvokeMember("click")
                                        Flag = True
                                    End If
                                End If
                                If Flag Then Exit For
                            Next
                            Exit Sub
                        End If
                    End If


                End If

            End If
        Else
            ' Reached when WbrRenneto.Document is Nothing. A third license address is checked
            ' here, with its own password box id.
            If IIf(_CurrentMantaghe = _Manategh._Test, "http://vendor-site.example/Mojavez/", "http://vendor-site.example/Mojavez/") = WbrRenneto.Url.OriginalString And _Loaded_page_License Then
                If Not IsNothing(WbrRenneto.Document) Then
                    If Not IsNothing(WbrRenneto.Document.GetElementById("TbLicenseKey")) Then
                        _Loaded_page_License = False
                        FrmConnectLicense._Return_Check_License_Online(WbrRenneto, _Type_File_Recieve_From_Site._License, _Type_WebPage._Blogix)
                        _Loaded_page_License = True
                        Exit Sub
                    End If
                    If Not IsNothing(WbrRenneto.Document.GetElementById("pwbox-20")) Then
                        WbrRenneto.Document.GetElementById("pwbox-20").SetAttribute("Value", "PAGE_PASSWORD_PLACEHOLDER")

                        For Each Tag As HtmlElement In WbrRenneto.Document.All
                            Dim Flag As Boolean
                            If Not IsNothing(Tag.GetAttribute("value")) And Not IsNothing(Tag.GetAttribute("type")) Then
                                ' On this page the submit input is found by its value and a name
                                ' of Submit, and its type is not compared.
                                If Tag.GetAttribute("value") = "ورود رمز" And Tag.GetAttribute("name") = "Submit" And Tag.TagName.ToLower = "input" Then
                                    Tag.InvokeMember("click")
                                    Flag = True
                                End If
                            End If
                            If Flag Then Exit For
                        Next
                        Exit Sub
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Checked shows every employee. Unchecked keeps only rows with Registered_Calrorio=1. _Loaded
    ''' keeps the filter from being applied while the form is still being set up.
    ''' </summary>
    Private Sub CkbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbAll.CheckedChanged
        If _Loaded Then
            Dim DV As New DataView
            ' GrdInfoPrs.DataSource has to be a DataView for this assignment to work. Setting
            ' RowFilter on that view changes which rows the grid shows without reloading any data.
            DV = GrdInfoPrs.DataSource
            ' An empty filter removes all filtering, so checking the box shows every row again.
            DV.RowFilter = IIf(CkbAll.Checked, String.Empty, "Registered_Calrorio=1")
        End If
    End Sub

    Partial Public Class Table_Moddified
        Inherits DataTable

        ''' <summary>
        ''' Creates two Int32 columns named by _Index_Moddified and _Type_Moddified. Those two names
        ''' must differ, or Columns.Add throws DuplicateNameException.
        ''' </summary>
        Public Sub New()
            TableName = "Table_Moddified"
            Columns.Add(_Index_Moddified, GetType(System.Int32))
            Columns.Add(_Type_Moddified, GetType(System.Int32))
        End Sub
    End Class

    Public Class Table_Error
        Inherits DataTable

        ''' <summary>
        ''' Every error entry is stored as text in four columns: field, message, type and pages.
        ''' </summary>
        Public Sub New()
            TableName = "Table_Error"
            Columns.Add("Field", GetType(System.String))
            Columns.Add("Msg", GetType(System.String))
            Columns.Add("Type", GetType(System.String))
            Columns.Add("Pages", GetType(System.String))
        End Sub
    End Class

    ''' <summary>
    ''' Lists the steps in order, with values from 0 (_None) to 11 (_Register). The form compares
    ''' levels with &gt;, so inserting or reordering members changes when TmrMain restarts and when
    ''' the wait window is recreated.
    ''' </summary>
    Enum _Level
        _None
        _Sign
        _SetCode
        _Info_Hoviiati
        _Info_Main
        _Info_Hokm
        _Info_S36
        _Info_S37
        _Info_S38
        _Info_S39
        _Info_Vares
        _Register
    End Enum

    ''' <summary>
    ''' Members take the values 0 to 3 in declaration order, with _None as 0.
    ''' </summary>
    Enum _Type_Action_Compare
        _None
        _insert
        _Update
        _Delete
    End Enum

End Class
