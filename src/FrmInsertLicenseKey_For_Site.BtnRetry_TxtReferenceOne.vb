' Lets an operator enter the fields of a per-site license in "Reference" controls, encrypts each
' one into an "Encrypt" text box, and decrypts that text back into a matching "Decrypt" control so
' the two sides can be compared. Every call uses the region selected in CmbMantaghe together with
' _Default_Type_Descrypt and the same web-page type, so the result depends on that selection.
' BtnRetry redoes the round trip for every field. The TextChanged handlers re-encrypt a single
' field as it is typed and report failures in a message box. Selecting a region in CmbMantaghe
' also copies it into CmbReferenceRegion.
Imports misarel.ClsDataBase

Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Rebuilds every Encrypt/Decrypt pair from the current Reference controls. Within each pair,
    ''' encryption runs first and decryption reads the Encrypt box just written, so the Decrypt
    ''' control shows whether that ciphertext really decodes to the input under the selected region.
    ''' No message argument is passed, so a failure here is not reported the way the TextChanged
    ''' handlers report it.
    ''' </summary>
    Private Sub BtnRetry_Click(sender As Object, e As EventArgs) Handles BtnRetry.Click
        ' The region is encrypted from CmbReferenceRegion's SelectedValue and restored through
        ' CmbDecryptRegion.SelectedValue. If the decrypted text matches no item in that combo's
        ' data source, the combo is left with no matching selection.
        TxtEncryptRegion.Text = _Set_ValueEncrypt(CmbReferenceRegion.SelectedValue, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        CmbDecryptRegion.SelectedValue = _Set_ValueDecrypt(TxtEncryptRegion.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        ' Text fields are encrypted untrimmed here, while the TextChanged handlers trim before
        ' encrypting, so surrounding spaces can make the two paths produce different ciphertext
        ' for the same box.
        TxtEncryptNameComputer.Text = _Set_ValueEncrypt(TxtReferenceNameComputer.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptNameComputer.Text = _Set_ValueDecrypt(TxtEncryptNameComputer.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptIP.Text = _Set_ValueEncrypt(TxtReferenceIP.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptIP.Text = _Set_ValueDecrypt(TxtEncryptIP.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptEndDateLicense.Text = _Set_ValueEncrypt(TxtReferenceEndDateLicense.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptEndDateLicense.Text = _Set_ValueDecrypt(TxtEncryptEndDateLicense.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptVersionSoftware.Text = _Set_ValueEncrypt(TxtReferenceVersionSoftware.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptVersionSoftware.Text = _Set_ValueDecrypt(TxtEncryptVersionSoftware.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptAddressDownloadReportOne.Text = _Set_ValueEncrypt(TxtReferenceAddressDownloadReportOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptAddressDownloadReportOne.Text = _Set_ValueDecrypt(TxtEncryptAddressDownloadReportOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptAddressDownloadSoftwareOne.Text = _Set_ValueEncrypt(TxtReferenceAddressDownloadSoftwareOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptAddressDownloadSoftwareOne.Text = _Set_ValueDecrypt(TxtEncryptAddressDownloadSoftwareOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptAddressDownloadReportTwo.Text = _Set_ValueEncrypt(TxtReferenceAddressDownloadReportTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptAddressDownloadReportTwo.Text = _Set_ValueDecrypt(TxtEncryptAddressDownloadReportTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptAddressDownloadSoftwareTwo.Text = _Set_ValueEncrypt(TxtReferenceAddressDownloadSoftwareTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptAddressDownloadSoftwareTwo.Text = _Set_ValueDecrypt(TxtEncryptAddressDownloadSoftwareTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        ' The radio state is encrypted from a Boolean and restored by assigning the decrypted
        ' string to Checked. VB's implicit conversion accepts "True" or "False" and throws
        ' InvalidCastException for other text.
        TxtEncryptDirectFromAddressDownload.Text = _Set_ValueEncrypt(RdoIsReferenceDirectFromAddressDownload.Checked, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        RdoIsDecryptDirectFromAddressDownload.Checked = _Set_ValueDecrypt(TxtEncryptDirectFromAddressDownload.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptCaptionVersionSoftware.Text = _Set_ValueEncrypt(TxtReferenceCaptionVersionSoftware.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptCaptionVersionSoftware.Text = _Set_ValueDecrypt(TxtEncryptCaptionVersionSoftware.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        ' NumericUpDown values are decimals that get encrypted as text. On the way back, CInt must
        ' parse the decrypted string, and the resulting number must lie within the control's
        ' Minimum and Maximum, or setting Value throws.
        TxtEncryptMaxValue.Text = _Set_ValueEncrypt(NumReferenceMaxValue.Value, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        NumDecryptMaxValue.Value = CInt(_Set_ValueDecrypt(TxtEncryptMaxValue.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky))

        ' The database type follows the same SelectedValue round trip as the region, using
        ' CmbReferenceTypeDataBase and CmbDecryptTypeDataBase.
        TxtEncryptTypeDataBase.Text = _Set_ValueEncrypt(CmbReferenceTypeDataBase.SelectedValue, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        CmbDecryptTypeDataBase.SelectedValue = _Set_ValueDecrypt(TxtEncryptTypeDataBase.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        ' Same numeric round trip as the maximum value: CInt on the decrypted text, then the
        ' control's range check.
        TxtEncryptIS_Main.Text = _Set_ValueEncrypt(NumReferenceIS_Main.Value, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        NumDecryptIS_Main.Value = CInt(_Set_ValueDecrypt(TxtEncryptIS_Main.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky))

        TxtEncryptDate_Max.Text = _Set_ValueEncrypt(TxtReferenceDate_Max.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptDate_Max.Text = _Set_ValueDecrypt(TxtEncryptDate_Max.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptDate_Max_For_Edition.Text = _Set_ValueEncrypt(TxtReferenceDate_Max_For_Edition.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptDate_Max_For_Edition.Text = _Set_ValueDecrypt(TxtEncryptDate_Max_For_Edition.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        ' Same numeric round trip again, so a decrypted value outside the control's range stops
        ' this handler before the remaining fields are processed.
        TxtEncryptRelation.Text = _Set_ValueEncrypt(NumReferenceRelation.Value, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        NumDecryptRelation.Value = CInt(_Set_ValueDecrypt(TxtEncryptRelation.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky))

        ' The name, family and post fields for the One, Two, Misarel and Riasat groups all use the
        ' plain text-to-text round trip with the same region key.
        TxtEncryptNameOne.Text = _Set_ValueEncrypt(TxtReferenceNameOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptNameOne.Text = _Set_ValueDecrypt(TxtEncryptNameOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptFamilyOne.Text = _Set_ValueEncrypt(TxtReferenceFamilyOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptFamilyOne.Text = _Set_ValueDecrypt(TxtEncryptFamilyOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptPostOne.Text = _Set_ValueEncrypt(TxtReferencePostOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptPostOne.Text = _Set_ValueDecrypt(TxtEncryptPostOne.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptNameTwo.Text = _Set_ValueEncrypt(TxtReferenceNameTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptNameTwo.Text = _Set_ValueDecrypt(TxtEncryptNameTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptFamilyTwo.Text = _Set_ValueEncrypt(TxtReferenceFamilyTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptFamilyTwo.Text = _Set_ValueDecrypt(TxtEncryptFamilyTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptPostTwo.Text = _Set_ValueEncrypt(TxtReferencePostTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptPostTwo.Text = _Set_ValueDecrypt(TxtEncryptPostTwo.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptNameMisarel.Text = _Set_ValueEncrypt(TxtReferenceNameMisarel.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptNameMisarel.Text = _Set_ValueDecrypt(TxtEncryptNameMisarel.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptFamilyMisarel.Text = _Set_ValueEncrypt(TxtReferenceFamilyMisarel.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptFamilyMisarel.Text = _Set_ValueDecrypt(TxtEncryptFamilyMisarel.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptPostMisarel.Text = _Set_ValueEncrypt(TxtReferencePostMisarel.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptPostMisarel.Text = _Set_ValueDecrypt(TxtEncryptPostMisarel.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptNameRiasat.Text = _Set_ValueEncrypt(TxtReferenceNameRiasat.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptNameRiasat.Text = _Set_ValueDecrypt(TxtEncryptNameRiasat.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptFamilyRiasat.Text = _Set_ValueEncrypt(TxtReferenceFamilyRiasat.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptFamilyRiasat.Text = _Set_ValueDecrypt(TxtEncryptFamilyRiasat.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

        TxtEncryptPostRiasat.Text = _Set_ValueEncrypt(TxtReferencePostRiasat.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
        TxtDecryptPostRiasat.Text = _Set_ValueDecrypt(TxtEncryptPostRiasat.Text, CmbMantaghe.SelectedValue, , , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
    End Sub

    ''' <summary>
    ''' Keeps the reference region in step with the region chosen as the key source.
    ''' </summary>
    Private Sub CmbMantaghe_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbMantaghe.SelectedValueChanged
        ' Changes raised while _Form_Loaded is False are ignored. A null SelectedValue or a
        ' SelectedIndex of -1, meaning the combo is cleared, is never copied. Because `And` is not
        ' short-circuit, both the flag test and the null test are always evaluated.
        If _Form_Loaded = True And IsNothing(CmbMantaghe.SelectedValue) = False AndAlso CmbMantaghe.SelectedIndex <> -1 Then
            CmbReferenceRegion.SelectedValue = CmbMantaghe.SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' Re-encrypts the date field on each keystroke and puts the result in TxtEncryptDate_Max only.
    ''' The Decrypt box is refreshed only by BtnRetry.
    ''' </summary>
    Private Sub TxtReferenceDate_Max_TextChanged(sender As Object, e As EventArgs) Handles TxtReferenceDate_Max.TextChanged
        Dim My_Message = String.Empty
        Dim TxtEncrypt As String = String.Empty

        ' Nothing runs until the form has finished loading, so text set while the form is being
        ' populated does not trigger encryption or message boxes.
        If _Form_Loaded Then
            ' My_Message is passed in the message slot, and the handler then reads it back. A
            ' non-empty message is treated as failure and shown, and the Encrypt box keeps its
            ' previous text.
            TxtEncrypt = _Set_ValueEncrypt(TxtReferenceDate_Max.Text.Trim, CmbMantaghe.SelectedValue, My_Message, , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If My_Message <> String.Empty Then
                MsgBox(My_Message, MsgBoxStyle.Critical, lblReferenceDate_Max.Text)
            Else
                ' A null result with no message gets one more attempt with identical inputs,
                ' trimmed text and the current region.
                If IsNothing(TxtEncrypt) = True Then
                    TxtEncrypt = _Set_ValueEncrypt(TxtReferenceDate_Max.Text.Trim, CmbMantaghe.SelectedValue, My_Message, , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If My_Message <> String.Empty Then
                        MsgBox(My_Message, MsgBoxStyle.Critical, lblReferenceDate_Max.Text)
                    Else
                        ' If the second attempt also returns Nothing without a message, a fixed
                        ' error text is shown under the field's label, and the Encrypt box is not
                        ' changed.
                        If IsNothing(TxtEncrypt) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, lblReferenceDate_Max.Text)
                        Else
                            ' The second attempt succeeded, so its ciphertext is stored.
                            TxtEncryptDate_Max.Text = TxtEncrypt
                        End If
                    End If
                Else
                    ' The first attempt succeeded, so its ciphertext is stored directly.
                    TxtEncryptDate_Max.Text = TxtEncrypt
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same encrypt-on-keystroke flow as the date field: trimmed input, a message check, one retry
    ''' on a null result, and only TxtEncryptNameOne is updated. Any message box is titled with
    ''' LblReferenceNameOne's text.
    ''' </summary>
    Private Sub TxtReferenceNameOne_TextChanged(sender As Object, e As EventArgs) Handles TxtReferenceNameOne.TextChanged
        Dim My_Message = String.Empty
        Dim TxtEncrypt As String = String.Empty

        If _Form_Loaded Then
            ' The message slot is filled by the call and checked right after, exactly as in the
            ' date handler.
            TxtEncrypt = _Set_ValueEncrypt(TxtReferenceNameOne.Text.Trim, CmbMantaghe.SelectedValue, My_Message, , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If My_Message <> String.Empty Then
                MsgBox(My_Message, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
            Else
                ' Retried once with the same arguments when the result is null but no message came
                ' back.
                If IsNothing(TxtEncrypt) = True Then
                    TxtEncrypt = _Set_ValueEncrypt(TxtReferenceNameOne.Text.Trim, CmbMantaghe.SelectedValue, My_Message, , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If My_Message <> String.Empty Then
                        MsgBox(My_Message, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Else
                        If IsNothing(TxtEncrypt) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                        Else
                            TxtEncryptNameOne.Text = TxtEncrypt
                        End If
                    End If
                Else
                    TxtEncryptNameOne.Text = TxtEncrypt
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow for the family field, writing to TxtEncryptFamilyOne and titling message boxes
    ''' with LblReferenceFamilyOne's text. TxtDecryptFamilyOne stays stale until BtnRetry runs.
    ''' </summary>
    Private Sub TxtReferenceFamilyOne_TextChanged(sender As Object, e As EventArgs) Handles TxtReferenceFamilyOne.TextChanged
        Dim My_Message = String.Empty
        Dim TxtEncrypt As String = String.Empty

        If _Form_Loaded Then
            TxtEncrypt = _Set_ValueEncrypt(TxtReferenceFamilyOne.Text.Trim, CmbMantaghe.SelectedValue, My_Message, , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            If My_Message <> String.Empty Then
                MsgBox(My_Message, MsgBoxStyle.Critical, LblReferenceFamilyOne.Text)
            Else
                ' A null result with no message is retried once. A second null result gives the
                ' fixed error message instead of an update.
                If IsNothing(TxtEncrypt) = True Then
                    TxtEncrypt = _Set_ValueEncrypt(TxtReferenceFamilyOne.Text.Trim, CmbMantaghe.SelectedValue, My_Message, , _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    If My_Message <> String.Empty Then
                        MsgBox(My_Message, MsgBoxStyle.Critical, LblReferenceFamilyOne.Text)
                    Else
                        If IsNothing(TxtEncrypt) = True Then
                            MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceFamilyOne.Text)
                        Else
                            TxtEncryptFamilyOne.Text = TxtEncrypt
                        End If
                    End If
                Else
                    TxtEncryptFamilyOne.Text = TxtEncrypt
                End If
            End If
        End If
    End Sub

#End Region

End Class
