''' <summary>
''' Dialog for adding one dependant to the person held in _info. It does not store anything itself:
''' it validates the entry and closes with DialogResult.OK when every check passes.
''' </summary>
Public Class FrmInsertTakafol
    ''' <summary>
    ''' The employee the dependant belongs to. The caller fills it before showing the form.
    ''' Validation and the combo handlers read its ID, gender, marital status, names, father's name
    ''' and _Dt_Ejra.
    ''' </summary>
    Public _info As New ClsPrs.InfoTable
    ''' <summary>
    ''' Read only in Load, so it must be set before the form is shown. Left at _None, the form opens
    ''' read-only.
    ''' </summary>
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None

    ''' <summary>
    ''' Checks a yyyy/mm/dd text of ten characters. Positions 0–3 hold the year, 5–6 the month and
    ''' 8–9 the day. It returns IsNull for an incomplete entry and InVaild for an out-of-range part.
    ''' Each step runs only while the result is still Valid, so the first failure decides.
    ''' </summary>
    Public Function Validate_Date(ByVal objControl As Control) As ClsGlobal.ValidationResult
        ' The result starts as Valid, and each later step can only lower it. Once IsNull or
        ' InVaild is set, every remaining If is skipped and that first result is returned
        ' unchanged.
        Validate_Date = ClsGlobal.ValidationResult.Valid

        ' A masked box that includes prompts shows "_" for every unfilled position, so any "_" or
        ' space means the date was not completed. CInt below would also throw on those characters.
        If objControl.Text.Contains(" ") Or objControl.Text.Contains("_") Or objControl.Text = "13_/_/_" Then
            ' IsNull is kept separate from InVaild, so a caller can tell an unfinished entry from
            ' one whose parts are out of range. Both differ from Valid.
            Validate_Date = ClsGlobal.ValidationResult.IsNull
        End If

        If Validate_Date = ClsGlobal.ValidationResult.Valid Then
            ' The year must be four digits and at least 1000. Other non-digit characters reaching
            ' here make CInt throw.
            If CInt(objControl.Text.Substring(0, 4)) < 1000 Then
                ' Worked example: "0999/05/10" has no blank or "_", CInt("0999") gives 999, which
                ' is below 1000, so the result becomes InVaild and the month and day steps are
                ' skipped.
                Validate_Date = ClsGlobal.ValidationResult.InVaild
            End If
        End If

        ' Every Substring below assumes the full ten-character yyyy/mm/dd layout. A text shorter
        ' than seven characters makes Substring(5, 2) throw. A partial entry such as "1395/1/1"
        ' yields "1/" as the month, and CInt then throws instead of the method returning InVaild.
        If Validate_Date = ClsGlobal.ValidationResult.Valid Then
            If objControl.Text.Substring(5, 2).Length < 2 Then
                Validate_Date = ClsGlobal.ValidationResult.InVaild
            End If
        End If

        If Validate_Date = ClsGlobal.ValidationResult.Valid Then
            ' The month must be 1–12. For example, "1395/13/01" fails here.
            If (CInt(objControl.Text.Substring(5, 2)) < 1) Or (CInt(objControl.Text.Substring(5, 2)) > 12) Then
                Validate_Date = ClsGlobal.ValidationResult.InVaild
            End If
        End If

        If Validate_Date = ClsGlobal.ValidationResult.Valid Then
            ' Same guard for the day at positions 8–9. Substring(8, 2) needs at least ten
            ' characters in the text.
            If objControl.Text.Substring(8, 2).Length < 2 Then
                Validate_Date = ClsGlobal.ValidationResult.InVaild
            End If
        End If

        If Validate_Date = ClsGlobal.ValidationResult.Valid Then
            ' Months 1–6 allow days 1–31 and months 7–12 allow days 1–30. The substrings are
            ' compared to numbers through VB's implicit string-to-number conversion. For example,
            ' "1395/06/31" passes and "1395/07/31" fails.
            If ((objControl.Text.Substring(5, 2) < 7) And ((objControl.Text.Substring(8, 2) < 1) Or (objControl.Text.Substring(8, 2) > 31))) Or ((objControl.Text.Substring(5, 2) > 6) And ((objControl.Text.Substring(8, 2) < 1) Or (objControl.Text.Substring(8, 2) > 30))) Then
                ' Trace: "1395/12/30" has month 12, which is above 6, and day 30, which is at most
                ' 30, so it stays Valid. "1395/12/00" fails because day 0 is below 1. No rule here
                ' depends on the year, so the same limits apply to every year.
                Validate_Date = ClsGlobal.ValidationResult.InVaild
            End If
        End If

    End Function

    ''' <summary>
    ''' Validates one dependant entry against the employee in infoClsPrs. Every failure is added as
    ''' a row to objDataTable_Khata, and the function returns False if any row was added. The table
    ''' must already have "Msg" and "Type" columns. When _var_index is non-zero, it also needs an
    ''' "Index" column, which is filled with that value on each row.
    ''' </summary>
    Public Function Validation(ByVal infoClsPrs As ClsPrs.InfoTable, ByVal infoClsTbTakafolData As ClsTbTakafolData.InfoTable, ByRef objDataTable_Khata As DataTable, Optional ByVal _var_index As Integer = 0) As Boolean
        ' The result only ever moves from True to False, and nothing resets it. One failure
        ' anywhere makes the call return False, while all later checks still run and may add rows
        ' of their own.
        Validation = True
        ' _row is reused by every field group below. Rows.Add attaches a DataRow to its table for
        ' good, and adding the same row object a second time throws. Each group therefore starts
        ' from a fresh NewRow instead of reusing the one from the previous group, which may
        ' already be in the table.
        Dim _row As DataRow
        ' NewRow only creates a detached row. Nothing reaches the table until Rows.Add, so a row
        ' is prepared for each field group and dropped if that group passes.
        _row = objDataTable_Khata.NewRow

        ' The national code checks are nested, so only the first failing rule is reported: empty,
        ' then shorter than 8, then non-numeric, then longer than the column allows, then already
        ' on file. In VB a Nothing string also equals String.Empty here.
        If infoClsTbTakafolData._Code_TbTakafol = String.Empty Then
            ' The Persian texts are the user-facing messages that BtnOk_Click shows in the
            ' FrmKhata grid. Every row this method adds gets the same Type, the khata alert string
            ' from GetString_Alert.
            _row("Msg") = "کد ملی باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                ' Index is written only for a non-zero _var_index. With 0 the column is never
                ' touched, which is why BtnOk_Click's table can be built without it.
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            ' For example, "1234567" (7 digits) is rejected here. The upper limit comes from the
            ' column length via _GetMaxLength.
            If infoClsTbTakafolData._Code_TbTakafol.Length < 8 Then
                ' The eight-character minimum is counted on the raw text before the numeric test.
                ' A short non-digit entry such as "12a" is therefore reported as too short, not as
                ' non-numeric.
                _row("Msg") = "کد ملی حداقل باید دارای 8 رقم باشد"
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            Else
                ' IsNumeric asks whether VB can read the whole text as a number, not whether it is
                ' all digits. A value such as "12345678.5" passes this step.
                If Not IsNumeric(infoClsTbTakafolData._Code_TbTakafol) Then
                    _row("Msg") = "مقدار کد ملی نامعتبر می باشد"
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                    Validation = False
                Else
                    ' _GetMaxLength supplies the column length for the named field. CInt turns it
                    ' into a number for the comparison, and the same value is joined unchanged
                    ' into the message. For example, with a limit of 10, an 11-digit code fails
                    ' here.
                    If infoClsTbTakafolData._Code_TbTakafol.Length > CInt(ClsTbTakafolData._GetMaxLength("Code_TbTakafol")) Then
                        _row("Msg") = " طول کد ملی نباید بیش تر از " & ClsTbTakafolData._GetMaxLength("Code_TbTakafol") & "  رقم باشد "
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        objDataTable_Khata.Rows.Add(_row)
                        ' In this branch the row is added before Index is set. _row still refers
                        ' to the row that is now in the table, so the Index value written
                        ' afterwards still ends up in that table row.
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        Validation = False
                    Else
                        ' The search object is a new InfoTable carrying only the code being
                        ' checked, with _selection set to _No_Logged. The lookup is driven by the
                        ' national code alone.
                        Dim _Info_ClsTbTakafolData As New ClsTbTakafolData.InfoTable
                        _Info_ClsTbTakafolData._selection = ClsGlobal._Selection_Log._No_Logged
                        _Info_ClsTbTakafolData._Code_TbTakafol = infoClsTbTakafolData._Code_TbTakafol

                        Dim _ClsAccess As New ClsTbTakafolAccess
                        ' Looks up every dependant record already stored under the same national
                        ' code.
                        Dim objdata = _ClsAccess._Search(_Info_ClsTbTakafolData, False, Nothing, ClsGlobal._TypeDataBase.None, "")
                        ' An empty result means no stored dependant holds this code yet. The code
                        ' is accepted and nothing is added for it.
                        If objdata.Rows.Count = 0 Then
                        Else
                            ' With more than one stored match, one row is reported for each record
                            ' other than the one being edited. The owner's name and code come from
                            ' a lookup that must return exactly one person, and a record whose
                            ' owner lookup returns any other count adds no message. The entry
                            ' fails whenever there is more than one match, even if no message was
                            ' added.
                            If objdata.Rows.Count > 1 Then
                                For Each row As DataRow In objdata.Rows
                                    If row("ID_TbTakafol") = infoClsTbTakafolData._ID_TbTakafol Then
                                    Else
                                        ' A new row is made for each conflicting record, because a
                                        ' DataRow can be added to the table only once, and several
                                        ' conflicts may each need their own message.
                                        _row = objDataTable_Khata.NewRow
                                        Dim _info_ClsPrs As New ClsPrs.InfoTable
                                        ' The owner of each stored match is looked up by that
                                        ' record's ID_TbPrs. This lets the message name the person
                                        ' the code is already registered under, together with
                                        ' their personnel code.
                                        _info_ClsPrs._ID_TbPrs = row("ID_TbPrs")
                                        Dim _ClsAccess_ClsPrs As New ClsPrsAccess
                                        Dim objdata_ClsPrs = _ClsAccess_ClsPrs._Search(_info_ClsPrs, ClsGlobal._TypeDataBase.None, "")
                                        If objdata_ClsPrs.Rows.Count <> 1 Then
                                        Else
                                            ' Worked example: the code is stored on two records,
                                            ' neither of them the one being edited, and each has
                                            ' exactly one owner. Two rows are added, one per
                                            ' record, and the entry then fails at the line after
                                            ' the loop.
                                            _row("Msg") = " کد ملی " + infoClsTbTakafolData._Code_TbTakafol + " برای " + row("Name_TbTakafol") + " " + row("Family_TbTakafol") + "  تحت تکفل " + objdata_ClsPrs.Rows(0)("Name") + " " + objdata_ClsPrs.Rows(0)("Family") + " به شماره پرسنلی " + CStr(objdata_ClsPrs.Rows(0)("Code")) + " تعریف شده است "
                                            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                                            If _var_index <> 0 Then
                                                _row("Index") = CStr(_var_index)
                                            End If
                                            objDataTable_Khata.Rows.Add(_row)
                                        End If
                                    End If
                                Next
                                Validation = False
                            Else
                                ' A single match belonging to a different person is a conflict. A
                                ' single match belonging to this same person is accepted, and its
                                ' ID is taken into infoClsTbTakafolData.
                                If objdata.Rows(0)("ID_TbPrs") <> infoClsPrs._ID_TbPrs Then
                                    Dim _info_ClsPrs As New ClsPrs.InfoTable
                                    _info_ClsPrs._ID_TbPrs = objdata.Rows(0)("ID_TbPrs")
                                    Dim _ClsAccess_ClsPrs As New ClsPrsAccess
                                    Dim objdata_ClsPrs = _ClsAccess_ClsPrs._Search(_info_ClsPrs, ClsGlobal._TypeDataBase.None, "")

                                    If objdata_ClsPrs.Rows.Count = 1 Then
                                        _row("Msg") = " کد ملی " + infoClsTbTakafolData._Code_TbTakafol + " در سامانه تحت تکفل " + objdata_ClsPrs.Rows(0)("Name") + " " + objdata_ClsPrs.Rows(0)("Family") + " با کد پرسنلی " + CStr(objdata_ClsPrs.Rows(0)("Code")) + " ثبت شده است "
                                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                                        If _var_index <> 0 Then
                                            _row("Index") = CStr(_var_index)
                                        End If
                                        objDataTable_Khata.Rows.Add(_row)
                                    End If
                                    ' This is set outside the owner-count test. A code held by
                                    ' another person rejects the entry even when the owner lookup
                                    ' does not return exactly one row and so no message is added.
                                    Validation = False

                                Else
                                    infoClsTbTakafolData._ID_TbTakafol = objdata.Rows(0)("ID_TbTakafol")
                                End If
                            End If

                        End If


                    End If
                End If
            End If
        End If

        ' A fresh row is needed for the birth-date group, since the row from the code group may
        ' already be in the table.
        _row = objDataTable_Khata.NewRow
        ' The birth date checks are nested in the same way: empty, then too long for the column,
        ' then ClsGlobal.Validate_Date.
        If infoClsTbTakafolData._DtBorn_TbTakafol = String.Empty Then
            _row("Msg") = "تاریخ تولد باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            ' Excess length is reported before the date itself is examined. An over-long text
            ' therefore never reaches ClsGlobal.Validate_Date within this group.
            If infoClsTbTakafolData._DtBorn_TbTakafol.Length > CInt(ClsTbTakafolData._GetMaxLength("DtBorn_TbTakafol")) Then
                _row("Msg") = "طول تاریخ تولد باید " & ClsTbTakafolData._GetMaxLength("DtBorn_TbTakafol") & " حرف باشد "
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            Else
                ' This is ClsGlobal.Validate_Date, which takes the date text plus two further
                ' arguments. It is not this form's own Validate_Date, which reads the Text of a
                ' Control.
                If ClsGlobal.Validate_Date(infoClsTbTakafolData._DtBorn_TbTakafol, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
                    _row("Msg") = "مقدار تاریخ تولد نامعتبر می باشد"
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                    Validation = False
                End If
            End If
        End If

        ' Messages for these three fields are added in the order family name, name, father's name.
        ' Rows stay in the order they were added, so the error grid lists them that way.
        _row = objDataTable_Khata.NewRow
        ' Name, family name and father's name each get one check for empty and one for column
        ' length, both reported at most once.
        If infoClsTbTakafolData._Family_TbTakafol = String.Empty Then
            _row("Msg") = "نام خانوادگی باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            ' No Trim is applied to any text field here. Leading or trailing spaces count toward
            ' the column length, and a value made only of spaces is not treated as empty.
            If infoClsTbTakafolData._Family_TbTakafol.Length > CInt(ClsTbTakafolData._GetMaxLength("Family_TbTakafol")) Then
                _row("Msg") = "طول نام خانوادگی باید " & ClsTbTakafolData._GetMaxLength("Family_TbTakafol") & " حرف باشد "
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            End If
        End If

        _row = objDataTable_Khata.NewRow
        If infoClsTbTakafolData._Name_TbTakafol = String.Empty Then
            _row("Msg") = "نام باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            If infoClsTbTakafolData._Name_TbTakafol.Length > CInt(ClsTbTakafolData._GetMaxLength("Name_TbTakafol")) Then
                _row("Msg") = "طول نام باید " & ClsTbTakafolData._GetMaxLength("Name_TbTakafol") & " حرف باشد "
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            End If
        End If

        _row = objDataTable_Khata.NewRow
        If infoClsTbTakafolData._NFather_TbTakafol = String.Empty Then
            _row("Msg") = "نام پدر باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            ' Father's name is checked here only for presence and length. Whether it must match
            ' the employee's name or the employee's father's name is decided later, in the
            ' relation rules, and only when every field check passed.
            If infoClsTbTakafolData._NFather_TbTakafol.Length > CInt(ClsTbTakafolData._GetMaxLength("NFather_TbTakafol")) Then
                _row("Msg") = "طول نام پدر باید " & ClsTbTakafolData._GetMaxLength("NFather_TbTakafol") & " حرف باشد "
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            End If
        End If

        _row = objDataTable_Khata.NewRow
        ' For each coded field (gender, relation, marital status, occupation), zero counts as no
        ' selection. BtnOk leaves the field untouched when the combo has no value. After the
        ' numeric and length checks, the value must match exactly one row of its domain table. No
        ' match and duplicate matches are both rejected.
        If infoClsTbTakafolData._Jensiat_TbTakafol = 0 Then
            _row("Msg") = "جنسیت باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            If Not IsNumeric(infoClsTbTakafolData._Jensiat_TbTakafol) Then
                _row("Msg") = "مقدار جنسیت نامعتبر می باشد"
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            Else
                ' The code is measured in characters through ToString. For example, code 12 has
                ' length 2 and fails only if the column allows one character. Unlike the text
                ' fields above, the comparison relies on VB converting _GetMaxLength's result
                ' implicitly, with no CInt.
                If infoClsTbTakafolData._Jensiat_TbTakafol.ToString.Length > ClsTbTakafolData._GetMaxLength("Jensiat_TbTakafol") Then
                    _row("Msg") = "طول جنسیت باید " & ClsTbTakafolData._GetMaxLength("Jensiat_TbTakafol") & " حرف باشد "
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                    Validation = False
                Else

                    Dim objDataview As New DataView
                    ' A new ClsDomain for the gender domain is built on each call and used as the
                    ' view's table. Its rows are the same ones _Intialize offers in CmbJensiat.
                    objDataview.Table = New ClsDomain(ClsGlobal._Enum._Jensiat, False)
                    ' The filter uses the same Id_Domain column the combos are bound to in
                    ' _Intialize, so any value picked from a combo passes.
                    objDataview.RowFilter = "Id_Domain=" & CStr(infoClsTbTakafolData._Jensiat_TbTakafol)
                    ' Worked example: code 3 gives the filter text "Id_Domain=3". A domain table
                    ' with exactly one such row gives Count 1, so gender passes and no row is
                    ' added.
                    If objDataview.Count <> 1 Then
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = "مقدار جنسیت نامعتبر می باشد "
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                        Validation = False
                    End If

                End If


            End If
        End If

        _row = objDataTable_Khata.NewRow
        ' Relation goes through the same four steps as gender: zero, IsNumeric, digit length, then
        ' exactly one matching Id_Domain row in the relation domain.
        If infoClsTbTakafolData._Nesbat_TbTakafol = 0 Then
            _row("Msg") = "نسبت باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            If Not IsNumeric(infoClsTbTakafolData._Nesbat_TbTakafol) Then
                _row("Msg") = "مقدار وارد نسبت نامعتبر می باشد"
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            Else
                If infoClsTbTakafolData._Nesbat_TbTakafol.ToString.Length > ClsTbTakafolData._GetMaxLength("Nesbat_TbTakafol") Then
                    _row("Msg") = "طول نسبت باید " & ClsTbTakafolData._GetMaxLength("Nesbat_TbTakafol") & " حرف باشد "
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                    Validation = False
                Else
                    Dim objDataview As New DataView
                    ' This is the same relation domain that _Intialize binds to CmbNesbat. Any
                    ' code the combo can return has a row here.
                    objDataview.Table = New ClsDomain(ClsGlobal._Enum._Nesbat, False)
                    objDataview.RowFilter = "Id_Domain=" & CStr(infoClsTbTakafolData._Nesbat_TbTakafol)
                    If objDataview.Count <> 1 Then
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = "مقدار نسبت نامعتبر می باشد "
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                        Validation = False
                    End If

                End If
            End If
        End If

        _row = objDataTable_Khata.NewRow
        ' Marital status follows the same pattern against the marital domain. Only a code listed
        ' there can reach the relation rules, which test it against fixed values such as 2, 3, 4
        ' and 5.
        If infoClsTbTakafolData._Status_Taahol_TbTakafol = 0 Then
            _row("Msg") = "وضعیت تاهل باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            If Not IsNumeric(infoClsTbTakafolData._Status_Taahol_TbTakafol) Then
                _row("Msg") = "مقدار وارد وضعیت تاهل نامعتبر می باشد"
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            Else
                If infoClsTbTakafolData._Status_Taahol_TbTakafol.ToString.Length > ClsTbTakafolData._GetMaxLength("Status_Taahol_TbTakafol") Then
                    _row("Msg") = "طول وضعیت تاهل باید " & ClsTbTakafolData._GetMaxLength("Status_Taahol_TbTakafol") & " حرف باشد "
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                    Validation = False
                Else
                    Dim objDataview As New DataView
                    objDataview.Table = New ClsDomain(ClsGlobal._Enum._Taahol, False)
                    objDataview.RowFilter = "Id_Domain=" & CStr(infoClsTbTakafolData._Status_Taahol_TbTakafol)
                    If objDataview.Count <> 1 Then
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = "مقدار وضعیت تاهل نامعتبر می باشد "
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                        Validation = False
                    End If

                End If
            End If
        End If

        _row = objDataTable_Khata.NewRow
        ' Occupation follows the same pattern. Codes that pass here are later compared by the
        ' relation rules against fixed numbers: 1–4 in some rules, and 5, 9 and 10 in others.
        If infoClsTbTakafolData._OccupationState_TbTakafol = 0 Then
            _row("Msg") = "وضعیت اشتغال باید دارای مقدار باشد"
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        Else
            If Not IsNumeric(infoClsTbTakafolData._OccupationState_TbTakafol) Then
                _row("Msg") = "مقدار وارد وضعیت اشتغال نامعتبر می باشد"
                _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                If _var_index <> 0 Then
                    _row("Index") = CStr(_var_index)
                End If
                objDataTable_Khata.Rows.Add(_row)
                Validation = False
            Else
                If infoClsTbTakafolData._OccupationState_TbTakafol.ToString.Length > ClsTbTakafolData._GetMaxLength("OccupationState_TbTakafol") Then
                    _row("Msg") = "طول وضعیت اشتغال باید " & ClsTbTakafolData._GetMaxLength("OccupationState_TbTakafol") & " حرف باشد "
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                    Validation = False
                Else
                    Dim objDataview As New DataView
                    objDataview.Table = New ClsDomain(ClsGlobal._Enum._OccupationState, False)
                    objDataview.RowFilter = "Id_Domain=" & CStr(infoClsTbTakafolData._OccupationState_TbTakafol)
                    If objDataview.Count <> 1 Then
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = "مقدار وضعیت اشتغال نامعتبر است "
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                        Validation = False
                    End If

                End If
            End If
        End If

        ' This runs whatever the earlier checks found. An invalid date therefore adds this second
        ' message, worded by Get_Msg_Validation, besides the one above.
        Dim _Validate_Date As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(infoClsTbTakafolData._DtBorn_TbTakafol, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _Validate_Date <> ClsGlobal.ValidationResult.Valid Then
            ' The message text is produced from _Validate_Date by Get_Msg_Validation, not fixed
            ' here. Its wording follows whichever non-Valid result ClsGlobal.Validate_Date
            ' returned.
            _row = objDataTable_Khata.NewRow
            _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
            _row("Msg") = ClsGlobal.Get_Msg_Validation(_Validate_Date, "", "")
            If _var_index <> 0 Then
                _row("Index") = CStr(_var_index)
            End If
            objDataTable_Khata.Rows.Add(_row)
            Validation = False
        End If

        ' The relation rules run only when every field check passed, so the codes below are known
        ' to be non-zero and present in their domains.
        If Validation = True Then
            ' Assigning Nothing to an Integer gives 0, so the three values start at 0 until
            ' Calc_SanavatKhedmat fills them. Relation codes other than 1 to 7 match none of the
            ' groups below and receive no relation message at all.
            Dim SanavatKhedmat As Integer = Nothing
            Dim Yearkhedmat As Integer = Nothing
            Dim Monthkhedmat As Integer = Nothing

            ' SanavatKhedmat is what the messages below report as the dependant's age. It is
            ' derived from the birth date and the employee's _Dt_Ejra.
            ClsGlobal.Calc_SanavatKhedmat(infoClsTbTakafolData._DtBorn_TbTakafol, infoClsPrs._Dt_Ejra, SanavatKhedmat, Yearkhedmat, Monthkhedmat)
            ' Relation codes 2 and 7. Each group below is an ElseIf chain, so at most one relation
            ' message is added per entry, and the earlier rule wins.
            If infoClsTbTakafolData._Nesbat_TbTakafol = 2 Or infoClsTbTakafolData._Nesbat_TbTakafol = 7 Then
                ' When the employee's gender code is 1, the dependant's father name must equal the
                ' employee's name. Both sides go through _FixFarsi and Trim so they are compared
                ' in the same form.
                If (infoClsTbTakafolData._Nesbat_TbTakafol = 2 Or infoClsTbTakafolData._Nesbat_TbTakafol = 14) And infoClsPrs._Jensiat = 1 And ClsGlobal._FixFarsi(infoClsPrs._Name).Trim <> ClsGlobal._FixFarsi(infoClsTbTakafolData._NFather_TbTakafol).Trim Then
                    ' Names are compared after _FixFarsi and Trim, but the message shows the raw
                    ' names as entered. A trailing space on only one side does not by itself cause
                    ' a mismatch. For relation 7, or an employee whose gender code is not 1, this
                    ' step adds nothing and the chain moves on.
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = " نام پدر " & infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نام " & infoClsPrs._Name & " " & infoClsPrs._Family & " متفاوت است "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)

                ElseIf (infoClsTbTakafolData._Status_Taahol_TbTakafol = 2) Or ((infoClsTbTakafolData._Jensiat_TbTakafol = 1) And ((infoClsTbTakafolData._Status_Taahol_TbTakafol = 3) Or (infoClsTbTakafolData._Status_Taahol_TbTakafol = 4) Or (infoClsTbTakafolData._Status_Taahol_TbTakafol = 5))) Or ((infoClsTbTakafolData._Jensiat_TbTakafol = 2) And (infoClsTbTakafolData._Status_Taahol_TbTakafol = 4)) Then
                    ' Reached only when the father-name step did not fire. Marital code 2 is
                    ' refused for any gender. Gender 1 is also refused with codes 3, 4 and 5, and
                    ' gender 2 only with code 4. For example, gender 2 with marital code 3 passes
                    ' this step.
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با وضعیت تاهل " & ClsGlobal.GetString_Taahol(infoClsTbTakafolData._Status_Taahol_TbTakafol) & " و جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf infoClsTbTakafolData._OccupationState_TbTakafol <> 9 And infoClsTbTakafolData._OccupationState_TbTakafol <> 10 And infoClsTbTakafolData._OccupationState_TbTakafol <> 5 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با وضعیت اشتغال " & ClsGlobal.GetString_OccupationState(infoClsTbTakafolData._OccupationState_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf SanavatKhedmat > 25 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با سن " & SanavatKhedmat & " و جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf SanavatKhedmat > 19 And SanavatKhedmat <= 25 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 And infoClsTbTakafolData._OccupationState_TbTakafol <> 9 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با سن " & SanavatKhedmat & " و جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & "  وضعیت اشتغال " & ClsGlobal.GetString_OccupationState(infoClsTbTakafolData._OccupationState_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf SanavatKhedmat > 6 And SanavatKhedmat <= 19 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 And (infoClsTbTakafolData._OccupationState_TbTakafol <> 10 And infoClsTbTakafolData._OccupationState_TbTakafol <> 9 And infoClsTbTakafolData._OccupationState_TbTakafol <> 5) Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با سن " & SanavatKhedmat & " و جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & "  وضعیت اشتغال " & ClsGlobal.GetString_OccupationState(infoClsTbTakafolData._OccupationState_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                End If

            ElseIf infoClsTbTakafolData._Nesbat_TbTakafol = 1 Then
                ' For relation 1, the first failing step wins, in this order: same gender code as
                ' the employee, the dependant's marital status, the employee's own marital status,
                ' then, for a gender-2 employee, _StatusWife_TbPrs and the dependant's occupation.
                If infoClsTbTakafolData._Jensiat_TbTakafol = infoClsPrs._Jensiat Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf infoClsTbTakafolData._Status_Taahol_TbTakafol <> 2 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نسبت " & ClsGlobal.GetString_Nesbat(infoClsTbTakafolData._Nesbat_TbTakafol) & " با وضعیت تاهل ، " & ClsGlobal.GetString_Taahol(infoClsTbTakafolData._Status_Taahol_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf infoClsPrs._Status_Taahol <> ClsGlobal._Taahol.Moteaahel And infoClsPrs._Jensiat = 1 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " با وضعیت تاهل " & ClsGlobal.GetString_Taahol(infoClsPrs._Status_Taahol) & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf infoClsPrs._Status_Taahol <> ClsGlobal._Taahol.Motakafel And infoClsPrs._Status_Taahol <> ClsGlobal._Taahol.Moteaahel And infoClsPrs._Jensiat = 2 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با عنوان " & ClsGlobal.GetString_Nesbat(infoClsTbTakafolData._Nesbat_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " با وضعیت تاهل " & ClsGlobal.GetString_Taahol(infoClsPrs._Status_Taahol) & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf infoClsPrs._StatusWife_TbPrs <> 2 And infoClsPrs._Status_Taahol = ClsGlobal._Taahol.Motakafel And infoClsPrs._Jensiat = 2 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نداشتن معلولیت نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " با وضعیت تاهل " & ClsGlobal.GetString_Taahol(infoClsPrs._Status_Taahol) & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf infoClsPrs._StatusWife_TbPrs = 2 And infoClsPrs._Status_Taahol = ClsGlobal._Taahol.Motakafel And infoClsPrs._Jensiat = 2 And (infoClsTbTakafolData._OccupationState_TbTakafol = 1 Or infoClsTbTakafolData._OccupationState_TbTakafol = 2 Or infoClsTbTakafolData._OccupationState_TbTakafol = 3 Or infoClsTbTakafolData._OccupationState_TbTakafol = 4) Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " شاغل نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " با وضعیت تاهل " & ClsGlobal.GetString_Taahol(infoClsPrs._Status_Taahol) & " قرار گیرد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                End If
            ElseIf infoClsTbTakafolData._Nesbat_TbTakafol = 3 Or infoClsTbTakafolData._Nesbat_TbTakafol = 4 Then
                ' Relations 3 and 4 check gender first: code 3 with gender 2 is refused, and code
                ' 4 with gender 1 is refused. The name and occupation steps run only when the
                ' gender fits the relation.
                If infoClsTbTakafolData._Nesbat_TbTakafol = 3 And infoClsTbTakafolData._Jensiat_TbTakafol = 2 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = "جنسیت " & infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نسبت پدر باید مرد باشد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                ElseIf infoClsTbTakafolData._Nesbat_TbTakafol = 4 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = "جنسیت " & infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نسبت مادر باید زن باشد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                Else
                    ' For code 3, the dependant's name must equal the employee's father's name.
                    ' After that, occupation codes 1–4 are rejected for both 3 and 4.
                    If ClsGlobal._FixFarsi(infoClsPrs._NFather.Trim) <> ClsGlobal._FixFarsi(infoClsTbTakafolData._Name_TbTakafol.Trim) And infoClsTbTakafolData._Nesbat_TbTakafol = 3 Then
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        ' The condition compares the dependant's name with the employee's father's
                        ' name. The message, however, inserts the employee's name and family name
                        ' after its fixed text.
                        _row("Msg") = "نام " & infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نسبت پدر  ،  با نام پدر " & infoClsPrs._Name & " " & infoClsPrs._Family & " باید یکسان باشد "
                        Validation = False
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)

                    ElseIf infoClsTbTakafolData._OccupationState_TbTakafol = 4 Or infoClsTbTakafolData._OccupationState_TbTakafol = 1 Or infoClsTbTakafolData._OccupationState_TbTakafol = 2 Or infoClsTbTakafolData._OccupationState_TbTakafol = 3 Then
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با وضعیت اشتغال " & ClsGlobal.GetString_OccupationState(infoClsTbTakafolData._OccupationState_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                        Validation = False
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                    End If


                End If


            ElseIf infoClsTbTakafolData._Nesbat_TbTakafol = 6 Or infoClsTbTakafolData._Nesbat_TbTakafol = 5 Then
                ' Relations 5 and 6 also check gender first: code 6 with gender 2 is refused, and
                ' code 5 with gender 1 is refused. Only a fitting gender reaches the father-name,
                ' marital, occupation and age steps.
                If infoClsTbTakafolData._Nesbat_TbTakafol = 6 And infoClsTbTakafolData._Jensiat_TbTakafol = 2 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = "جنسیت " & infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نسبت برادر باید مرد باشد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)

                ElseIf infoClsTbTakafolData._Nesbat_TbTakafol = 5 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 Then
                    _row = objDataTable_Khata.NewRow
                    _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _row("Msg") = "جنسیت " & infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نسبت خواهر باید زن باشد "
                    Validation = False
                    If _var_index <> 0 Then
                        _row("Index") = CStr(_var_index)
                    End If
                    objDataTable_Khata.Rows.Add(_row)
                Else
                    ' The dependant's father's name must equal the employee's father's name,
                    ' compared in _FixFarsi-normalised, trimmed form.
                    If ClsGlobal._FixFarsi(infoClsPrs._NFather.Trim) <> ClsGlobal._FixFarsi(infoClsTbTakafolData._NFather_TbTakafol.Trim) Then
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = " نام پدر " & infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با نام پدر " & infoClsPrs._Name & " " & infoClsPrs._Family & " باید یکسان باشد "
                        Validation = False
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)

                    ElseIf (infoClsTbTakafolData._Status_Taahol_TbTakafol = 2) Or ((infoClsTbTakafolData._Jensiat_TbTakafol = 1) And ((infoClsTbTakafolData._Status_Taahol_TbTakafol = 3) Or (infoClsTbTakafolData._Status_Taahol_TbTakafol = 4) Or (infoClsTbTakafolData._Status_Taahol_TbTakafol = 5))) Or ((infoClsTbTakafolData._Jensiat_TbTakafol = 2) And (infoClsTbTakafolData._Status_Taahol_TbTakafol = 4)) Then
                        ' Same marital rule as for relations 2 and 7: code 2 is always refused,
                        ' codes 3–5 are refused for gender 1, and code 4 is refused for gender 2.
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با وضعیت تاهل " & ClsGlobal.GetString_Taahol(infoClsTbTakafolData._Status_Taahol_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                        Validation = False
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                    ElseIf infoClsTbTakafolData._OccupationState_TbTakafol <> 9 And infoClsTbTakafolData._OccupationState_TbTakafol <> 10 And infoClsTbTakafolData._OccupationState_TbTakafol <> 5 Then
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با وضعیت اشتغال " & ClsGlobal.GetString_OccupationState(infoClsTbTakafolData._OccupationState_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                        Validation = False
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                    ElseIf SanavatKhedmat > 25 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 Then
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با سن " & SanavatKhedmat & " و جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        Validation = False
                        objDataTable_Khata.Rows.Add(_row)
                    ElseIf SanavatKhedmat > 19 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 And infoClsTbTakafolData._OccupationState_TbTakafol <> 9 Then
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با سن " & SanavatKhedmat & " و جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & "  وضعیت اشتغال " & ClsGlobal.GetString_OccupationState(infoClsTbTakafolData._OccupationState_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                        Validation = False
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                    ElseIf SanavatKhedmat > 6 And SanavatKhedmat <= 19 And infoClsTbTakafolData._Jensiat_TbTakafol = 1 And (infoClsTbTakafolData._OccupationState_TbTakafol <> 10 And infoClsTbTakafolData._OccupationState_TbTakafol <> 9 And infoClsTbTakafolData._OccupationState_TbTakafol <> 5) Then
                        _row = objDataTable_Khata.NewRow
                        _row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        _row("Msg") = infoClsTbTakafolData._Name_TbTakafol & " " & infoClsTbTakafolData._Family_TbTakafol & " با سن " & SanavatKhedmat & " و جنسیت " & ClsGlobal.GetString_Jensiat(infoClsTbTakafolData._Jensiat_TbTakafol) & "  وضعیت اشتغال " & ClsGlobal.GetString_OccupationState(infoClsTbTakafolData._OccupationState_TbTakafol) & " نمی تواند تحت تکفل " & infoClsPrs._Name & " " & infoClsPrs._Family & " قرار گیرد "
                        Validation = False
                        If _var_index <> 0 Then
                            _row("Index") = CStr(_var_index)
                        End If
                        objDataTable_Khata.Rows.Add(_row)
                    End If
                End If

            End If
        End If
    End Function

    ''' <summary>
    ''' Binds the five combos to their domain tables, keyed by Id_Domain. The caller has to run
    ''' this, because Load does not. Without it, SelectedValue stays Nothing and every coded field
    ''' is left unset.
    ''' </summary>
    Public Sub _Intialize()
        ' Each combo gets its own new ClsDomain instance. Selecting in one combo does not move the
        ' current position of another, which would happen if two combos shared one bound table.
        CmbJensiat.DataSource = New ClsDomain(ClsGlobal._Enum._Jensiat, False)
        ' ValueMember must name Id_Domain so that SelectedValue returns the code that BtnOk_Click
        ' stores and Validation filters on. DisplayMember only sets the text shown in the list.
        CmbJensiat.ValueMember = "Id_Domain"
        CmbJensiat.DisplayMember = "Name_Domain"

        CmbNesbat.DataSource = New ClsDomain(ClsGlobal._Enum._Nesbat, False)
        CmbNesbat.ValueMember = "Id_Domain"
        CmbNesbat.DisplayMember = "Name_Domain"


        CmbTaahol.DataSource = New ClsDomain(ClsGlobal._Enum._Taahol, False)
        CmbTaahol.ValueMember = "Id_Domain"
        CmbTaahol.DisplayMember = "Name_Domain"


        CmbOccupationState.DataSource = New ClsDomain(ClsGlobal._Enum._OccupationState, False)
        CmbOccupationState.ValueMember = "Id_Domain"
        CmbOccupationState.DisplayMember = "Name_Domain"

        ' CmbStatusWife is bound like the others. Whether it can be used is decided by the two
        ' SelectedValueChanged handlers, which enable it only for the wife case described there.
        CmbStatusWife.DataSource = New ClsDomain(ClsGlobal._Enum._Status_Wife, False)
        CmbStatusWife.ValueMember = "Id_Domain"
        CmbStatusWife.DisplayMember = "Name_Domain"

    End Sub

    ''' <summary>
    ''' Collects the dialog's inputs into a new record and validates it. The error table has no
    ''' "Index" column, which is why Validation is called with the default index 0 here.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOk.Click
        ' A new error table is made on each click, so messages from an earlier failed attempt are
        ' not shown again.
        Dim objDataTable_Khata As New DataTable

        objDataTable_Khata.Columns.Add("Msg")
        objDataTable_Khata.Columns.Add("Type")

        Dim _Info_ClsTbTakafolData As New ClsTbTakafolData.InfoTable

        ' The text is copied exactly as typed, with no Trim. Validation's empty, length and
        ' numeric tests all see this exact string.
        _Info_ClsTbTakafolData._Code_TbTakafol = TxtCode.Text

        ' A combo with no value leaves the field at its initial value, which Validation treats as
        ' not selected. Both Nothing and DBNull are possible depending on binding state.
        If Not IsDBNull(CmbOccupationState.SelectedValue) And Not IsNothing(CmbOccupationState.SelectedValue) Then
            ' SelectedValue is an Object. Assigning it to the field relies on VB's implicit
            ' conversion of the bound Id_Domain value to the field's type.
            _Info_ClsTbTakafolData._OccupationState_TbTakafol = CmbOccupationState.SelectedValue
        End If


        _Info_ClsTbTakafolData._DtBorn_TbTakafol = TxtDtBorn.Text
        _Info_ClsTbTakafolData._Family_TbTakafol = TxtFamily.Text

        If Not IsDBNull(CmbJensiat.SelectedValue) And Not IsNothing(CmbJensiat.SelectedValue) Then
            _Info_ClsTbTakafolData._Jensiat_TbTakafol = CmbJensiat.SelectedValue
        End If


        If Not IsDBNull(CmbTaahol.SelectedValue) And Not IsNothing(CmbTaahol.SelectedValue) Then
            _Info_ClsTbTakafolData._Status_Taahol_TbTakafol = CmbTaahol.SelectedValue
        End If

        _Info_ClsTbTakafolData._Name_TbTakafol = TxtFname.Text

        If Not IsDBNull(CmbNesbat.SelectedValue) And Not IsNothing(CmbNesbat.SelectedValue) Then
            _Info_ClsTbTakafolData._Nesbat_TbTakafol = CmbNesbat.SelectedValue
        End If
        _Info_ClsTbTakafolData._NFather_TbTakafol = TxtNFather.Text

        ' The dependant is tied to the employee in _info and stamped with the current user.
        _Info_ClsTbTakafolData._Id_TbPrs = _info._ID_TbPrs
        _Info_ClsTbTakafolData._ID_TbUser = ClsGlobal._CurrentUser

        ' On success the dialog closes as confirmed. On failure the error list is shown modally
        ' and this dialog stays open for correction.
        If Validation(_info, _Info_ClsTbTakafolData, objDataTable_Khata) = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' FrmKhata shows the Msg and Type rows in its Grdinfo grid. Because it is shown with
            ' ShowDialog, this form waits until the user closes the list.
            Dim _frmKhata As New FrmKhata
            _frmKhata.StartPosition = FormStartPosition.Manual
            _frmKhata.Grdinfo.DataSource = objDataTable_Khata
            _frmKhata.ShowDialog()
            ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is
            ' disposed explicitly once the user dismisses it.
            _frmKhata.Dispose()
        End If

    End Sub

    Private Sub CmbJensiat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbJensiat.SelectedIndexChanged

    End Sub

    Private Sub CmbNesbat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNesbat.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Lets only digits, backspace and "." through. Paste does not raise KeyPress, so Validation
    ''' still checks the code with IsNumeric.
    ''' </summary>
    Private Sub TxtCode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCode.KeyPress
        ' IsNumeric on a single character accepts only the digits 0–9. Backspace and "." are let
        ' through explicitly, so a decimal point can be typed into the code.
        If IsNumeric(e.KeyChar.ToString) = False And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' CmbStatusWife is usable only when all of these hold: the employee's gender code is 2, the
    ''' employee is Motakafel, the dependant is Mard and the relation is wife. Otherwise it is
    ''' disabled and cleared, so a stale choice cannot remain.
    ''' </summary>
    Private Sub CmbJensiat_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbJensiat.SelectedValueChanged
        ' During binding either combo can report Nothing or DBNull. Both are treated as "not
        ' chosen", and the status box is disabled.
        If Not IsNothing(CmbJensiat.SelectedValue) And Not IsDBNull(CmbJensiat.SelectedValue) And Not IsNothing(CmbNesbat.SelectedValue) And Not IsDBNull(CmbNesbat.SelectedValue) Then

            ' Trace: an employee with gender Zan and status Motakafel, a dependant of gender Mard
            ' and relation wife gives True, which enables the box. Changing the dependant to Zan
            ' disables the box and clears its selection. _info._Jensiat goes through CDbl before
            ' it is compared with the enum.
            If CDbl(_info._Jensiat) = ClsGlobal._Jensiat.Zan And _info._Status_Taahol = ClsGlobal._Taahol.Motakafel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard And CmbNesbat.SelectedValue = ClsGlobal._Nesbat.wife Then
                CmbStatusWife.Enabled = True
            Else
                CmbStatusWife.Enabled = False
                CmbStatusWife.SelectedIndex = -1
            End If
        Else
            CmbStatusWife.Enabled = False
            CmbStatusWife.SelectedIndex = -1

        End If
    End Sub

    ''' <summary>
    ''' Picking a relation fills in defaults and overwrites what the user typed in those fields.
    ''' Each later change of relation overwrites them again.
    ''' </summary>
    Private Sub CmbNesbat_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNesbat.SelectedValueChanged
        ' Nothing and DBNull are skipped, so binding-time events and a cleared relation fill in no
        ' defaults. The CmbStatusWife rule below still runs in that case and disables the box.
        If Not IsNothing(CmbNesbat.SelectedValue) And Not IsDBNull(CmbNesbat.SelectedValue) Then

            ' A wife entry gets marital code 2 and the gender opposite to the employee's.
            If CmbNesbat.SelectedValue = ClsGlobal._Nesbat.wife Then
                ' Assigning SelectedValue on another combo raises that combo's own
                ' SelectedValueChanged. Setting CmbJensiat here runs the gender handler, which
                ' already sees the new relation because CmbNesbat changed first.
                CmbTaahol.SelectedValue = 2
                If CDbl(_info._Jensiat) = ClsGlobal._Jensiat.Mard Then
                    ' The employee's code goes through CDbl before the comparison. An employee
                    ' whose gender equals neither Mard nor Zan leaves CmbJensiat unchanged for a
                    ' wife entry.
                    CmbJensiat.SelectedValue = 2

                ElseIf CDbl(_info._Jensiat) = ClsGlobal._Jensiat.Zan Then
                    CmbJensiat.SelectedValue = 1

                End If

            ElseIf CmbNesbat.SelectedValue = ClsGlobal._Nesbat.Child Or CmbNesbat.SelectedValue = ClsGlobal._Nesbat.Child_Alil Then
                ' Relation code 2 with an employee of gender code 1 makes Validation compare the
                ' dependant's father's name with the employee's name, which this default supplies.
                ' Occupation 10 is among the codes 5, 9 and 10 accepted by the 2/7 and 5/6 rules.
                TxtNFather.Text = _info._Name
                TxtFamily.Text = _info._Family
                CmbTaahol.SelectedValue = 1
                CmbOccupationState.SelectedValue = 10


            ElseIf CmbNesbat.SelectedValue = ClsGlobal._Nesbat.sister Or CmbNesbat.SelectedValue = ClsGlobal._Nesbat.brother Then
                ' The employee's father's name is exactly what the relation 5/6 rules in
                ' Validation compare the dependant's father's name with. This default therefore
                ' satisfies that step unless the user edits it.
                TxtNFather.Text = _info._NFather
                CmbTaahol.SelectedValue = 1

                If CmbNesbat.SelectedValue = ClsGlobal._Nesbat.sister Then
                    CmbJensiat.SelectedValue = 2
                ElseIf CmbNesbat.SelectedValue = ClsGlobal._Nesbat.brother Then
                    CmbJensiat.SelectedValue = 1
                End If


            ElseIf CmbNesbat.SelectedValue = ClsGlobal._Nesbat.father Then
                ' Father and mother set only the gender. Names, marital status and occupation keep
                ' whatever they held before.
                CmbJensiat.SelectedValue = 1

            ElseIf CmbNesbat.SelectedValue = ClsGlobal._Nesbat.Mother Then
                CmbJensiat.SelectedValue = 2

            End If

        End If

        ' Repeats the CmbStatusWife rule from the gender handler. If the gender assigned above
        ' equals the current one, no SelectedValueChanged fires there, so the rule must be
        ' rechecked here with the new relation.
        If Not IsNothing(CmbJensiat.SelectedValue) And Not IsDBNull(CmbJensiat.SelectedValue) And Not IsNothing(CmbNesbat.SelectedValue) And Not IsDBNull(CmbNesbat.SelectedValue) Then

            If CDbl(_info._Jensiat) = ClsGlobal._Jensiat.Zan And _info._Status_Taahol = ClsGlobal._Taahol.Motakafel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard And CmbNesbat.SelectedValue = ClsGlobal._Nesbat.wife Then
                CmbStatusWife.Enabled = True
            Else
                CmbStatusWife.Enabled = False
                CmbStatusWife.SelectedIndex = -1
            End If
        Else
            CmbStatusWife.Enabled = False
            CmbStatusWife.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' With _Form_State still _None, the form is view-only. All inputs are disabled, the confirm
    ''' button is hidden and the cancel button is relabelled. Any other state leaves the form
    ''' editable.
    ''' </summary>
    Private Sub FrmInsertTakafol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _Form_State = ClsGlobal._state._None Then
            CmbJensiat.Enabled = False
            CmbNesbat.Enabled = False
            CmbOccupationState.Enabled = False
            CmbStatusWife.Enabled = False
            CmbTaahol.Enabled = False
            TxtCode.Enabled = False
            TxtDtBorn.Enabled = False
            TxtFamily.Enabled = False
            TxtFname.Enabled = False
            TxtNFather.Enabled = False
            ' Hiding BtnOk removes the only path in this form to Validation and to
            ' DialogResult.OK. A view-only dialog can therefore only be closed without confirming.
            BtnOk.Visible = False
            BtnCancel.Text = "بستن"

        End If
    End Sub
End Class
