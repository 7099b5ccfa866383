' Keeps pairs of plain and encrypted boxes on the site license form in step. When a reference
' field changes, its trimmed text, or its numeric or selected value as text, goes through
' ClsDataBase._Set_ValueEncrypt, and the result is shown in the matching TxtEncrypt box. Three
' TxtEncrypt boxes work the other way: their text goes through ClsDataBase._Set_ValueDecrypt into
' a TxtDecrypt box. Every handler waits for _Form_Loaded and passes
' CInt(CmbMantaghe.SelectedValue) as the second argument, so that combo needs a value before
' fields are edited.
Imports System.Data.SqlClient

Imports misarel.ClsGlobal

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows


Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

#Region "TxtReference"
    ''' <summary>
    ''' Encrypts the version text into TxtEncryptVersionSoftware. TextChanged fires on each edit, so
    ''' the encrypted box follows the reference box while the user types.
    ''' </summary>
    Private Sub TxtReferenceVersionSoftware_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceVersionSoftware.TextChanged
        ' _Err starts empty, so any text found in it after the call comes from _Set_ValueEncrypt.
        ' The checks below treat any non-empty value as a failure.
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        ' TextChanged also fires when designer or loading code sets Text. This guard keeps those
        ' early changes from running encryption before CmbMantaghe holds the value that the call
        ' needs.
        If _Form_Loaded = True Then
            ' Trim drops outer spaces, so "  2.1 " and "2.1" give the same input. CInt turns a
            ' Nothing selection in CmbMantaghe into 0 and throws if the selected value can't be
            ' converted to Integer.
            _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceVersionSoftware.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            ' An error text is shown with the field's label as the dialog title, and the encrypted
            ' box keeps its previous text.
            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceVersionSoftware.Text)
                Exit Sub
            End If

            ' A Nothing result with no error text gets exactly one more attempt with the same
            ' arguments before the user is told.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceVersionSoftware.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceVersionSoftware.Text)
                    Exit Sub
                End If

                ' After two Nothing results, a fixed message is shown and the old encrypted text
                ' stays in place.
                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceVersionSoftware.Text)
                    Exit Sub
                Else
                    TxtEncryptVersionSoftware.Text = _Val
                End If
            Else
                ' Only a result that is not Nothing is written; an empty string returned by the
                ' call still replaces the box's text.
                TxtEncryptVersionSoftware.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same encrypt-and-retry flow for the first software download address, with
    ''' TxtEncryptAddressDownloadSoftwareOne as the target.
    ''' </summary>
    Private Sub TxtReferenceAddressDownloadSoftwareOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceAddressDownloadSoftwareOne.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' Only outer spaces are removed; the case and inner characters of the address reach
            ' the encryption exactly as typed.
            _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadSoftwareOne.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareOne.Text)
                Exit Sub
            End If

            ' Second attempt, made only when the first returned Nothing without setting _Err.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadSoftwareOne.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareOne.Text)
                    Exit Sub
                End If

                ' Both attempts returned Nothing, so the encrypted address box is left as it was.
                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareOne.Text)
                    Exit Sub
                Else
                    TxtEncryptAddressDownloadSoftwareOne.Text = _Val
                End If
            Else
                TxtEncryptAddressDownloadSoftwareOne.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the first report download address into TxtEncryptAddressDownloadReportOne. Errors
    ''' are titled with LblReferenceAddressDownloadReportOne.
    ''' </summary>
    Private Sub TxtReferenceAddressDownloadReportOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceAddressDownloadReportOne.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' Setting this box's Text from code after _Form_Loaded is True also runs this
            ' encryption, so loading a record rewrites the encrypted box too.
            _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadReportOne.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadReportOne.Text)
                Exit Sub
            End If

            ' One retry with identical arguments; a second Nothing ends in the fixed message
            ' below.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadReportOne.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadReportOne.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceAddressDownloadReportOne.Text)
                    Exit Sub
                Else
                    TxtEncryptAddressDownloadReportOne.Text = _Val
                End If
            Else
                TxtEncryptAddressDownloadReportOne.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the second software download address into TxtEncryptAddressDownloadSoftwareTwo,
    ''' using the same region value from CmbMantaghe as the other fields.
    ''' </summary>
    Private Sub TxtReferenceAddressDownloadSoftwareTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceAddressDownloadSoftwareTwo.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' Changing CmbMantaghe alone does not re-run this call, so the encrypted text reflects
            ' whatever region was selected at the last edit of this box.
            _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadSoftwareTwo.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareTwo.Text)
                Exit Sub
            End If

            ' Retry path, taken only when no error text came back with the Nothing result.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadSoftwareTwo.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareTwo.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceAddressDownloadSoftwareTwo.Text)
                    Exit Sub
                Else
                    TxtEncryptAddressDownloadSoftwareTwo.Text = _Val
                End If
            Else
                TxtEncryptAddressDownloadSoftwareTwo.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the second report download address into TxtEncryptAddressDownloadReportTwo.
    ''' </summary>
    Private Sub TxtReferenceAddressDownloadReportTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceAddressDownloadReportTwo.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadReportTwo.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            ' A failure message stops the handler before any write, so the encrypted box can lag
            ' behind the reference box until the next successful edit.
            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadReportTwo.Text)
                Exit Sub
            End If

            ' One more attempt with the same trimmed text and region.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceAddressDownloadReportTwo.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceAddressDownloadReportTwo.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceAddressDownloadReportTwo.Text)
                    Exit Sub
                Else
                    TxtEncryptAddressDownloadReportTwo.Text = _Val
                End If
            Else
                TxtEncryptAddressDownloadReportTwo.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the version caption text into TxtEncryptCaptionVersionSoftware.
    ''' </summary>
    Private Sub TxtReferenceCaptionVersionSoftware_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtReferenceCaptionVersionSoftware.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' The caption is trimmed like the other text fields, so spaces at either end are never
            ' part of its encrypted form.
            _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceCaptionVersionSoftware.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceCaptionVersionSoftware.Text)
                Exit Sub
            End If

            ' Retry once when the result is Nothing and _Err is still empty.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(TxtReferenceCaptionVersionSoftware.Text.Trim, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceCaptionVersionSoftware.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceCaptionVersionSoftware.Text)
                    Exit Sub
                Else
                    TxtEncryptCaptionVersionSoftware.Text = _Val
                End If
            Else
                TxtEncryptCaptionVersionSoftware.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the relation number into TxtEncryptRelation each time the value changes.
    ''' </summary>
    Private Sub NumReferenceRelation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumReferenceRelation.ValueChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' CStr turns the numeric value into text before encrypting, so a value of 3 is passed
            ' as "3". No Trim is applied because the conversion adds no spaces.
            _Val = ClsDataBase._Set_ValueEncrypt(CStr(NumReferenceRelation.Value), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceRelation.Text)
                Exit Sub
            End If

            ' Same single retry as the text fields, again converting the current value.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(CStr(NumReferenceRelation.Value), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceRelation.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceRelation.Text)
                    Exit Sub
                Else
                    TxtEncryptRelation.Text = _Val
                End If
            Else
                TxtEncryptRelation.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the key of the chosen region into TxtEncryptRegion when the selection changes.
    ''' </summary>
    Private Sub CmbReferenceRegion_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbReferenceRegion.SelectedValueChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' SelectedValue, not the displayed text, is converted with CStr, so the encrypted form
            ' holds the combo's value member.
            _Val = ClsDataBase._Set_ValueEncrypt(CStr(CmbReferenceRegion.SelectedValue), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceRegion.Text)
                Exit Sub
            End If

            ' Retry once with the same selected value if the first call returned Nothing.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(CStr(CmbReferenceRegion.SelectedValue), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceRegion.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceRegion.Text)
                    Exit Sub
                Else
                    TxtEncryptRegion.Text = _Val
                End If
            Else
                TxtEncryptRegion.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the selected database type's value into TxtEncryptTypeDataBase.
    ''' </summary>
    Private Sub CmbReferenceTypeDataBase_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbReferenceTypeDataBase.SelectedValueChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' SelectedValueChanged also fires when code changes the selection, so rebinding or
            ' preselecting after loading rewrites the encrypted box.
            _Val = ClsDataBase._Set_ValueEncrypt(CStr(CmbReferenceTypeDataBase.SelectedValue), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceTypeDataBase.Text)
                Exit Sub
            End If

            ' A single retry; a second Nothing shows the fixed encryption message.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(CStr(CmbReferenceTypeDataBase.SelectedValue), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceTypeDataBase.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceTypeDataBase.Text)
                    Exit Sub
                Else
                    TxtEncryptTypeDataBase.Text = _Val
                End If
            Else
                TxtEncryptTypeDataBase.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the IS_Main number into TxtEncryptIS_Main whenever its value changes.
    ''' </summary>
    Private Sub NumReferenceIS_Main_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumReferenceIS_Main.ValueChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' The number is sent as its CStr text; for example, 1 is encrypted as "1".
            _Val = ClsDataBase._Set_ValueEncrypt(CStr(NumReferenceIS_Main.Value), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceIS_Main.Text)
                Exit Sub
            End If

            ' A retry is made only when no error text was returned.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(CStr(NumReferenceIS_Main.Value), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceIS_Main.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceIS_Main.Text)
                    Exit Sub
                Else
                    TxtEncryptIS_Main.Text = _Val
                End If
            Else
                TxtEncryptIS_Main.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the maximum value into TxtEncryptMaxValue whenever it changes.
    ''' </summary>
    Private Sub NumReferenceMaxValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumReferenceMaxValue.ValueChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' As with the other numbers, CStr converts the value to text first, so stepping the
            ' control through several values runs one encryption per step.
            _Val = ClsDataBase._Set_ValueEncrypt(CStr(NumReferenceMaxValue.Value), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceMaxValue.Text)
                Exit Sub
            End If

            ' A second attempt is made before the fixed message is shown.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueEncrypt(CStr(NumReferenceMaxValue.Value), CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceMaxValue.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در رمز نگاری اطلاعات", MsgBoxStyle.Critical, LblReferenceMaxValue.Text)
                    Exit Sub
                Else
                    TxtEncryptMaxValue.Text = _Val
                End If
            Else
                TxtEncryptMaxValue.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works in the opposite direction: the text of TxtEncryptDate_Max is decrypted and the plain
    ''' result is shown in TxtDecryptDate_Max.
    ''' </summary>
    Private Sub TxtEncryptDate_Max_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptDate_Max.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' The encrypted text is passed untrimmed, so any spaces pasted around it reach
            ' _Set_ValueDecrypt as they are. The other arguments match the encrypt calls,
            ' including the CmbMantaghe value.
            _Val = ClsDataBase._Set_ValueDecrypt(TxtEncryptDate_Max.Text, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            ' Error dialogs in this handler take their title from LblReferenceNameOne.
            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                Exit Sub
            End If

            ' One retry when decryption returns Nothing without an error text.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueDecrypt(TxtEncryptDate_Max.Text, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                End If

                ' Two Nothing results show a fixed decryption message and leave TxtDecryptDate_Max
                ' unchanged.
                If IsNothing(_Val) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                Else
                    TxtDecryptDate_Max.Text = _Val
                End If
            Else
                TxtDecryptDate_Max.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decrypts TxtEncryptNameOne into TxtDecryptNameOne whenever the encrypted text changes,
    ''' whether it is typed, pasted or set by code.
    ''' </summary>
    Private Sub TxtEncryptNameOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptNameOne.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' Each partial edit of the encrypted text also triggers a decrypt attempt, so typing
            ' the text character by character can raise an error dialog part-way through.
            _Val = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameOne.Text, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                Exit Sub
            End If

            ' Retry once with the same encrypted text and region.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameOne.Text, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                Else
                    TxtDecryptNameOne.Text = _Val
                End If
            Else
                TxtDecryptNameOne.Text = _Val
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decrypts TxtEncryptFamilyOne into TxtDecryptFamilyOne with the same arguments and retry rule
    ''' as the name field.
    ''' </summary>
    Private Sub TxtEncryptFamilyOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptFamilyOne.TextChanged
        Dim _Err As String = String.Empty
        Dim _Val As String = String.Empty

        If _Form_Loaded = True Then
            ' The encrypted text is used untrimmed, as in the other decrypt handlers.
            _Val = ClsDataBase._Set_ValueDecrypt(TxtEncryptFamilyOne.Text, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                Exit Sub
            End If

            ' If this second attempt also returns Nothing, the fixed message is shown and the
            ' plain box keeps its old text.
            If IsNothing(_Val) = True Then
                _Val = ClsDataBase._Set_ValueDecrypt(TxtEncryptFamilyOne.Text, CInt(CmbMantaghe.SelectedValue), _Err, True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                End If

                If IsNothing(_Val) = True Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                Else
                    TxtDecryptFamilyOne.Text = _Val
                End If
            Else
                TxtDecryptFamilyOne.Text = _Val
            End If
        End If
    End Sub
#End Region

End Class
