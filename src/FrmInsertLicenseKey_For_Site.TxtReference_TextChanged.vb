' Mirrors each plain-text reference field of the license form into a paired encrypted field as the
' user types. Every TextChanged handler follows one path: once _Form_Loaded is True, it trims its
' source box and passes that text to ClsDataBase._Set_ValueEncrypt, along with the current
' CmbMantaghe.SelectedValue and the same fixed trailing arguments. It then writes the returned
' text into its matching TxtEncrypt box. A non-empty error string stops the handler with a
' critical message captioned by the field's label, and a Nothing result is retried once before a
' fixed message is shown. The computer-name box also uppercases keystrokes before its TextChanged
' handler sees the text.
Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

#Region "Event TextBox"

#Region "Event Checked ChangeD"
    ''' <summary>
    ''' Re-encrypts the first reference's post text into TxtEncryptPostOne on every edit. The
    ''' handlers below repeat these exact steps for other field pairs and differ only in the source
    ''' box, the target box and the label used as the message caption, so a change to the flow has
    ''' to be made in each of them.
    ''' </summary>
    Private Sub TxtReferencepostOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferencePostOne.TextChanged
        ' _Code_Error starts empty, so any text found in it after the encrypt call is treated as
        ' an error reported by ClsDataBase._Set_ValueEncrypt. _Encrypt_Value's starting value is
        ' always replaced by the call before it is read.
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        ' Until _Form_Loaded is True the handler does nothing at all. Text placed in the source
        ' box while it is False is not encrypted, TxtEncryptPostOne is not touched, and no error
        ' box can appear during that time.
        If _Form_Loaded = True Then
            ' Only the trimmed text is encrypted: typing "ab " sends "ab", so leading and trailing
            ' spaces never change the result. The call uses whichever CmbMantaghe item is selected
            ' at that moment. Each change re-encrypts the whole text, so typing a ten-character
            ' value calls this method at least ten times, and the target is rewritten each time.
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostOne.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            ' Error text takes priority over any returned value. The message box is shown and the
            ' handler returns, so TxtEncryptPostOne keeps whatever it held after the last
            ' successful edit, even though the source box now differs from it.
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostOne.Text)
                Exit Sub
            Else
                ' A Nothing result with no error text earns exactly one retry, using the same
                ' arguments. Because _Code_Error had to be empty to reach this point, any text in
                ' it after the retry was set by the retry alone.
                If IsNothing(_Encrypt_Value) = True Then
                    ' Nothing about the input or the selection changes between attempts, so the
                    ' retry can only succeed if _Set_ValueEncrypt gives a different answer for the
                    ' same arguments.
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostOne.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostOne.Text)
                        Exit Sub
                    Else
                        ' Two Nothing results in a row end the handler with the form's own fixed
                        ' message rather than an error text from the call, and the target box
                        ' keeps its previous value.
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferencePostOne.Text)
                            Exit Sub
                        Else
                            ' The retried value is written only when the second call returned
                            ' something and reported no error.
                            TxtEncryptPostOne.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    ' This is the normal path: the first call returned a value with no error, and
                    ' that value replaces the target text outright. An empty source box is not
                    ' special-cased; it still goes through the call, and whatever comes back is
                    ' written here.
                    TxtEncryptPostOne.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the first handler for the second reference's name: the trimmed
    ''' TxtReferenceNameTwo text goes in, the result lands in TxtEncryptNameTwo, and errors are
    ''' captioned with LblReferenceNameTwo.
    ''' </summary>
    Private Sub TxtReferenceNameTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceNameTwo.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameTwo.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    ' The retry uses exactly the same trimmed text and selection as the first
                    ' attempt, as in every handler here.
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameTwo.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                            Exit Sub
                        Else
                            TxtEncryptNameTwo.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptNameTwo.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the second reference's family name: the trimmed TxtReferenceFamilyTwo text is
    ''' encrypted into TxtEncryptFamilyTwo, and LblReferenceFamilyTwo captions any message box.
    ''' </summary>
    Private Sub TxtReferenceFamilyTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceFamilyTwo.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceFamilyTwo.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            ' Because this runs on every text change, an input that keeps failing raises one
            ' critical box per keystroke until the text is accepted or the field is left alone.
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceFamilyTwo.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceFamilyTwo.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceFamilyTwo.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceFamilyTwo.Text)
                            Exit Sub
                        Else
                            TxtEncryptFamilyTwo.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptFamilyTwo.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the second reference's post: the trimmed TxtReferencePostTwo text goes to
    ''' TxtEncryptPostTwo, with LblReferencePostTwo as the caption for errors.
    ''' </summary>
    Private Sub TxtReferencepostTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferencePostTwo.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostTwo.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostTwo.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostTwo.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostTwo.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferencePostTwo.Text)
                            Exit Sub
                        Else
                            TxtEncryptPostTwo.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    ' The first successful value overwrites TxtEncryptPostTwo directly; no
                    ' comparison with the previous encrypted text is made.
                    TxtEncryptPostTwo.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the first post handler, for TxtReferenceNameMisarel. The result goes to
    ''' TxtEncryptNameMisarel, and errors are captioned with LblReferenceNameMisarel.
    ''' </summary>
    Private Sub TxtReferenceNameMisarel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceNameMisarel.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            ' The encrypted value depends on the CmbMantaghe selection at the last edit of this
            ' box. Changing the selection alone does not raise this handler, so
            ' TxtEncryptNameMisarel reflects the old selection until this text changes again or
            ' something else rewrites it.
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameMisarel.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameMisarel.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                            Exit Sub
                        Else
                            TxtEncryptNameMisarel.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptNameMisarel.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the first post handler, for TxtReferenceFamilyMisarel. The result goes to
    ''' TxtEncryptFamilyMisarel, and errors are captioned with LblReferenceFamilyMisarel.
    ''' </summary>
    Private Sub TxtReferenceFamilyMisarel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceFamilyMisarel.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceFamilyMisarel.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            ' An error here leaves TxtEncryptFamilyMisarel out of step with its source box. Only a
            ' later successful edit brings the two back into agreement.
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceFamilyMisarel.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceFamilyMisarel.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceFamilyMisarel.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceFamilyMisarel.Text)
                            Exit Sub
                        Else
                            TxtEncryptFamilyMisarel.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptFamilyMisarel.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the first post handler, for TxtReferencePostMisarel. The result goes to
    ''' TxtEncryptPostMisarel, and errors are captioned with LblReferencePostMisarel.
    ''' </summary>
    Private Sub TxtReferencepostMisarel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferencePostMisarel.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            ' Like every handler in this file, the value sent is trimmed but otherwise unchecked;
            ' whatever validation applies happens inside _Set_ValueEncrypt and surfaces through
            ' _Code_Error.
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostMisarel.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostMisarel.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostMisarel.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostMisarel.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            ' This fixed message is reached only after both calls returned Nothing
                            ' without setting any error text.
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferencePostMisarel.Text)
                            Exit Sub
                        Else
                            TxtEncryptPostMisarel.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptPostMisarel.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the Riasat name: the trimmed TxtReferenceNameRiasat text is encrypted into
    ''' TxtEncryptNameRiasat, with LblReferenceNameRiasat as the caption.
    ''' </summary>
    Private Sub TxtReferenceNameRiasat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceNameRiasat.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameRiasat.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameRiasat.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                            Exit Sub
                        Else
                            TxtEncryptNameRiasat.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    ' This is the first-attempt success path, as in the earlier handlers.
                    TxtEncryptNameRiasat.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the Riasat family name: the trimmed TxtReferenceFamilyRiasat text goes to
    ''' TxtEncryptFamilyRiasat, and errors are captioned with LblReferenceFamilyRiasat.
    ''' </summary>
    Private Sub TxtReferenceFamilyRiasat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceFamilyRiasat.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceFamilyRiasat.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceFamilyRiasat.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceFamilyRiasat.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceFamilyRiasat.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceFamilyRiasat.Text)
                            Exit Sub
                        Else
                            TxtEncryptFamilyRiasat.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptFamilyRiasat.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the Riasat post: the trimmed TxtReferencePostRiasat text is encrypted into
    ''' TxtEncryptPostRiasat, and LblReferencePostRiasat captions messages.
    ''' </summary>
    Private Sub TxtReferencepostRiasat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferencePostRiasat.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostRiasat.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostRiasat.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferencePostRiasat.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferencePostRiasat.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferencePostRiasat.Text)
                            Exit Sub
                        Else
                            TxtEncryptPostRiasat.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptPostRiasat.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the maximum edition date. No date parsing or range check happens here, so
    ''' each half-typed date (for example, just a partial year) is also encrypted and shown in
    ''' TxtEncryptDate_Max_For_Edition as the user types.
    ''' </summary>
    Private Sub TxtReferenceDate_Max_For_Edition_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceDate_Max_For_Edition.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceDate_Max_For_Edition.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                ' A failure is shown under the LblReferenceDate_Max_For_Edition caption, and the
                ' previously encrypted date stays in its box.
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceDate_Max_For_Edition.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceDate_Max_For_Edition.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceDate_Max_For_Edition.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceDate_Max_For_Edition.Text)
                            Exit Sub
                        Else
                            TxtEncryptDate_Max_For_Edition.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptDate_Max_For_Edition.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the license end date: the trimmed TxtReferenceEndDateLicense text is
    ''' encrypted into TxtEncryptEndDateLicense, with no date validation in this handler, so every
    ''' intermediate keystroke is encrypted too.
    ''' </summary>
    Private Sub TxtReferenceEndDateLicense_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceEndDateLicense.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceEndDateLicense.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceEndDateLicense.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceEndDateLicense.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceEndDateLicense.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceEndDateLicense.Text)
                            Exit Sub
                        Else
                            TxtEncryptEndDateLicense.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    TxtEncryptEndDateLicense.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the address field: the trimmed TxtReferenceIP text goes to TxtEncryptIP. The
    ''' address format is not checked here, so partial addresses are passed through while typing.
    ''' </summary>
    Private Sub TxtReferenceIP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceIP.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceIP.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceIP.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceIP.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceIP.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceIP.Text)
                            Exit Sub
                        Else
                            TxtEncryptIP.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    ' TxtEncryptIP always holds the result for the trimmed text from its last
                    ' successful edit.
                    TxtEncryptIP.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces each typed character with its uppercase form before it enters the box, so
    ''' TxtReferenceNameComputer_TextChanged sees uppercase text. Control keys pass through
    ''' unchanged, but text pasted in or assigned by code does not go through this handler and keeps
    ''' its original case.
    ''' </summary>
    Private Sub TxtReferenceNameComputer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtReferenceNameComputer.KeyPress
        e.KeyChar = e.KeyChar.ToString.ToUpper
    End Sub

    ''' <summary>
    ''' Same steps for the computer name: the text has already been uppercased keystroke by
    ''' keystroke, and it is then trimmed and encrypted into TxtEncryptNameComputer, with
    ''' LblReferenceNameComputer as the caption.
    ''' </summary>
    Private Sub TxtReferenceNameComputer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceNameComputer.TextChanged
        Dim _Code_Error As New String(String.Empty)
        Dim _Encrypt_Value As New String(String.Empty)
        If _Form_Loaded = True Then
            ' With both the KeyPress and TextChanged handlers in place, typing "pc1" sends "P",
            ' then "PC", then "PC1" to the encrypt call, one call per keystroke.
            _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameComputer.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If _Code_Error <> String.Empty Then
                MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameComputer.Text)
                Exit Sub
            Else
                If IsNothing(_Encrypt_Value) = True Then
                    _Encrypt_Value = ClsDataBase._Set_ValueEncrypt(TxtReferenceNameComputer.Text.Trim, CmbMantaghe.SelectedValue, _Code_Error, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If _Code_Error <> String.Empty Then
                        MsgBox(_Code_Error, MsgBoxStyle.Critical, LblReferenceNameComputer.Text)
                        Exit Sub
                    Else
                        If IsNothing(_Encrypt_Value) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceNameComputer.Text)
                            Exit Sub
                        Else
                            TxtEncryptNameComputer.Text = _Encrypt_Value
                        End If
                    End If
                Else
                    ' The first-attempt result overwrites TxtEncryptNameComputer, so the encrypted
                    ' box tracks the uppercased, trimmed name after every accepted change.
                    TxtEncryptNameComputer.Text = _Encrypt_Value
                End If
            End If
        End If
    End Sub
#End Region

#End Region

End Class
