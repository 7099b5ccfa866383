' Cross-checks one encrypted license record field by field, then against the other records in its
' region, and returns a Boolean to its caller. Control runs straight down with no early exit: each
' field's decrypt check, then its encrypt check, then the next field, and every failing step adds
' its own row to a local error table. Two locals are shared by all the blocks. _Test receives each
' call's result and _Redundant is read as each call's message, and only the block that made the
' call reads them. After the field checks, a region-and-priority search through
' ClsTbEncryptDecryptAccess can add one more row. Last, a FrmKhata instance is set up and shown
' modally only when rows exist, and the dialog's result then decides the returned value.
Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs two checks on every encrypted field of info, then rejects a priority already used by
    ''' another record in the same region. Any failures are listed in FrmKhata. The result depends
    ''' only on whether rows were added and on how the dialog closed. With no rows it returns True.
    ''' With rows, it returns True for any dialog result other than Cancel.
    ''' </summary>
    Public Shared Function _Validation(ByVal info As ClsTbEncryptDecryptData.InfoTable, ByVal _Var_Type As ClsGlobal._Type_Descrypt, ByVal _Var_Type_WebPage As ClsGlobal._Type_WebPage) As Boolean

        ' Starts True and is set to False by every failed check below. Nothing sets it back to
        ' True.
        Dim _Bool_Validation As Boolean = True
        ' _Test is overwritten by every call before it is read. A value from one block therefore
        ' never reaches another block's null test or comparison.
        Dim _Test As String
        ' _Redundant is passed to every decrypt and encrypt call in the same argument position.
        ' Each block reads it as the message for the call it just made, and a non-empty value
        ' takes precedence over whatever _Test holds.
        Dim _Redundant As String
        ' Columns added without a type are String columns, so Type holds the text "2". Field, Msg
        ' and Type are the three names the grid layout looks up further down.
        Dim _Table_Error As New DataTable("tb'error")
        ' Field carries a fixed label for each field and direction. Several fields share a label
        ' (the four download addresses), so Field alone does not always tell rows apart.
        _Table_Error.Columns.Add("Field")
        ' Msg holds either the call's own text taken from _Redundant or one of a few fixed
        ' messages: null result, decrypt mismatch, encrypt mismatch or duplicate priority.
        _Table_Error.Columns.Add("Msg")
        ' Every row this function adds gets 2 in this column. The dialog code at the end filters
        ' on it to choose the window title and whether Continue is shown.
        _Table_Error.Columns.Add("Type")
        ' One DataRow variable is reused for every row. Each NewRow call returns a new row object,
        ' so reassigning the variable leaves rows already added to the table untouched.
        Dim _Row_Table_Error As DataRow


        '_Encrypt_Decrypt
        _Test = String.Empty
        ' _Redundant is set to empty only here, before the first call. Every later check reads it
        ' straight after its own call. Unless that call writes it each time, a message left by an
        ' earlier field is recorded again under the next field's label.
        _Redundant = String.Empty
        ' Both arms pass the same arguments, and _Var_Type is one of them. Any difference between
        ' the _Asc mode and the others is therefore decided inside the call, not by this If.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Every call in this method, for every field, gets _Reference_Region_TbEncryptDecrypt
            ' as its second argument. Changing that member changes the outcome of all sixty calls.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' This arm runs for any mode other than _Asc. It computes _Test from the same cipher
            ' text, region reference and flags as the _Asc arm, so the comparison below does not
            ' depend on which arm ran.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' A non-empty _Redundant is recorded as the message and skips the null and mismatch tests
        ' for this call, so each call adds at most one row. If _Redundant comes back as Nothing,
        ' VB's <> treats it like an empty string and the later tests run instead.
        If _Redundant <> String.Empty Then
            ' NewRow builds a row with the three columns that is not yet in the table. It becomes
            ' part of the table, and so appears in the dialog, only at Rows.Add.
            _Row_Table_Error = _Table_Error.NewRow
            ' Labels on the decrypt side begin with one fixed phrase and labels on the encrypt
            ' side with another. The Field text is the only thing that tells the user which field
            ' and which direction failed.
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اعتبار مجوز"
            ' The call's message is stored unchanged, so its wording comes from ClsDataBase and
            ' not from this function.
            _Row_Table_Error.Item("Msg") = _Redundant
            ' Type 2 marks the row as blocking. Any Type 2 row hides the Continue button in the
            ' dialog.
            _Row_Table_Error.Item("Type") = 2
            ' Rows.Add appends, so the table lists failures in the order the checks run. This
            ' end-date block comes first, and the duplicate-priority row, if there is one, comes
            ' last.
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            ' Null is tested before the comparison because VB's <> treats Nothing as equal to an
            ' empty string. Without this test, a null result would pass against an empty stored
            ' value.
            If IsNothing(_Test) Then
                ' A null decrypt result leaves nothing to compare, so it is reported with the
                ' generic invalid-value message.
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اعتبار مجوز"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The first direction: decrypting the stored cipher text must give back the stored
                ' plain value exactly, character for character under VB string comparison.
                If _Test <> info._Decrypt_EndDateLicense_TbEncryptDecrypt Then
                    ' Reached only when the call gave no message and a non-null result. Example:
                    ' stored plain value "X" and decrypted "X" add no row. Decrypted "Y" adds one
                    ' mismatch row with the decrypt label.
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اعتبار مجوز"
                    ' The message describes the two sides in general terms and contains neither
                    ' value. A reader of the grid sees which field failed but not how the texts
                    ' differ.
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        ' This arm and the else arm below pass identical arguments, as at the decrypt step.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Encrypting the plain reference value must reproduce the stored cipher text exactly.
            ' This check can only pass if encryption gives the same output every time for the same
            ' value and the same second argument.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' This arm covers every mode other than _Asc. It makes the same call as the _Asc arm,
            ' encrypting _Reference_EndDateLicense with the region reference.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' Same three outcomes as the decrypt side: a message from the call, a null result, or a
        ' mismatch. At most one row is added.
        If _Redundant <> String.Empty Then
            ' This row uses the encrypt label, which lacks the decrypt label's prefix. A user can
            ' therefore tell an encrypt-side failure from a decrypt-side one for the same field.
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  اعتبار مجوز"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            ' The null test comes before the comparison for the same reason as on the decrypt
            ' side.
            If IsNothing(_Test) Then
                ' A null encrypt result cannot be compared with the stored cipher text, so it is
                ' reported with the generic invalid-value message.
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  اعتبار مجوز"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Compared against the stored cipher text, not the plain value. A field can pass
                ' one direction and fail the other, giving two rows.
                If _Test <> info._Encrypt_EndDateLicense_TbEncryptDecrypt Then
                    ' Example: stored cipher text "abc" and re-encryption "abc" add no row.
                    ' Re-encryption "abd" adds one row, even if the decrypt side above passed.
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  اعتبار مجوز"
                    ' The encrypt-side mismatch message differs from the decrypt-side one. Both
                    ' Msg and Field therefore show which direction failed.
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If


        '_Validation_Encrypt_Decrypt_IP
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' IP: _Encrypt_IP must decrypt to _Decrypt_IP. A message, a null or a mismatch each
            ' give one row with the IP decrypt label.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_IP_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes make the same call. The IP cipher text is decrypted with the region
            ' reference; no IP-specific value is passed as the second argument.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_IP_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' A message from the IP decrypt call ends this check. The null test and the comparison are
        ' skipped, and the message becomes the row's Msg.
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس شبکه"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            ' With no message but a null result, the IP check reports the generic invalid-value
            ' text under the IP decrypt label.
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس شبکه"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                If _Test <> info._Decrypt_IP_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس شبکه"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        ' IP: _Reference_IP must encrypt back to _Encrypt_IP. Failures use the IP encrypt label.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_IP_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' The IP value encrypted here is _Reference_IP, not _Decrypt_IP. If those two plain
            ' values differ, the decrypt check can pass while this one fails.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_IP_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   آدرس شبکه"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            ' A null result from the IP encrypt call is reported before any comparison with
            ' _Encrypt_IP is tried.
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   آدرس شبکه"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' _Encrypt_IP is also the text the decrypt step started from, so both directions
                ' depend on this one stored cipher text.
                If _Test <> info._Encrypt_IP_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   آدرس شبکه"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_IS_Main

        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' IS_Main: the decrypted priority must equal _Decrypt_IS_Main. The duplicate check at
            ' the end works from _Reference_IS_Main instead.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_IS_Main_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' The priority's cipher text goes through the same decrypt call as every other field,
            ' with the region reference as the second argument.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_IS_Main_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' A message from this call is recorded under the priority decrypt label. The duplicate
        ' search at the end still runs afterwards.
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اولویت"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اولویت"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Example: _Decrypt_IS_Main holds "1" and decryption returns "1", so no row is
                ' added. If decryption returns "2", a mismatch row is added, and the duplicate
                ' search later still uses the reference value.
                If _Test <> info._Decrypt_IS_Main_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اولویت"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        ' The encrypt side of the priority check starts here. Its result has no effect on which
        ' records the duplicate search finds.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' IS_Main encrypt side. Passing here does not prevent the duplicate-priority error at
            ' the end; both checks can add rows.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_IS_Main_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes also encrypt _Reference_IS_Main, the same member that is copied into the
            ' duplicate search object.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_IS_Main_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری اولویت"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   اولویت"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The re-encrypted priority is compared with the stored priority cipher text. Any
                ' difference adds a row under the priority encrypt label.
                If _Test <> info._Encrypt_IS_Main_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   اولویت"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_MaxValue_Normal
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' MaxValue: _Encrypt_MaxValue must decrypt to _Decrypt_MaxValue. The values are
            ' compared as strings, so "10" and "010" differ.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_MaxValue_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_MaxValue with the same arguments as the _Asc arm.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_MaxValue_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' A message from the MaxValue decrypt call is recorded under the MaxValue decrypt label,
        ' and the block's remaining tests are skipped.
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری محدویت تعداد صدور فرم"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            ' A null MaxValue decrypt result gets the generic invalid-value message and no
            ' comparison.
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری محدویت تعداد صدور فرم"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                If _Test <> info._Decrypt_MaxValue_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری محدویت تعداد صدور فرم"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        ' On the encrypt side of MaxValue, the reference value is re-encrypted, not the decrypted
        ' value.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' MaxValue: _Reference_MaxValue must encrypt back to _Encrypt_MaxValue.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_MaxValue_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_MaxValue_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   محدویت تعداد صدور فرم"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   محدویت تعداد صدور فرم"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Example: _Encrypt_MaxValue holds cipher text C. Re-encryption that gives C adds
                ' no row. Any other text adds a mismatch row, because the comparison is on text
                ' and not on the number it stands for.
                If _Test <> info._Encrypt_MaxValue_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   محدویت تعداد صدور فرم"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_NameComputer
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' NameComputer: the stored cipher text must decrypt to _Decrypt_NameComputer exactly,
            ' including case under VB string comparison.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_NameComputer_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_NameComputer with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_NameComputer_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' A message from this call lands under the NameComputer decrypt label and is the only row
        ' this step adds.
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام سرویس دهنده"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام سرویس دهنده"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Example: stored plain value "SRV1" and decrypted "SRV1" add no row. Decrypted
                ' "SRV1" against stored "SRV-1" adds a mismatch row, because the whole text must
                ' match.
                If _Test <> info._Decrypt_NameComputer_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام سرویس دهنده"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        ' The NameComputer encrypt step runs even when the decrypt step above added a row.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' NameComputer: _Reference_NameComputer must encrypt back to _Encrypt_NameComputer.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_NameComputer_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_NameComputer_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   نام سرویس دهنده"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   نام سرویس دهنده"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The re-encrypted name is compared with _Encrypt_NameComputer, the same cipher
                ' text that the decrypt step read.
                If _Test <> info._Encrypt_NameComputer_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری   نام سرویس دهنده"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_Region
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Region decrypt. The region's own cipher text is decrypted with the region reference
            ' as the second argument, like every other field.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Region_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the region cipher text with the region reference, the same
            ' pairing as the _Asc arm.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Region_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' A region message adds one row among the others. The blocks after this one still run and
        ' still use the same region reference.
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری منطقه"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری منطقه"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The decrypted region must equal _Decrypt_Region. _Reference_Region, which every
                ' call receives, is not part of this comparison.
                If _Test <> info._Decrypt_Region_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری منطقه"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Region encrypt. The region reference is both the value being encrypted and the
            ' second argument.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Region_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes make the same call. One member supplies both the text and the second
            ' argument, so changing _Reference_Region changes both inputs of this call at once.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Region_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  منطقه"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  منطقه"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Encrypt_Region. A pass means that encrypting the
                ' region reference with itself as the second argument reproduces the stored region
                ' cipher text.
                If _Test <> info._Encrypt_Region_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  منطقه"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_TypeDataBase
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' TypeDataBase: _Encrypt_TypeDataBase must decrypt to _Decrypt_TypeDataBase as text.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_TypeDataBase_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_TypeDataBase in the same way.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_TypeDataBase_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نوع بانک اطلاعاتی"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نوع بانک اطلاعاتی"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The database type is compared as text with _Decrypt_TypeDataBase. It is not
                ' converted to ClsGlobal._TypeDataBase anywhere in this check.
                If _Test <> info._Decrypt_TypeDataBase_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نوع بانک اطلاعاتی"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        ' The database-type encrypt step runs whether or not the decrypt step above added a row.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' TypeDataBase: _Reference_TypeDataBase must encrypt back to _Encrypt_TypeDataBase.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_TypeDataBase_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_TypeDataBase_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نوع بانک اطلاعاتی"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نوع بانک اطلاعاتی"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_TypeDataBase adds one row under the database-type
                ' encrypt label.
                If _Test <> info._Encrypt_TypeDataBase_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نوع بانک اطلاعاتی"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_VersionSoftware
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' VersionSoftware: _Encrypt_VersionSoftware must decrypt to _Decrypt_VersionSoftware.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_VersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_VersionSoftware with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_VersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Example: stored "2.1" and decrypted "2.1.0" differ as strings, so a mismatch row
                ' is added although both name the same release number.
                If _Test <> info._Decrypt_VersionSoftware_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        ' The version encrypt step re-encrypts _Reference_VersionSoftware, so
        ' _Decrypt_VersionSoftware plays no part in it.
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' VersionSoftware: _Reference_VersionSoftware must encrypt back to
            ' _Encrypt_VersionSoftware.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_VersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_VersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Any difference from _Encrypt_VersionSoftware adds a row under the version
                ' encrypt label.
                If _Test <> info._Encrypt_VersionSoftware_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_AddressDownloadReportOne
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadReportOne decrypt. This label is shared with SoftwareOne, ReportTwo
            ' and SoftwareTwo, so rows from these four fields read the same in the dialog.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the ReportOne download address with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        ' A message here gets the shared download-address decrypt label. It reads the same as a
        ' message from the SoftwareOne, ReportTwo or SoftwareTwo blocks.
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Each of the four address blocks compares with its own _Decrypt member, even
                ' though all four use one label.
                If _Test <> info._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadReportOne: _Reference_AddressDownloadReportOne must encrypt back to
            ' its stored cipher text. The encrypt label is shared with the same three fields.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadReportOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_AddressDownloadReportOne with the same arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadReportOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A ReportOne encrypt mismatch adds a row with the shared encrypt label, which
                ' does not say which of the four addresses it belongs to.
                If _Test <> info._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_AddressDownloadSoftwareOne
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadSoftwareOne decrypt. It uses the same label as the ReportOne block
            ' above.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the SoftwareOne download address the same way.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_AddressDownloadSoftwareOne. A failure here
                ' and one in the ReportOne block produce rows with identical Field text.
                If _Test <> info._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadSoftwareOne: its reference must encrypt back to
            ' _Encrypt_AddressDownloadSoftwareOne.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_AddressDownloadSoftwareOne with the same arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A SoftwareOne encrypt mismatch is added after any ReportOne rows. Its position
                ' in the table is what separates it from them.
                If _Test <> info._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_AddressDownloadReportTwo
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadReportTwo decrypt. It uses the shared download-address label.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the ReportTwo download address with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_AddressDownloadReportTwo. Its rows follow
                ' those of ReportOne and SoftwareOne in the table.
                If _Test <> info._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadReportTwo: its reference must encrypt back to
            ' _Encrypt_AddressDownloadReportTwo.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadReportTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_AddressDownloadReportTwo in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadReportTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_AddressDownloadReportTwo adds one row under the shared
                ' encrypt label.
                If _Test <> info._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_AddressDownloadSoftwareTwo
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadSoftwareTwo decrypt. It is the last of the four fields with the
            ' shared label.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the SoftwareTwo download address with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_AddressDownloadSoftwareTwo, the last
                ' address member that uses the shared label.
                If _Test <> info._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' AddressDownloadSoftwareTwo: its reference must encrypt back to
            ' _Encrypt_AddressDownloadSoftwareTwo.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_AddressDownloadSoftwareTwo with the same arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_AddressDownloadSoftwareTwo adds a row that ends the
                ' group of download-address rows.
                If _Test <> info._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  آدرس دانلود نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_DirectFromAddressDownload
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' DirectFromAddressDownload: _Encrypt_DirectFromAddressDownload must decrypt to
            ' _Decrypt_DirectFromAddressDownload.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_DirectFromAddressDownload with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری دانلود انفرادی نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری دانلود انفرادی نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' This field has its own label, distinct from the four shared address labels, so
                ' its rows can be told apart by Field.
                If _Test <> info._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری دانلود انفرادی نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' DirectFromAddressDownload: its reference must encrypt back to the stored cipher
            ' text.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_DirectFromAddressDownload_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_DirectFromAddressDownload in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_DirectFromAddressDownload_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  دانلود انفرادی نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  دانلود انفرادی نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_DirectFromAddressDownload adds one row under this
                ' field's encrypt label.
                If _Test <> info._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  دانلود انفرادی نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_CaptionVersionSoftware
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' CaptionVersionSoftware: the stored cipher text must decrypt to
            ' _Decrypt_CaptionVersionSoftware. Free text is compared exactly.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_CaptionVersionSoftware with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری توضیحات تکمیلی نگارش نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری توضیحات تکمیلی نگارش نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The text is compared in full, so a difference in spacing or punctuation anywhere
                ' in the caption adds a mismatch row.
                If _Test <> info._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری توضیحات تکمیلی نگارش نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' CaptionVersionSoftware: _Reference_CaptionVersionSoftware must encrypt back to
            ' _Encrypt_CaptionVersionSoftware.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_CaptionVersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_CaptionVersionSoftware in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_CaptionVersionSoftware_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  توضیحات تکمیلی نگارش نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  توضیحات تکمیلی نگارش نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_CaptionVersionSoftware adds a row under the caption
                ' encrypt label.
                If _Test <> info._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  توضیحات تکمیلی نگارش نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_EndDateLicense
        '_Decrypt_EndDateLicense
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' The end date is checked again here; the first run is at the top. A failing end date
            ' therefore adds each of its rows twice.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes make this call too. The repeat reads the same cipher text, region
            ' reference and flags as the first end-date check at the top.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اعتبار مجوز"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اعتبار مجوز"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_EndDateLicense, the same member the first
                ' end-date check used.
                If _Test <> info._Decrypt_EndDateLicense_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری اعتبار مجوز"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Encrypt side of the repeated end-date check. It uses the same members and labels as
            ' the block at the top.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_EndDateLicense again with unchanged arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_EndDateLicense_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  اعتبار مجوز"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  اعتبار مجوز"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Encrypt_EndDateLicense, as in the first run, under
                ' the same encrypt label.
                If _Test <> info._Encrypt_EndDateLicense_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  اعتبار مجوز"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_Date_Max
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Date_Max: compared as text, so two strings for the same date in different formats
            ' count as a mismatch.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Date_Max_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_Date_Max with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Date_Max_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری حداکثر تاریخ اجرای رویداد مجاز"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری حداکثر تاریخ اجرای رویداد مجاز"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The value is compared with _Decrypt_Date_Max as a plain string. This function
                ' does no date parsing or range check on it.
                If _Test <> info._Decrypt_Date_Max_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری حداکثر تاریخ اجرای رویداد مجاز"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Date_Max: _Reference_Date_Max must encrypt back to _Encrypt_Date_Max.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Date_Max_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Date_Max in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Date_Max_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  حداکثر تاریخ اجرای رویداد مجاز"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  حداکثر تاریخ اجرای رویداد مجاز"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Date_Max adds one row under the Date_Max encrypt label.
                If _Test <> info._Encrypt_Date_Max_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  حداکثر تاریخ اجرای رویداد مجاز"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_Date_Max_For_Edition
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Date_Max_For_Edition: _Encrypt_Date_Max_For_Edition must decrypt to
            ' _Decrypt_Date_Max_For_Edition as text.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_Date_Max_For_Edition with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری حداکثر تاریخ اجرای رویداد مجاز  نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری حداکثر تاریخ اجرای رویداد مجاز  نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' This field is checked on its own. Nothing here compares it with Date_Max or with
                ' the end date.
                If _Test <> info._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری حداکثر تاریخ اجرای رویداد مجاز  نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Date_Max_For_Edition: its reference must encrypt back to the stored cipher text.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Date_Max_For_Edition_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Date_Max_For_Edition in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Date_Max_For_Edition_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  حداکثر تاریخ اجرای رویداد مجاز  نگارش"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  حداکثر تاریخ اجرای رویداد مجاز  نگارش"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Date_Max_For_Edition adds a row under this field's
                ' encrypt label.
                If _Test <> info._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  حداکثر تاریخ اجرای رویداد مجاز  نگارش"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_Relation
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Relation: _Encrypt_Relation must decrypt to _Decrypt_Relation.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Relation_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_Relation with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Relation_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری کد رابطه"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری کد رابطه"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The decrypted relation code must equal _Decrypt_Relation exactly. No lookup
                ' checks that the code refers to an existing record.
                If _Test <> info._Decrypt_Relation_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری کد رابطه"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Relation: _Reference_Relation must encrypt back to _Encrypt_Relation.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Relation_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Relation with unchanged arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Relation_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  کد رابطه"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  کد رابطه"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Relation adds one row under the relation encrypt label.
                If _Test <> info._Encrypt_Relation_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  کد رابطه"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If


        '_Validation_Encrypt_Decrypt_Form580_NameOne
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_NameOne: the stored cipher text must decrypt to _Decrypt_Form580_NameOne.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_NameOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the first approver's name with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_NameOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام تایید کننده اول فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام تایید کننده اول فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' There is no blank check. If decryption returns an empty string and
                ' _Decrypt_Form580_NameOne is empty too, the comparison passes and no row is
                ' added.
                If _Test <> info._Decrypt_Form580_NameOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام تایید کننده اول فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_NameOne: _Reference_Form580_NameOne must encrypt back to
            ' _Encrypt_Form580_NameOne.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_NameOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Form580_NameOne in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_NameOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام تایید کننده اول فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام تایید کننده اول فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Form580_NameOne adds a row under the first approver's
                ' name encrypt label.
                If _Test <> info._Encrypt_Form580_NameOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام تایید کننده اول فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_Form580_FamilyOne
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_FamilyOne: _Encrypt_Form580_FamilyOne must decrypt to
            ' _Decrypt_Form580_FamilyOne.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_FamilyOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the first approver's family name with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_FamilyOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی تایید کننده اول فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی تایید کننده اول فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' Each approver field is validated on its own. Nothing checks that a family name
                ' is present when a name or post is.
                If _Test <> info._Decrypt_Form580_FamilyOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی تایید کننده اول فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_FamilyOne: its reference must encrypt back to the stored cipher text.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_FamilyOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Form580_FamilyOne with the same arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_FamilyOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی تایید کننده اول فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی تایید کننده اول فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Form580_FamilyOne adds one row. Its position follows
                ' the first approver's name rows.
                If _Test <> info._Encrypt_Form580_FamilyOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی تایید کننده اول فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_Form580_PostOne
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_PostOne: _Encrypt_Form580_PostOne must decrypt to _Decrypt_Form580_PostOne.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_PostOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the first approver's post with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_PostOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست تایید کننده اول فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست تایید کننده اول فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_Form580_PostOne. This is the last field of
                ' the first approver, checked after name and family name.
                If _Test <> info._Decrypt_Form580_PostOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست تایید کننده اول فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_PostOne: _Reference_Form580_PostOne must encrypt back to
            ' _Encrypt_Form580_PostOne.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_PostOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Form580_PostOne in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_PostOne_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست تایید کننده اول فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست تایید کننده اول فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Form580_PostOne adds a row under the first approver's
                ' post encrypt label.
                If _Test <> info._Encrypt_Form580_PostOne_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست تایید کننده اول فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_Form580_NameTwo
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_NameTwo: the stored cipher text must decrypt to _Decrypt_Form580_NameTwo.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_NameTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' The second approver's fields begin here, in the same name, family name, post order
            ' as the first approver's.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_NameTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام تایید کننده دوم فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام تایید کننده دوم فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_Form580_NameTwo. A failure here is
                ' independent of any failure for the first approver's name.
                If _Test <> info._Decrypt_Form580_NameTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام تایید کننده دوم فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_NameTwo: its reference must encrypt back to _Encrypt_Form580_NameTwo.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_NameTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Form580_NameTwo with the same arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_NameTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام تایید کننده دوم فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام تایید کننده دوم فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Form580_NameTwo adds one row under the second
                ' approver's name encrypt label.
                If _Test <> info._Encrypt_Form580_NameTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام تایید کننده دوم فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_Form580_FamilyTwo
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_FamilyTwo: _Encrypt_Form580_FamilyTwo must decrypt to
            ' _Decrypt_Form580_FamilyTwo.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the second approver's family name with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی تایید کننده دوم فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی تایید کننده دوم فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_Form580_FamilyTwo as exact text.
                If _Test <> info._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی تایید کننده دوم فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_FamilyTwo: its reference must encrypt back to the stored cipher text.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_FamilyTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Form580_FamilyTwo in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_FamilyTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی تایید کننده دوم فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی تایید کننده دوم فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Form580_FamilyTwo adds a row under the second
                ' approver's family name encrypt label.
                If _Test <> info._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی تایید کننده دوم فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_Form580_PostTwo
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_PostTwo: _Encrypt_Form580_PostTwo must decrypt to _Decrypt_Form580_PostTwo.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_PostTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt the second approver's post with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_Form580_PostTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست تایید کننده دوم فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست تایید کننده دوم فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_Form580_PostTwo. This closes the approver
                ' group.
                If _Test <> info._Decrypt_Form580_PostTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست تایید کننده دوم فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' Form580_PostTwo: _Reference_Form580_PostTwo must encrypt back to
            ' _Encrypt_Form580_PostTwo.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_PostTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_Form580_PostTwo with unchanged arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_Form580_PostTwo_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست تایید کننده دوم فرم 580"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست تایید کننده دوم فرم 580"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_Form580_PostTwo adds one row under the second
                ' approver's post encrypt label.
                If _Test <> info._Encrypt_Form580_PostTwo_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست تایید کننده دوم فرم 580"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_NameMisarel
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' NameMisarel: the stored cipher text must decrypt to _Decrypt_NameMisarel.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_NameMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' The three administrative-officer fields follow, again in name, family name, post
            ' order.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_NameMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام مسئول امور اداری"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام مسئول امور اداری"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_NameMisarel. An empty result against an
                ' empty stored value passes.
                If _Test <> info._Decrypt_NameMisarel_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام مسئول امور اداری"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' NameMisarel: _Reference_NameMisarel must encrypt back to _Encrypt_NameMisarel.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_NameMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_NameMisarel with the same arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_NameMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام مسئول امور اداری"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام مسئول امور اداری"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_NameMisarel adds one row under that field's encrypt
                ' label.
                If _Test <> info._Encrypt_NameMisarel_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام مسئول امور اداری"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_FamilyMisarel
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' FamilyMisarel: _Encrypt_FamilyMisarel must decrypt to _Decrypt_FamilyMisarel.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_FamilyMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_FamilyMisarel with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_FamilyMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی مسئول امور اداری"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی مسئول امور اداری"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_FamilyMisarel exactly as text.
                If _Test <> info._Decrypt_FamilyMisarel_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی مسئول امور اداری"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' FamilyMisarel: its reference must encrypt back to the stored cipher text.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_FamilyMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_FamilyMisarel in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_FamilyMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی مسئول امور اداری"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی مسئول امور اداری"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_FamilyMisarel adds a row after the NameMisarel rows.
                If _Test <> info._Encrypt_FamilyMisarel_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی مسئول امور اداری"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_PostMisarel
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' PostMisarel: _Encrypt_PostMisarel must decrypt to _Decrypt_PostMisarel.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_PostMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_PostMisarel with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_PostMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست مسئول امور اداری"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست مسئول امور اداری"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_PostMisarel, the last of the
                ' administrative-officer fields.
                If _Test <> info._Decrypt_PostMisarel_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست مسئول امور اداری"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' PostMisarel: _Reference_PostMisarel must encrypt back to _Encrypt_PostMisarel.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_PostMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_PostMisarel with unchanged arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_PostMisarel_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست مسئول امور اداری"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست مسئول امور اداری"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_PostMisarel adds one row under that field's encrypt
                ' label.
                If _Test <> info._Encrypt_PostMisarel_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست مسئول امور اداری"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_NameRiasat
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' NameRiasat: the stored cipher text must decrypt to _Decrypt_NameRiasat.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_NameRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' The department-head fields come last among the field checks, in name, family name,
            ' post order.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_NameRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام رئیس اداره"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام رئیس اداره"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_NameRiasat. As with every field, a passing
                ' decrypt does not excuse a failing encrypt below.
                If _Test <> info._Decrypt_NameRiasat_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام رئیس اداره"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' NameRiasat: _Reference_NameRiasat must encrypt back to _Encrypt_NameRiasat.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_NameRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_NameRiasat with the same arguments.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_NameRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام رئیس اداره"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام رئیس اداره"
                _Row_Table_Error.Item("Msg") = "مقدار نامعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_NameRiasat adds a row under the department-head name
                ' encrypt label.
                If _Test <> info._Encrypt_NameRiasat_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام رئیس اداره"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        '_Validation_Encrypt_Decrypt_FamilyRiasat
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' FamilyRiasat: _Encrypt_FamilyRiasat must decrypt to _Decrypt_FamilyRiasat.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_FamilyRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_FamilyRiasat with identical arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_FamilyRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی رئیس اداره"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی رئیس اداره"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_FamilyRiasat as exact text.
                If _Test <> info._Decrypt_FamilyRiasat_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری نام خانوادگی رئیس اداره"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' FamilyRiasat: its reference must encrypt back to the stored cipher text.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_FamilyRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_FamilyRiasat in the same way.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_FamilyRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی رئیس اداره"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی رئیس اداره"
                _Row_Table_Error.Item("Msg") = "مقدار نام خانوادگیعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_FamilyRiasat adds one row under that field's encrypt
                ' label.
                If _Test <> info._Encrypt_FamilyRiasat_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  نام خانوادگی رئیس اداره"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validation_Encrypt_Decrypt_PostRiasat
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' PostRiasat: the last field checked. _Encrypt_PostRiasat must decrypt to
            ' _Decrypt_PostRiasat.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_PostRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes decrypt _Encrypt_PostRiasat with the same arguments.
            _Test = ClsDataBase._Set_ValueDecrypt(info._Encrypt_PostRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست رئیس اداره"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست رئیس اداره"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' The result is compared with _Decrypt_PostRiasat. After this, only the encrypt
                ' step below and the duplicate search can still add rows.
                If _Test <> info._Decrypt_PostRiasat_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات بازیابی شده از رمز نگاری پست رئیس اداره"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات بازیابی شده از رمز نگاری توسط برگرداننده نرم افزار با مقدار اطلاعات بازیابی شده از رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If
        If _Var_Type = ClsGlobal._Type_Descrypt._Asc Then
            ' PostRiasat: _Reference_PostRiasat must encrypt back to _Encrypt_PostRiasat. After
            ' this, the duplicate-priority search runs whatever the field checks found.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_PostRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        Else
            ' Other modes encrypt _Reference_PostRiasat with unchanged arguments. This is the last
            ' use of _Test and _Redundant.
            _Test = ClsDataBase._Set_ValueEncrypt(info._Reference_PostRiasat_TbEncryptDecrypt, info._Reference_Region_TbEncryptDecrypt, _Redundant, True, _Var_Type, ClsGlobal._Type_WebPage._BlogSky)
        End If
        If _Redundant <> String.Empty Then
            _Row_Table_Error = _Table_Error.NewRow
            _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست رئیس اداره"
            _Row_Table_Error.Item("Msg") = _Redundant
            _Row_Table_Error.Item("Type") = 2
            _Table_Error.Rows.Add(_Row_Table_Error)
            _Bool_Validation = False
        Else
            If IsNothing(_Test) Then
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست رئیس اداره"
                _Row_Table_Error.Item("Msg") = "مقدار پستعتبر می باشد"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' A mismatch with _Encrypt_PostRiasat adds the last field-check row, ahead of any
                ' duplicate-priority row.
                If _Test <> info._Encrypt_PostRiasat_TbEncryptDecrypt Then
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری  پست رئیس اداره"
                    _Row_Table_Error.Item("Msg") = "مقدار اطلاعات رمز نگاری توسط کد کننده نرم افزار با مقدار اطلاعات رمز نگاری یکسان نمی باشد"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Validaiton_Coding
        Dim _Info As New ClsTbEncryptDecryptData.InfoTable
        ' Only region and priority are copied into the search object. The rows that come back are
        ' treated as the records already using this pair.
        _Info._Reference_Region_TbEncryptDecrypt = info._Reference_Region_TbEncryptDecrypt
        ' The plain reference priority is what gets copied, not its cipher text. The search is
        ' therefore given the same value that the priority encrypt step used.
        _Info._Reference_IS_Main_TbEncryptDecrypt = info._Reference_IS_Main_TbEncryptDecrypt
        ' A fresh access object is created for this single search and is not used anywhere else in
        ' the function.
        Dim obj_Data As New ClsTbEncryptDecryptAccess
        ' The search result is used through Rows and a column named ID_TbEncryptDecrypt, so it
        ' must expose both.
        Dim _Table_Dublicate As ClsTbEncryptDecryptData = obj_Data.Search_ClsTbEncryptDecryptData(_Info, ClsGlobal._TypeDataBase.None, "")
        ' Zero matches means no stored record has this region and priority, so there is nothing to
        ' add.
        If _Table_Dublicate.Rows.Count <> 0 Then
            ' Two or more matches mean the region already holds this priority more than once. That
            ' is an error whether or not info is one of those records.
            If _Table_Dublicate.Rows.Count > 1 Then
                ' With two or more matches, one row is added no matter which IDs they carry, and
                ' the IDs are not compared.
                _Row_Table_Error = _Table_Error.NewRow
                _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری اولویت"
                ' Both duplicate cases use this same label and message, so the grid does not show
                ' whether one other record or several were found.
                _Row_Table_Error.Item("Msg") = "در نرم افزار در یک منطقه بانک اطلاعاتی نمی توانند همزمان دارای یک اولویت باشند"
                _Row_Table_Error.Item("Type") = 2
                _Table_Error.Rows.Add(_Row_Table_Error)
                _Bool_Validation = False
            Else
                ' With exactly one match, the error is raised only if that record is a different
                ' one. Example: region R with priority 1 returns one row with ID 7. Saving record
                ' 7 passes, while saving record 9 gets the error.
                If info._ID_TbEncryptDecrypt <> _Table_Dublicate.Rows(0)("ID_TbEncryptDecrypt") Then
                    ' This row is added only when the IDs differ. When the single match is info
                    ' itself, nothing is added and the priority counts as unique.
                    _Row_Table_Error = _Table_Error.NewRow
                    _Row_Table_Error.Item("Field") = "اطلاعات رمز نگاری اولویت"
                    _Row_Table_Error.Item("Msg") = "در نرم افزار در یک منطقه بانک اطلاعاتی نمی توانند همزمان دارای یک اولویت باشند"
                    _Row_Table_Error.Item("Type") = 2
                    _Table_Error.Rows.Add(_Row_Table_Error)
                    _Bool_Validation = False
                End If
            End If
        End If

        '_Message_Error_And_Warning
        Dim frm As New FrmKhata
        ' These columns belong to FrmKhata's grid layout and have no counterpart in the error
        ' table, so they are hidden. The lookups by name need the layout to define them.
        frm.Grdinfo.RootTable.Columns("Code").Visible = False
        ' Hiding happens before the row count is checked, so these lookups run even on the path
        ' where the dialog is never shown.
        frm.Grdinfo.RootTable.Columns("Name").Visible = False
        ' Each of these names has to exist in the grid layout, and a lookup for a name that is
        ' missing stops the function before any result is returned.
        frm.Grdinfo.RootTable.Columns("Family").Visible = False
        frm.Grdinfo.RootTable.Columns("CMeli").Visible = False
        ' With any rows present, the dialog's result decides the return value.
        If _Table_Error.Rows.Count > 0 Then
            ' The view is used only to count blocking rows. The grid is bound to the table itself,
            ' so the filter does not hide anything on screen.
            Dim _View_Error As New DataView
            ' The view reads the live table, so its count includes every row added above,
            ' including the duplicate-priority row.
            _View_Error.Table = _Table_Error
            ' Concatenating the number gives the filter text "Type=2".
            _View_Error.RowFilter = "Type=" & 2
            ' Every row added in this method has Type 2. So whenever this branch runs, the
            ' filtered count is above zero, Continue is hidden and the error title below is used.
            ' Only rows of some other Type would leave Continue visible.
            frm.BtnContinue.Visible = _View_Error.Count = 0
            ' IIf evaluates both strings, which is harmless here because both are constants.
            frm.Text = IIf(_View_Error.Count = 0, "نمایش هشدارها", "نمایش هشدارها و خطاها")
            ' The table is bound before the column set is rebuilt below. That rebuild looks up
            ' Field, Msg and Type in RootTable by name.
            frm.Grdinfo.DataSource = _Table_Error
            ' Rebuilds the first column set so that only Field, Msg and Type show, side by side in
            ' row 0 at columns 0, 1 and 2. The layout must already have at least one column set,
            ' or ColumnSets(0) fails.
            frm.Grdinfo.RootTable.ColumnSets(0).Clear()
            ' ColumnCount 3 matches the three Add calls below, which use column positions 0, 1 and
            ' 2 of row 0.
            frm.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 3
            ' Field goes in the first position, so the label comes before the message in each
            ' line.
            frm.Grdinfo.RootTable.ColumnSets(0).Add(frm.Grdinfo.RootTable.Columns("Field"), 0, 0)
            frm.Grdinfo.RootTable.ColumnSets(0).Add(frm.Grdinfo.RootTable.Columns("Msg"), 0, 1)
            ' Type is still shown, as the third column, even though it holds 2 on every row added
            ' here.
            frm.Grdinfo.RootTable.ColumnSets(0).Add(frm.Grdinfo.RootTable.Columns("Type"), 0, 2)
            ' All three columns span both rows of the set, so each error takes a single visual
            ' line.
            frm.Grdinfo.RootTable.Columns("Field").RowSpan = 2
            ' The same span is set on Field, Msg and Type, so no column is shorter than the others
            ' in a row.
            frm.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
            frm.Grdinfo.RootTable.Columns("Type").RowSpan = 2
            ' The widths total 200 + 1000 + 200 = 1400, and most of that goes to Msg, which can
            ' hold long messages from the call.
            frm.Grdinfo.RootTable.Columns("Msg").Width = 1000
            ' Type and Field get the same narrow width of 200, leaving Msg as the only wide
            ' column.
            frm.Grdinfo.RootTable.Columns("Type").Width = 200
            ' Field is set to 200 although labels can be long, so longer labels may not fit in
            ' that width.
            frm.Grdinfo.RootTable.Columns("Field").Width = 200
            ' Only Cancel returns False. In Windows Forms, closing a modal dialog with its close
            ' box also gives Cancel, so that stops the save too. Any other result lets the caller
            ' go ahead, even though error rows are on screen.
            If frm.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                ' True lets the caller go ahead. The error table is not handed back, so the caller
                ' learns the outcome only from this Boolean.
                Return True
            Else
                ' False is returned only when the modal result is Cancel.
                Return False
            End If
        Else
            ' This branch is reached only when the table has no rows, so it always returns True.
            If _Table_Error.Rows.Count = 0 Then
                ' On this path no check added a row. FrmKhata was created and its columns hidden,
                ' but ShowDialog is never called.
                Return True
            Else
                Return False
            End If
        End If

    End Function


End Class
