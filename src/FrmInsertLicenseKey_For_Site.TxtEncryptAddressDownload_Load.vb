' Mirrors encrypted field values into readable controls as the user edits them, and encrypts the
' direct-download choice back into its text box. Each encrypted text box's TextChanged handler
' passes its text and the region selected in CmbMantaghe to ClsDataBase._Set_ValueDecrypt, then
' shows the returned error, shows a fixed message when the value is Nothing, or copies the plain
' value into the matching decrypted control. The two reference radio buttons work the other way:
' their CheckedChanged handlers encrypt the choice with ClsDataBase._Set_ValueEncrypt and write it
' to TxtEncryptDirectFromAddressDownload. That text box's own TextChanged handler then decrypts it
' into the decrypted radio pair, so one click runs an encrypt and then a decrypt. All handlers
' share the _Form_Loaded flag, which only the Load handler sets, so none of them acts until the
' form has loaded.
Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Decrypts the first software download address on every keystroke, so a partly typed value is
    ''' decrypted too and may raise the error box repeatedly while typing.
    ''' </summary>
    Private Sub TxtEncryptAddressDownloadSoftwareOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptAddressDownloadSoftwareOne.TextChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        ' Text changes made before the Load handler sets _Form_Loaded are ignored, so the
        ' decrypted box is not filled from initial values.
        If _Form_Loaded = True Then
            ' The region key comes from CmbMantaghe.SelectedValue, so changing the region does not
            ' re-decrypt; only a text edit does. The call reports failure through __Result_, which
            ' starts empty and is read after the call.
            __ResultData_ = ClsDataBase._Set_ValueDecrypt(TxtEncryptAddressDownloadSoftwareOne.Text, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            ' The error text takes priority over the returned value, and the label caption serves
            ' as the box title so the user can tell which field failed.
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareOne.Text)
            Else
                ' A Nothing result with no error text is treated as a separate failure with its
                ' own fixed message. The decrypted box keeps its old text in both failure cases.
                If IsNothing(__ResultData_) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareOne.Text)
                Else
                    ' An empty string is a valid result here and clears the decrypted box.
                    TxtDecryptAddressDownloadSoftwareOne.Text = __ResultData_
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same decrypt-and-display flow as the software address handler, applied to the first report
    ''' download address.
    ''' </summary>
    Private Sub TxtEncryptAddressDownloadReportOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptAddressDownloadReportOne.TextChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        If _Form_Loaded = True Then
            __ResultData_ = ClsDataBase._Set_ValueDecrypt(TxtEncryptAddressDownloadReportOne.Text, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, LblReferenceAddressDownloadReportOne.Text)
            Else
                If IsNothing(__ResultData_) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceAddressDownloadReportOne.Text)
                Else
                    TxtDecryptAddressDownloadReportOne.Text = __ResultData_
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same decrypt-and-display flow, for the second software download address.
    ''' </summary>
    Private Sub TxtEncryptAddressDownloadSoftwareTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptAddressDownloadSoftwareTwo.TextChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        If _Form_Loaded = True Then
            __ResultData_ = ClsDataBase._Set_ValueDecrypt(TxtEncryptAddressDownloadSoftwareTwo.Text, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareTwo.Text)
            Else
                If IsNothing(__ResultData_) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareTwo.Text)
                Else
                    TxtDecryptAddressDownloadSoftwareTwo.Text = __ResultData_
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same decrypt-and-display flow, for the second report download address.
    ''' </summary>
    Private Sub TxtEncryptAddressDownloadReportTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptAddressDownloadReportTwo.TextChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        If _Form_Loaded = True Then
            __ResultData_ = ClsDataBase._Set_ValueDecrypt(TxtEncryptAddressDownloadReportTwo.Text, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, LblReferenceAddressDownloadReportTwo.Text)
            Else
                If IsNothing(__ResultData_) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceAddressDownloadReportTwo.Text)
                Else
                    TxtDecryptAddressDownloadReportTwo.Text = __ResultData_
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The decrypted value here is a flag, not text, so it drives a radio pair instead of a text
    ''' box. This box is also written by the reference radio handlers below.
    ''' </summary>
    Private Sub TxtEncryptDirectFromAddressDownload_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptDirectFromAddressDownload.TextChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        If _Form_Loaded = True Then
            __ResultData_ = ClsDataBase._Set_ValueDecrypt(TxtEncryptDirectFromAddressDownload.Text, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, RdoIsReferenceDirectFromAddressDownload.Text)
            Else
                If IsNothing(__ResultData_) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, RdoIsReferenceDirectFromAddressDownload.Text)
                Else
                    ' CType accepts "True"/"False" in any case and numeric strings (0 is False,
                    ' any other number True). Any other text raises InvalidCastException, which
                    ' this handler does not catch.
                    RdoIsDecryptDirectFromAddressDownload.Checked = CType(__ResultData_, Boolean)
                    ' Sets the partner explicitly so the pair always shows opposite states,
                    ' whatever grouping the two buttons are in.
                    RdoIsNotDecryptDirectFromAddressDownload.Checked = Not RdoIsDecryptDirectFromAddressDownload.Checked
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same decrypt-and-display flow, for the version caption text.
    ''' </summary>
    Private Sub TxtEncryptCaptionVersionSoftware_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptCaptionVersionSoftware.TextChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        If _Form_Loaded = True Then
            __ResultData_ = ClsDataBase._Set_ValueDecrypt(TxtEncryptCaptionVersionSoftware.Text, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, LblReferenceCaptionVersionSoftware.Text)
            Else
                If IsNothing(__ResultData_) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceCaptionVersionSoftware.Text)
                Else
                    TxtDecryptCaptionVersionSoftware.Text = __ResultData_
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after the controls exist and is the only place _Form_Loaded is set.
    ''' </summary>
    Private Sub FrmInsertLicenseKey_For_Site_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The reference region box is locked before handlers are enabled, so it cannot be changed
        ' once the handlers are active.
        CmbReferenceRegion.ReadOnly = True
        ' Setting the flag last keeps every handler inert until loading is finished.
        _Form_Loaded = True

    End Sub

    ''' <summary>
    ''' Encrypts whether the reference option is checked, using the same region and type arguments
    ''' as the decrypt calls. The result goes into TxtEncryptDirectFromAddressDownload, which
    ''' triggers that box's decrypt handler.
    ''' </summary>
    Private Sub RdoIsReferenceDirectFromAddressDownload_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoIsReferenceDirectFromAddressDownload.CheckedChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        If _Form_Loaded = True Then
            ' The Boolean Checked value is passed as the value to encrypt. Its error text comes
            ' back in __Result_ as with decryption.
            __ResultData_ = ClsDataBase._Set_ValueEncrypt(RdoIsReferenceDirectFromAddressDownload.Checked, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, GrpDirectFromAddressDownload.Text)
            Else
                ' A Nothing result with no error leads to exactly one more identical call. Only a
                ' second Nothing shows the encryption failure message.
                If IsNothing(__ResultData_) = True Then
                    ' __Result_ is still empty here, so a non-empty value after this call comes
                    ' only from this second attempt.
                    __ResultData_ = ClsDataBase._Set_ValueEncrypt(RdoIsReferenceDirectFromAddressDownload.Checked, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If __Result_ <> String.Empty Then
                        MsgBox(__Result_, MsgBoxStyle.Critical, GrpDirectFromAddressDownload.Text)
                    ElseIf IsNothing(__ResultData_) = True Then
                        MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, GrpDirectFromAddressDownload.Text)
                    Else
                        TxtEncryptDirectFromAddressDownload.Text = __ResultData_
                    End If
                Else
                    ' Normal path: the first call succeeded and its text replaces the encrypted
                    ' box content.
                    TxtEncryptDirectFromAddressDownload.Text = __ResultData_
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the handler above for the "not reference" button; it negates its own Checked
    ''' state, so both handlers encode the same meaning.
    ''' </summary>
    Private Sub RdoIsNotReferenceDirectFromAddressDownload_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoIsNotReferenceDirectFromAddressDownload.CheckedChanged

        Dim __Result_ As String = String.Empty
        Dim __ResultData_ As String = String.Empty
        If _Form_Loaded = True Then
            ' Worked case: checking this button fires this handler with Checked True, encrypting
            ' Not True = False. The other button fires with Checked False, also encrypting False,
            ' so both writes agree.
            __ResultData_ = ClsDataBase._Set_ValueEncrypt(Not RdoIsNotReferenceDirectFromAddressDownload.Checked, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If __Result_ <> String.Empty Then
                MsgBox(__Result_, MsgBoxStyle.Critical, GrpDirectFromAddressDownload.Text)
            Else
                If IsNothing(__ResultData_) = True Then
                    ' Same single retry on a Nothing result as in the other reference handler.
                    __ResultData_ = ClsDataBase._Set_ValueEncrypt(Not RdoIsNotReferenceDirectFromAddressDownload.Checked, CmbMantaghe.SelectedValue, __Result_, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If __Result_ <> String.Empty Then
                        MsgBox(__Result_, MsgBoxStyle.Critical, GrpDirectFromAddressDownload.Text)
                    ElseIf IsNothing(__ResultData_) = True Then
                        MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, GrpDirectFromAddressDownload.Text)
                    Else
                        TxtEncryptDirectFromAddressDownload.Text = __ResultData_
                    End If
                Else
                    TxtEncryptDirectFromAddressDownload.Text = __ResultData_
                End If
            End If
        End If

    End Sub

End Class
