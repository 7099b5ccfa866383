' Handles the OK button of the site-license dialog. For each reference input that is zero or
' blank, or, for the radio button, checked, it writes the encrypted form of that input into the
' paired encrypted text box. It then calls _Validation and sets DialogResult from the result.
' Every encryption goes through ClsDataBase._Set_ValueEncrypt with the same trailing arguments:
' the CmbMantaghe selection, an empty string, True, _Default_Type_Descrypt and the BlogSky page
' type, so all fields share one set of key inputs. All encryption finishes before _Validation is
' called, and nothing happens unless the form's process type is _License_For_Site.
Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        ' The whole handler depends on the process type. For any other _Type_Data_Proccess value,
        ' a click changes no encrypted box and no DialogResult.
        If Me._Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site Then
            ' Numeric fields are re-encrypted only when their reference value is exactly 0. A
            ' nonzero value leaves whatever TxtEncryptIS_Main already holds, so an earlier
            ' encrypted value survives a later click.
            If Me.NumReferenceIS_Main.Value = 0 Then
                Me.TxtEncryptIS_Main.Text = ClsDataBase._Set_ValueEncrypt(NumReferenceIS_Main.Value, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            ' Same rule as above: only a reference value of 0 refreshes TxtEncryptMaxValue, and
            ' the Decimal from the NumericUpDown is passed as is.
            If Me.NumReferenceMaxValue.Value = 0 Then
                Me.TxtEncryptMaxValue.Text = ClsDataBase._Set_ValueEncrypt(Me.NumReferenceMaxValue.Value, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.NumReferenceRelation.Value = 0 Then
                Me.TxtEncryptRelation.Text = ClsDataBase._Set_ValueEncrypt(Me.NumReferenceRelation.Value, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            ' Text fields are tested after Trim, so a box holding only spaces counts as empty. The
            ' trimmed text is what gets passed, so the encrypted box receives the encryption of an
            ' empty entry.
            If Me.TxtReferenceEndDateLicense.Text.Trim = String.Empty Then
                Me.TxtEncryptEndDateLicense.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceEndDateLicense.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceDate_Max.Text.Trim = String.Empty Then
                Me.TxtEncryptDate_Max.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceDate_Max.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceDate_Max_For_Edition.Text.Trim = String.Empty Then
                Me.TxtEncryptDate_Max_For_Edition.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceDate_Max_For_Edition.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            ' IP, computer name and version follow the same trimmed-empty rule. Typing any visible
            ' character into the reference box leaves its encrypted box unchanged.
            If Me.TxtReferenceIP.Text.Trim = String.Empty Then
                Me.TxtEncryptIP.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceIP.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceNameComputer.Text.Trim = String.Empty Then
                Me.TxtEncryptNameComputer.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceNameComputer.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceVersionSoftware.Text.Trim = String.Empty Then
                Me.TxtEncryptVersionSoftware.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceVersionSoftware.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            '-------------------------------------------------------
            If Me.TxtReferenceAddressDownloadSoftwareOne.Text.Trim = String.Empty Then
                ' The four download-address fields repeat the trimmed-empty test and pass the
                ' trimmed text, the same as the date fields above.
                Me.TxtEncryptAddressDownloadSoftwareOne.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceAddressDownloadSoftwareOne.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceAddressDownloadReportOne.Text.Trim = String.Empty Then
                Me.TxtEncryptAddressDownloadReportOne.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceAddressDownloadReportOne.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceAddressDownloadSoftwareTwo.Text.Trim = String.Empty Then
                Me.TxtEncryptAddressDownloadSoftwareTwo.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceAddressDownloadSoftwareTwo.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceAddressDownloadReportTwo.Text.Trim = String.Empty Then
                Me.TxtEncryptAddressDownloadReportTwo.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceAddressDownloadReportTwo.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If

            ' The radio button works the other way from the text fields. Its Boolean Checked
            ' value, which is True here, is encrypted only when the button is checked. When it is
            ' unchecked, TxtEncryptDirectFromAddressDownload keeps its earlier content.
            If Me.RdoIsReferenceDirectFromAddressDownload.Checked = True Then
                Me.TxtEncryptDirectFromAddressDownload.Text = ClsDataBase._Set_ValueEncrypt(Me.RdoIsReferenceDirectFromAddressDownload.Checked, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            '-------------------------------------------------------
            If Me.TxtReferenceCaptionVersionSoftware.Text.Trim = String.Empty Then
                ' The caption field is the last one that passes trimmed text to the encryption
                ' call.
                Me.TxtEncryptCaptionVersionSoftware.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceCaptionVersionSoftware.Text.Trim, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceNameOne.Text.Trim = String.Empty Then
                ' From here on the untrimmed Text is passed. A name of three spaces passes the
                ' trimmed-empty test, and those three spaces themselves are encrypted rather than
                ' an empty entry.
                Me.TxtEncryptNameOne.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceNameOne.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceFamilyOne.Text.Trim = String.Empty Then
                Me.TxtEncryptFamilyOne.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceFamilyOne.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferencePostOne.Text.Trim = String.Empty Then
                Me.TxtEncryptPostOne.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferencePostOne.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceNameTwo.Text.Trim = String.Empty Then
                Me.TxtEncryptNameTwo.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceNameTwo.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceFamilyTwo.Text.Trim = String.Empty Then
                Me.TxtEncryptFamilyTwo.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceFamilyTwo.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferencePostTwo.Text.Trim = String.Empty Then
                Me.TxtEncryptPostTwo.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferencePostTwo.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            ' The Misarel and Riasat name, family and post fields follow the same untrimmed
            ' pattern as the One and Two groups above.
            If Me.TxtReferenceNameMisarel.Text.Trim = String.Empty Then
                Me.TxtEncryptNameMisarel.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceNameMisarel.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceFamilyMisarel.Text.Trim = String.Empty Then
                Me.TxtEncryptFamilyMisarel.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceFamilyMisarel.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferencePostMisarel.Text.Trim = String.Empty Then
                Me.TxtEncryptPostMisarel.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferencePostMisarel.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceNameRiasat.Text.Trim = String.Empty Then
                Me.TxtEncryptNameRiasat.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceNameRiasat.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferenceFamilyRiasat.Text.Trim = String.Empty Then
                Me.TxtEncryptFamilyRiasat.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferenceFamilyRiasat.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If
            If Me.TxtReferencePostRiasat.Text.Trim = String.Empty Then
                Me.TxtEncryptPostRiasat.Text = ClsDataBase._Set_ValueEncrypt(Me.TxtReferencePostRiasat.Text, Me.CmbMantaghe.SelectedValue, "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            End If

            ' _Validation receives _Fill_Info plus the same decrypt type and page type used for
            ' every encryption call above. A True result sets OK and closes the form.
            If _Validation(_Fill_Info, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky) = True Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' Any other result reports Retry. When the form is shown with ShowDialog,
                ' assigning any DialogResult other than None also ends the dialog, so the caller
                ' sees Retry rather than OK.
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            End If

        End If
    End Sub

End Class
