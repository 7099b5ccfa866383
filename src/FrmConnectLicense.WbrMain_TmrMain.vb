' Drives an embedded WebBrowser that loads either a license page or a _Modiran page from one of
' three site kinds, reads the result out of the loaded HTML and closes the form when it succeeds.
' Load picks the address from _var_Type_File_Recieve_From_Site and _Var_Type_WebPage. In _Modiran
' mode it also shrinks the form to a progress display and starts TmrMain. DocumentCompleted
' matches the finished URL exactly and, when a page-password field appears, fills it and submits
' the form. Otherwise it hands the document to _Return_Check_License_Online,
' _Return_Check_License_Offline, or _Create_ClsParameterView followed by _Update_Modiran.
' TmrMain_Tick polls the same document by element id and host, and once it handles the license
' field it sets _Recalled_Return_Check_License_Online, after which DocumentCompleted returns at
' once.
Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

#Region "Load"

    ''' <summary>
    ''' Any navigation in progress is stopped before an address is chosen, so the DocumentCompleted
    ''' that follows belongs to the page picked here. Url and Navigate both get the same string, and
    ''' it must equal, character for character, the string DocumentCompleted compares OriginalString
    ''' against, or no branch there will act.
    ''' </summary>
    Private Sub FrmConnectLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WbrMain.Stop()
        ' In _License mode the timer is never started, so only DocumentCompleted reacts to the
        ' loaded page; if _Var_Type_WebPage matches none of the three kinds, nothing is loaded at
        ' all.
        If _var_Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._License Then
            If _Var_Type_WebPage = _Type_WebPage._BlogSky Then
                WbrMain.Url = New System.Uri(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogsky.example/Mojavez", "https://vendor.blogsky.example/Mojavez"))
                WbrMain.Navigate(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogsky.example/Mojavez", "https://vendor.blogsky.example/Mojavez"))

            ElseIf _Var_Type_WebPage = _Type_WebPage._Blogix Then
                WbrMain.Url = New System.Uri(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogix.example/page/Mojavez", "https://vendor.blogix.example/page/Mojavez"))
                WbrMain.Navigate(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogix.example/page/Mojavez", "https://vendor.blogix.example/page/Mojavez"))

            ElseIf _Var_Type_WebPage = _Type_WebPage._Kgsoftir Then
                WbrMain.Url = New System.Uri(IIf(_CurrentMantaghe = _Manategh._Test, "http://vendor.example/Mojavez/", "http://vendor.example/Mojavez/"))
                WbrMain.Navigate(IIf(_CurrentMantaghe = _Manategh._Test, "http://vendor.example/Mojavez/", "http://vendor.example/Mojavez/"))
            End If

        ElseIf _var_Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._Modiran Then
            ' In _Modiran mode the form turns into a small progress window, and TmrMain polls the
            ' document alongside DocumentCompleted.
            WbrMain.Refresh()
            If _Var_Type_WebPage = _Type_WebPage._BlogSky Then
                WbrMain.Url = New System.Uri(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogsky.example/infoModiran", "https://vendor.blogsky.example/infoModiran"))
                WbrMain.Navigate(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogsky.example/infoModiran", "https://vendor.blogsky.example/infoModiran"))

            ElseIf _Var_Type_WebPage = _Type_WebPage._Blogix Then
                WbrMain.Url = New System.Uri(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogix.example/page/infoModiran", "https://vendor.blogix.example/page/infoModiran"))
                WbrMain.Navigate(IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogix.example/page/infoModiran", "https://vendor.blogix.example/page/infoModiran"))

            ElseIf _Var_Type_WebPage = _Type_WebPage._Kgsoftir Then
                WbrMain.Url = New System.Uri(IIf(_CurrentMantaghe = _Manategh._Test, "http://vendor.example/infoModiran", "http://vendor.example/infoModiran"))
                WbrMain.Navigate(IIf(_CurrentMantaghe = _Manategh._Test, "http://vendor.example/infoModiran", "http://vendor.example/infoModiran"))
            End If
            ' The form shrinks to 200 by 120 and the browser group is hidden, so only the progress
            ' bar and the new label remain on screen.
            Me.Size = New Size(200, 120)
            GrpWbr.Visible = False
            Dim _Label As New Label
            With _Label
                .Name = "lbl"
                .Text = "تا پایان عملیات منتظر بمانید"
                .AutoSize = True
                .BackColor = Color.Transparent
                ' The label takes the bar's current position before the bar moves, and the bar is
                ' then pushed 20 pixels down; for example, a bar at (10, 30) leaves the label at
                ' (10, 30) and ends up at (10, 50).
                .Location = New Point(PgbMain.Location.X, PgbMain.Location.Y)
            End With
            ' The label is added to GrpBack rather than GrpWbr, so it stays visible after the
            ' browser group is hidden above.
            GrpBack.Controls.Add(_Label)
            PgbMain.Location = New Point(PgbMain.Location.X, PgbMain.Location.Y + 20)
            ' The timer starts last, so the first tick already sees the rearranged layout; ticks
            ' that come before a document exists only move the bar.
            TmrMain.Start()

        End If
    End Sub


#End Region

#Region "Browser"

    ''' <summary>
    ''' This runs for every completed document, including the page that loads after the password
    ''' form posts back, so the same branches run again on that next page.
    ''' </summary>
    Private Sub WbrMain_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WbrMain.DocumentCompleted
        ' TmrMain_Tick sets this flag once it has handled the license field; after that every
        ' completed document is ignored, so the license check is not repeated here.
        If _Recalled_Return_Check_License_Online Then
            Exit Sub
        ElseIf _var_Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._License Then
            ' OriginalString is compared exactly, so an address that differs in case, trailing
            ' slash or query string falls through every branch and nothing happens.
            If WbrMain.Url.OriginalString = IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogsky.example/Mojavez", "https://vendor.blogsky.example/Mojavez") Then
                If Not IsNothing(WbrMain.Document) Then
                    If Not IsNothing(WbrMain.Document.GetElementById("TbLicenseKey")) Then
                        ' The online check runs first, and the offline check is tried only when
                        ' the online one fails and _Offline_Checked is set. Either success only
                        ' enables BtnOK.
                        If _Return_Check_License_Online(WbrMain, _Type_File_Recieve_From_Site._License, _Type_WebPage._BlogSky) = _Alert.None Then
                            BtnOK.Enabled = True
                        ElseIf _Offline_Checked Then
                            If _Return_Check_License_Offline() = _Alert.None Then
                                BtnOK.Enabled = True
                            End If
                        End If
                        ' When _IS_Called is set, a successful check also sets DialogResult to OK
                        ' and closes the form without waiting for the user to press OK.
                        If BtnOK.Enabled And _IS_Called Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    ElseIf Not IsNothing(WbrMain.Document.GetElementById("bs-input-page-password")) Then
                        WbrMain.Document.GetElementById("bs-input-page-password").SetAttribute("Value", "PAGE_PASSWORD")
                        Dim found As Boolean
                        ' Every element in the document is scanned in order for the first input
                        ' whose value caption and type match the submit button, and found stops
                        ' the loop after one click. If nothing matches, nothing is submitted and
                        ' the browser stays on the password form.
                        Dim col As HtmlElementCollection = WbrMain.Document.All
                        Dim i As Integer = 0
                        found = False
                        While i < col.Count And Not found
                            Dim el As HtmlElement = col(i)
                            If Not IsNothing(el.GetAttribute("value")) And Not IsNothing(el.GetAttribute("type")) Then
                                If el.GetAttribute("value") = "ارسال" And el.GetAttribute("type") = "submit" And el.TagName.ToLower() = "input" Then
                                    el.InvokeMember("click")
                                    ' The page's submit element is clicked first, and then BtnOK
                                    ' is clicked programmatically, which runs whatever its Click
                                    ' handler does in the current state.
                                    BtnOK.PerformClick()
                                    found = True
                                End If
                            End If
                            i += 1
                        End While
                    Else
                        ' When neither the license field nor the password field is present, the
                        ' offline check is used if allowed, and the form then closes with OK under
                        ' the same _IS_Called rule.
                        If _Offline_Checked Then
                            If _Return_Check_License_Offline() = _Alert.None Then
                                BtnOK.Enabled = True
                            End If
                        End If
                        If BtnOK.Enabled And _IS_Called Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                Else
                    ' When Document is Nothing, the same offline fallback and the same _IS_Called
                    ' close apply.
                    If _Offline_Checked Then
                        If _Return_Check_License_Offline() = _Alert.None Then
                            BtnOK.Enabled = True
                        End If
                    End If
                    If BtnOK.Enabled And _IS_Called Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If
            ElseIf WbrMain.Url.OriginalString = IIf(_CurrentMantaghe = _Manategh._Test, "https://vendor.blogix.example/page/Mojavez", "https://vendor.blogix.example/page/Mojavez") Then
                If Not IsNothing(WbrMain.Document) Then
                    If Not IsNothing(WbrMain.Document.GetElementById("TbLicenseKey")) Then
                        If _Return_Check_License_Online(WbrMain, _Type_File_Recieve_From_Site._License, _Type_WebPage._Blogix) = _Alert.None Then
                            BtnOK.Enabled = True
                        ElseIf _Offline_Checked Then
                            If _Return_Check_License_Offline() = _Alert.None Then
                                BtnOK.Enabled = True
                            End If
                        End If
                        If BtnOK.Enabled And _IS_Called Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    ElseIf Not IsNothing(WbrMain.Document.GetElementById("password")) Then
                        WbrMain.Document.GetElementById("password").SetAttribute("Value", "PAGE_PASSWORD")
                        Dim found As Boolean
                        Dim col As HtmlElementCollection = WbrMain.Document.All
                        Dim i As Integer = 0
                        found = False
                        While i < col.Count And Not found
                            Dim el As HtmlElement = col(i)
                            If Not IsNothing(el.GetAttribute("value")) And Not IsNothing(el.GetAttribute("type")) Then
                                If el.GetAttribute("value") = "ارسال" And el.GetAttribute("type") = "submit" And el.TagName.ToLower() = "input" Then
                                    el.InvokeMember("click")
                                    BtnOK.PerformClick()
                                    found = True
                                End If
                            End If
                            i += 1
                        End While
                    Else
                        If _Offline_Checked Then
                            If _Return_Check_License_Offline() = _Alert.None Then
                                BtnOK.Enabled = True
                            End If
                        End If
                        If BtnOK.Enabled And _IS_Called Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                Else
                    If _Offline_Checked Then
                        If _Return_Check_License_Offline() = _Alert.None Then
                            BtnOK.Enabled = True
                        End If
                    End If
                    If BtnOK.Enabled And _IS_Called Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If
            ElseIf WbrMain.Url.OriginalString = IIf(_CurrentMantaghe = _Manategh._Test, "http://vendor.example/Mojavez/", "http://vendor.example/Mojavez/") Then
                If Not IsNothing(WbrMain.Document) Then
                    If Not IsNothing(WbrMain.Document.GetElementById("TbLicenseKey")) Then
                        If _Return_Check_License_Online(WbrMain, _Type_File_Recieve_From_Site._License, _Type_WebPage._Kgsoftir) = _Alert.None Then
                            BtnOK.Enabled = True
                        ElseIf _Offline_Checked Then
                            If _Return_Check_License_Offline() = _Alert.None Then
                                BtnOK.Enabled = True
                            End If
                        End If
                        If BtnOK.Enabled And _IS_Called Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    ElseIf Not IsNothing(WbrMain.Document.GetElementById("pwbox-20")) Then
                        WbrMain.Document.GetElementById("pwbox-20").SetAttribute("Value", "PAGE_PASSWORD")
                        Dim found As Boolean
                        Dim col As HtmlElementCollection = WbrMain.Document.All
                        Dim i As Integer = 0
                        found = False
                        While i < col.Count And Not found
                            Dim el As HtmlElement = col(i)
                            If Not IsNothing(el.GetAttribute("value")) And Not IsNothing(el.GetAttribute("type")) Then
                                ' Here the submit input is recognised by its name attribute being
                                ' Submit, not by its type, although the outer test still reads
                                ' type.
                                If el.GetAttribute("value") = "ورود رمز" And el.GetAttribute("name") = "Submit" And el.TagName.ToLower = "input" Then
                                    el.InvokeMember("click")
                                    BtnOK.PerformClick()
                                    found = True
                                End If
                            End If
                            i += 1
                        End While
                    Else
                        If _Offline_Checked Then
                            If _Return_Check_License_Offline() = _Alert.None Then
                                BtnOK.Enabled = True
                            End If
                        End If
                        If BtnOK.Enabled And _IS_Called Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                Else
                    If _Offline_Checked Then
                        If _Return_Check_License_Offline() = _Alert.None Then
                            BtnOK.Enabled = True
                        End If
                    End If
                    If BtnOK.Enabled And _IS_Called Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If
            End If
        ElseIf _var_Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._Modiran Then
            ' These are plain literals rather than IIf expressions, so they must stay identical to
            ' the addresses Load navigates to in _Modiran mode.
            If WbrMain.Url.OriginalString = "https://vendor.blogsky.example/infoModiran" Then
                If Not IsNothing(WbrMain.Document) Then
                    If Not IsNothing(WbrMain.Document.GetElementById("TbInfoModiran")) Then
                        ' The table built from the page goes to _Update_Modiran; if that fails the
                        ' form stays open and TmrMain, started in Load, keeps ticking.
                        Dim _CPV As DataTable = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._BlogSky)
                        If _Update_Modiran(_CPV) = _Alert.None Then
                            TmrMain.Stop()
                            Me.Close()
                        End If
                    ElseIf Not IsNothing(WbrMain.Document.GetElementById("bs-input-page-password")) Then
                        WbrMain.Document.GetElementById("bs-input-page-password").SetAttribute("Value", "PAGE_PASSWORD")
                        Dim found As Boolean
                        Dim col As HtmlElementCollection = WbrMain.Document.All
                        Dim i As Integer = 0
                        found = False
                        While i < col.Count And Not found
                            Dim el As HtmlElement = col(i)
                            If Not IsNothing(el.GetAttribute("value")) And Not IsNothing(el.GetAttribute("type")) Then
                                If el.GetAttribute("value") = "ارسال" And el.GetAttribute("type") = "submit" And el.TagName.ToLower() = "input" Then
                                    el.InvokeMember("click")
                                    BtnOK.PerformClick()
                                    found = True
                                End If
                            End If
                            i += 1
                        End While
                    Else
                        ' When neither expected field is present, _Update_Modiran is called with
                        ' Nothing, and the form then closes whatever it returns.
                        If _Update_Modiran(Nothing) = _Alert.None Then
                            TmrMain.Stop()
                            Me.Close()
                        End If
                        TmrMain.Stop()
                        Me.Close()
                    End If
                Else
                    ' When Document is Nothing, the same call with Nothing is made and the form
                    ' closes afterwards.
                    If _Update_Modiran(Nothing) = _Alert.None Then
                        TmrMain.Stop()
                        Me.Close()
                    End If
                    TmrMain.Stop()
                    Me.Close()
                End If
            ElseIf WbrMain.Url.OriginalString = "https://vendor.blogix.example/page/infoModiran" Then
                If Not IsNothing(WbrMain.Document) Then
                    If Not IsNothing(WbrMain.Document.GetElementById("TbInfoModiran")) Then
                        Dim _CPV As DataTable = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._Blogix)
                        If _Update_Modiran(_CPV) = _Alert.None Then
                            TmrMain.Stop()
                            Me.Close()
                        End If
                    ElseIf Not IsNothing(WbrMain.Document.GetElementById("password")) Then
                        WbrMain.Document.GetElementById("password").SetAttribute("Value", "PAGE_PASSWORD")
                        Dim found As Boolean
                        Dim col As HtmlElementCollection = WbrMain.Document.All
                        Dim i As Integer = 0
                        found = False
                        While i < col.Count And Not found
                            Dim el As HtmlElement = col(i)
                            If Not IsNothing(el.GetAttribute("value")) And Not IsNothing(el.GetAttribute("type")) Then
                                If el.GetAttribute("value") = "ارسال" And el.GetAttribute("type") = "submit" And el.TagName.ToLower() = "input" Then
                                    el.InvokeMember("click")
                                    BtnOK.PerformClick()
                                    found = True
                                End If
                            End If
                            i += 1
                        End While
                    Else
                        If _Update_Modiran(Nothing) = _Alert.None Then
                            TmrMain.Stop()
                            Me.Close()
                        End If
                        TmrMain.Stop()
                        Me.Close()
                    End If
                Else
                    If _Update_Modiran(Nothing) = _Alert.None Then
                        TmrMain.Stop()
                        Me.Close()
                    End If
                    TmrMain.Stop()
                    Me.Close()
                End If
            ElseIf WbrMain.Url.OriginalString = "http://vendor.example/infoModiran" Then
                If Not IsNothing(WbrMain.Document) Then
                    If Not IsNothing(WbrMain.Document.GetElementById("TbInfoModiran")) Then
                        Dim _CPV As DataTable = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._Blogix)
                        If _Update_Modiran(_CPV) = _Alert.None Then
                            TmrMain.Stop()
                            Me.Close()
                        End If
                    ElseIf Not IsNothing(WbrMain.Document.GetElementById("pwbox-20")) Then
                        WbrMain.Document.GetElementById("pwbox-20").SetAttribute("Value", "PAGE_PASSWORD")
                        Dim found As Boolean
                        Dim col As HtmlElementCollection = WbrMain.Document.All
                        Dim i As Integer = 0
                        found = False
                        While i < col.Count And Not found
                            Dim el As HtmlElement = col(i)
                            If Not IsNothing(el.GetAttribute("value")) And Not IsNothing(el.GetAttribute("type")) Then
                                If el.GetAttribute("value") = "ورود رمز" And el.GetAttribute("name") = "Submit" And el.TagName.ToLower() = "input" Then
                                    el.InvokeMember("click")
                                    BtnOK.PerformClick()
                                    found = True
                                End If
                            End If
                            i += 1
                        End While
                    Else
                        If _Update_Modiran(Nothing) = _Alert.None Then
                            TmrMain.Stop()
                            Me.Close()
                        End If
                        TmrMain.Stop()
                        Me.Close()
                    End If
                Else
                    If _Update_Modiran(Nothing) = _Alert.None Then
                        TmrMain.Stop()
                        Me.Close()
                    End If
                    TmrMain.Stop()
                    Me.Close()
                End If
            End If
        End If

    End Sub

#End Region

#Region "Time"

    ''' <summary>
    ''' Runs on each TmrMain interval. It advances the progress bar and polls the loaded document by
    ''' element id, independently of DocumentCompleted.
    ''' </summary>
    Private Sub TmrMain_Tick(sender As Object, e As EventArgs) Handles TmrMain.Tick
        ' The bar counts up to 100 and then wraps: at 99 it becomes 100, and on the next tick it
        ' returns to 0. Setting 100 requires PgbMain.Maximum to be at least 100.
        If PgbMain.Value = 100 Then
            PgbMain.Value = 0
        Else
            PgbMain.Value += 1
        End If
        ' While no document exists yet, only the bar moves on this tick.
        If IsNothing(WbrMain.Document) Then
            Exit Sub
        End If
        ' With the license field present, the flag that silences DocumentCompleted is set, and
        ' both the browser and the timer stop, so this block runs once per form.
        If Not IsNothing(WbrMain.Document.GetElementById("TbLicenseKey")) Then
            _Recalled_Return_Check_License_Online = True
            WbrMain.Stop()
            TmrMain.Stop()
            ' The site kind is chosen by a case-insensitive Contains on the host prefix, unlike
            ' the exact comparison in DocumentCompleted, and the result is recorded in
            ' _Current_Type_WebPage for other code to read.
            If WbrMain.Url.OriginalString.ToLower.Contains("https://vendor.blogsky.example".ToLower) Then
                _Current_Type_WebPage = _Type_WebPage._BlogSky
                ' On success only the timer is stopped here; neither BtnOK nor DialogResult is
                ' set, so the form stays open.
                If _Return_Check_License_Online(WbrMain, _Type_File_Recieve_From_Site._License, _Type_WebPage._BlogSky) = _Alert.None Then
                    TmrMain.Stop()
                ElseIf Not IsNothing(WbrMain.Document.GetElementById("TbLicenseKey")) Then
                    WbrMain.Stop()
                    TmrMain.Stop()
                    Dim _CPV As DataTable = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._BlogSky)
                    If _Update_Modiran(_CPV) = _Alert.None Then
                        TmrMain.Stop()
                        Me.Close()
                    End If
                End If
            ElseIf WbrMain.Url.OriginalString.ToLower.Contains("https://vendor.blogix.example".ToLower) Then
                _Current_Type_WebPage = _Type_WebPage._Blogix
                If _Return_Check_License_Online(WbrMain, _Type_File_Recieve_From_Site._License, _Type_WebPage._Blogix) = _Alert.None Then
                    TmrMain.Stop()
                ElseIf Not IsNothing(WbrMain.Document.GetElementById("TbLicenseKey")) Then
                    WbrMain.Stop()
                    TmrMain.Stop()
                    Dim _CPV As DataTable = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._Blogix)
                    If _Update_Modiran(_CPV) = _Alert.None Then
                        TmrMain.Stop()
                        Me.Close()
                    End If
                End If
            ElseIf WbrMain.Url.OriginalString.ToLower.Contains("http://vendor.example".ToLower) Then
                _Current_Type_WebPage = _Type_WebPage._Kgsoftir
                If _Return_Check_License_Online(WbrMain, _Type_File_Recieve_From_Site._License, _Type_WebPage._Kgsoftir) = _Alert.None Then
                    TmrMain.Stop()
                ElseIf Not IsNothing(WbrMain.Document.GetElementById("TbLicenseKey")) Then
                    WbrMain.Stop()
                    TmrMain.Stop()
                    Dim _CPV As DataTable = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._Kgsoftir)
                    If _Update_Modiran(_CPV) = _Alert.None Then
                        TmrMain.Stop()
                        Me.Close()
                    End If
                End If
            End If
        ElseIf Not IsNothing(WbrMain.Document.GetElementById("TbInfoModiran")) Then
            WbrMain.Stop()
            TmrMain.Stop()
            ' The table starts out empty, so an address matching none of the three hosts sends an
            ' empty DataTable to _Update_Modiran rather than Nothing.
            Dim _CPV As New DataTable
            If WbrMain.Url.OriginalString.ToLower.Contains("https://vendor.blogsky.example".ToLower) Then
                _Current_Type_WebPage = _Type_WebPage._BlogSky
                _CPV = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._BlogSky)
            ElseIf WbrMain.Url.OriginalString.ToLower.Contains("https://vendor.blogix.example".ToLower) Then
                _Current_Type_WebPage = _Type_WebPage._Blogix
                _CPV = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._Blogix)
            ElseIf WbrMain.Url.OriginalString.ToLower.Contains("http://vendor.example".ToLower) Then
                _Current_Type_WebPage = _Type_WebPage._Kgsoftir
                _CPV = _Create_ClsParameterView(WbrMain, _Type_File_Recieve_From_Site._Modiran, _Type_WebPage._Kgsoftir)
            End If
            ' Success closes the form. On failure the timer is already stopped, so no later tick
            ' retries and the form stays open.
            If _Update_Modiran(_CPV) = _Alert.None Then
                TmrMain.Stop()
                Me.Close()
            End If
        End If
    End Sub

#End Region


End Class
