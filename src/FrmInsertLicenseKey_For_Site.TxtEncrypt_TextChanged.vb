' Decrypts license-key fields as the user edits them. Each TextChanged handler takes the text of
' one encrypted box and passes it to ClsDataBase._Set_ValueDecrypt, together with the value
' selected in CmbMantaghe, _Default_Type_Descrypt and the _BlogSky page type, then writes the
' result into the paired decrypted control: a text box, a numeric control or a combo box,
' depending on the field. A non-empty error text or a Nothing result stops the handler with a
' critical message box captioned by the field's reference label, and the decrypted control keeps
' its previous value. The shared _Form_Loaded flag gates every handler, so it must become True
' only after the encrypted boxes are filled during loading, or each fill would start a decryption.
' The first party's post handler and the second-party and Misarel name and family handlers, plus
' the second-party post handler, make a second identical call when the first returns Nothing; the
' others make one.
#Region "Imports"
Imports misarel.Tools
Imports misarel.ClsGlobal
Imports Microsoft.VisualBasic
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
#End Region

Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form


#Region "TextChanged"


    ''' <summary>
    ''' Handles the first party's post field. CmbMantaghe.SelectedValue is read at the moment of
    ''' each text change and is passed along with the encrypted text.
    ''' </summary>
    Private Sub TxtEncryptPostOne_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptPostOne.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        ' While _Form_Loaded is False the change is ignored entirely: nothing is decrypted, no
        ' message is shown and TxtDecryptPostOne keeps its current text.
        If _Form_Loaded = True Then

            ' Every handler in this file passes the same True argument, _Default_Type_Descrypt and
            ' _BlogSky page type. Changing how these fields are decrypted therefore means editing
            ' each handler, not one shared place.
            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptPostOne.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            ' The error text is checked before the result, so a call that reports an error stops
            ' here even if it also returned a value. The message box caption is the field's label,
            ' which tells the user which field failed.
            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                Exit Sub
            End If

            ' A Nothing result with no error text leads to one more call with the same arguments.
            ' The second outcome is final, and if it is still Nothing the fixed message is shown
            ' and the decrypted box is left as it was.
            If IsNothing(_Result) Then

                ' _Err is still empty at this point because the check above passed, so a non-empty
                ' value in the next check can only come from this second call.
                _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptPostOne.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                End If
                If IsNothing(_Result) Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameOne.Text)
                    Exit Sub
                End If

                TxtDecryptPostOne.Text = _Result
            Else

                ' Reached when the first call succeeded. An empty string counts as success, so it
                ' blanks TxtDecryptPostOne instead of raising a message; only Nothing is treated
                ' as a failed decryption.
                TxtDecryptPostOne.Text = _Result
            End If
        End If
    End Sub


    ''' <summary>
    ''' Second party's name field. It uses the same guard, error-first check and single retry as the
    ''' first party's post handler, and captions errors with LblReferenceNameTwo.
    ''' </summary>
    Private Sub TxtEncryptNameTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptNameTwo.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameTwo.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then

                _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameTwo.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                    Exit Sub
                End If
                If IsNothing(_Result) Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                    Exit Sub
                End If

                TxtDecryptNameTwo.Text = _Result
            Else

                TxtDecryptNameTwo.Text = _Result
            End If
        End If
    End Sub
    ''' <summary>
    ''' Family-name field of the second party. Its messages reuse LblReferenceNameTwo as caption
    ''' instead of a label of its own, so a failure here shows the same title as one in the name
    ''' handler.
    ''' </summary>
    Private Sub TxtEncryptFamilyTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptFamilyTwo.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptFamilyTwo.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                Exit Sub
            End If

            ' Example: if the first call returns Nothing and leaves _Err empty, the call below
            ' runs. If that call returns a string, TxtDecryptFamilyTwo shows it; if it returns
            ' Nothing again, the fixed message appears and the box keeps its old text.
            If IsNothing(_Result) Then

                _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptFamilyTwo.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                    Exit Sub
                End If
                If IsNothing(_Result) Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                    Exit Sub
                End If

                TxtDecryptFamilyTwo.Text = _Result
            Else

                TxtDecryptFamilyTwo.Text = _Result
            End If
        End If
    End Sub
    ''' <summary>
    ''' Post field of the second party. It also captions its messages with LblReferenceNameTwo, so
    ''' all three second-party handlers share one title.
    ''' </summary>
    Private Sub TxtEncryptPostTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptPostTwo.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptPostTwo.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then

                _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptPostTwo.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                    Exit Sub
                End If
                If IsNothing(_Result) Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameTwo.Text)
                    Exit Sub
                End If

                TxtDecryptPostTwo.Text = _Result
            Else

                TxtDecryptPostTwo.Text = _Result
            End If
        End If
    End Sub


    ''' <summary>
    ''' Decrypts the Misarel signatory's name. Errors are captioned with LblReferenceNameMisarel,
    ''' which is shared by the three Misarel fields.
    ''' </summary>
    Private Sub TxtEncryptNameMisarel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptNameMisarel.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameMisarel.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                Exit Sub
            End If

            ' The retry is reached only with an empty _Err, because a reported error has already
            ' ended the handler above.
            If IsNothing(_Result) Then

                _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameMisarel.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                    Exit Sub
                End If
                If IsNothing(_Result) Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                    Exit Sub
                End If

                TxtDecryptNameMisarel.Text = _Result
            Else

                TxtDecryptNameMisarel.Text = _Result
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decrypts the Misarel signatory's family name, with the same single retry on a Nothing
    ''' result.
    ''' </summary>
    Private Sub TxtEncryptFamilyMisarel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptFamilyMisarel.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptFamilyMisarel.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                Exit Sub
            End If

            ' Both attempts read TxtEncryptFamilyMisarel.Text and CmbMantaghe.SelectedValue
            ' afresh, so each call passes the values current at that moment.
            If IsNothing(_Result) Then

                _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptFamilyMisarel.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                If _Err <> String.Empty Then
                    MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                    Exit Sub
                End If
                If IsNothing(_Result) Then
                    MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                    Exit Sub
                End If

                TxtDecryptFamilyMisarel.Text = _Result
            Else

                TxtDecryptFamilyMisarel.Text = _Result
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decrypts the Misarel signatory's post. Unlike the Misarel name and family handlers, there
    ''' is no second attempt.
    ''' </summary>
    Private Sub TxtEncryptPostMisarel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptPostMisarel.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptPostMisarel.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                Exit Sub
            End If

            ' A Nothing from the single call goes straight to the fixed message, so one failed
            ' decryption is enough to leave TxtDecryptPostMisarel unchanged.
            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameMisarel.Text)
                Exit Sub
            End If

            TxtDecryptPostMisarel.Text = _Result
        End If
    End Sub

    ' +++++++++++++++ Riasat +++++++++++++++++
    Private Sub TxtEncryptNameRiasat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptNameRiasat.TextChanged

        ' The Riasat fields follow the single-call pattern. An error text or a Nothing result ends
        ' the handler with LblReferenceNameRiasat as caption; otherwise the result replaces the
        ' text of TxtDecryptNameRiasat.
        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameRiasat.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                Exit Sub
            End If

            TxtDecryptNameRiasat.Text = _Result
        End If
    End Sub
    ''' <summary>
    ''' The family and post handlers share LblReferenceNameRiasat as caption with the name handler,
    ''' so their messages differ only in their text, not in their title.
    ''' </summary>
    Private Sub TxtEncryptFamilyRiasat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptFamilyRiasat.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptFamilyRiasat.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                Exit Sub
            End If

            TxtDecryptFamilyRiasat.Text = _Result
        End If
    End Sub
    Private Sub TxtEncryptPostRiasat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptPostRiasat.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptPostRiasat.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameRiasat.Text)
                Exit Sub
            End If

            ' An empty string result is written as-is and blanks the box; text fields get no
            ' numeric or list conversion.
            TxtDecryptPostRiasat.Text = _Result
        End If
    End Sub


    ''' <summary>
    ''' The decrypted date is placed in a text box as the returned string, without parsing or a
    ''' format check, so the user sees whatever text the decryption yields.
    ''' </summary>
    Private Sub TxtEncryptDate_Max_For_Edition_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptDate_Max_For_Edition.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptDate_Max_For_Edition.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceDate_Max_For_Edition.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceDate_Max_For_Edition.Text)
                Exit Sub
            End If

            TxtDecryptDate_Max_For_Edition.Text = _Result
        End If
    End Sub

    Private Sub TxtEncryptRelation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptRelation.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptRelation.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceRelation.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceRelation.Text)
                Exit Sub
            End If

            ' IIf evaluates both arms and returns Object. An empty result becomes the number 0,
            ' and any other result is handed to Value as a string and converted on assignment.
            ' Example: "" gives 0 and "5" gives 5. Text that is not a number depends on that
            ' conversion, which the error checks above do not cover.
            NumDecryptRelation.Value = IIf(_Result = String.Empty, 0, _Result)
        End If
    End Sub


    Private Sub TxtEncryptEndDateLicense_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptEndDateLicense.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptEndDateLicense.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceEndDateLicense.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceEndDateLicense.Text)
                Exit Sub
            End If

            ' Like the other date field, the end date is shown exactly as returned, with no
            ' parsing.
            TxtDecryptEndDateLicense.Text = _Result
        End If
    End Sub


    Private Sub TxtEncryptIP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptIP.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptIP.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceIP.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceIP.Text)
                Exit Sub
            End If

            ' The address text is not checked here; any string the decryption returns is
            ' displayed.
            TxtDecryptIP.Text = _Result
        End If
    End Sub


    Private Sub TxtEncryptIS_Main_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptIS_Main.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptIS_Main.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceIS_Main.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceIS_Main.Text)
                Exit Sub
            End If

            ' Uses the same empty-to-0 mapping as the Relation handler, so an empty decrypted
            ' value sets NumDecryptIS_Main to 0 instead of being assigned as an empty string.
            NumDecryptIS_Main.Value = IIf(_Result = String.Empty, 0, _Result)
        End If
    End Sub

    Private Sub TxtEncryptMaxValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptMaxValue.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptMaxValue.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceMaxValue.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceMaxValue.Text)
                Exit Sub
            End If

            ' Unlike the Relation and IS_Main handlers, the result is assigned without mapping an
            ' empty string to 0. An empty result therefore reaches Value as an empty string, and
            ' its conversion is left to the assignment.
            NumDecryptMaxValue.Value = _Result
        End If
    End Sub

    Private Sub TxtEncryptNameComputer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptNameComputer.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptNameComputer.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceNameComputer.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceNameComputer.Text)
                Exit Sub
            End If

            ' The computer name is displayed as returned, so an empty result clears the box.
            TxtDecryptNameComputer.Text = _Result
        End If
    End Sub


    Private Sub TxtEncryptRegion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptRegion.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptRegion.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceRegion.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceRegion.Text)
                Exit Sub
            End If

            ' SelectedValue receives the Integer 0 for an empty result and the decrypted String
            ' otherwise. Because the two arms differ in type, whether either one selects an item
            ' depends on the type and contents of the values bound to CmbDecryptRegion.
            CmbDecryptRegion.SelectedValue = IIf(_Result = String.Empty, 0, _Result)
        End If
    End Sub


    Private Sub TxtEncryptTypeDataBase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptTypeDataBase.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptTypeDataBase.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceTypeDataBase.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceTypeDataBase.Text)
                Exit Sub
            End If

            ' Uses the same mapping as the region handler, so an empty decrypted database type
            ' asks CmbDecryptTypeDataBase to select the value 0.
            CmbDecryptTypeDataBase.SelectedValue = IIf(_Result = String.Empty, 0, _Result)
        End If
    End Sub

    Private Sub TxtEncryptVersionSoftware_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEncryptVersionSoftware.TextChanged

        Dim _Err As String = String.Empty
        Dim _Result As String = String.Empty

        If _Form_Loaded = True Then

            _Result = ClsDataBase._Set_ValueDecrypt(TxtEncryptVersionSoftware.Text, CmbMantaghe.SelectedValue, _Err, True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            If _Err <> String.Empty Then
                MsgBox(_Err, MsgBoxStyle.Critical, LblReferenceVersionSoftware.Text)
                Exit Sub
            End If

            If IsNothing(_Result) Then
                MsgBox("خطا در بازخوانی اطلاعات رمز شده", MsgBoxStyle.Critical, LblReferenceVersionSoftware.Text)
                Exit Sub
            End If

            ' The version text is shown as returned; this handler neither parses it nor compares
            ' it with anything.
            TxtDecryptVersionSoftware.Text = _Result
        End If
    End Sub

#End Region

End Class
