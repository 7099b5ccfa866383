''' <summary>
''' A dialog that collects one dependant record (names, national code, birth date, issue city, bank
''' account, relation, gender and three flags) and copies it into the public info object. The caller
''' runs _intialize to bind the city, gender, bank and relation combos; it can also set _NameFather,
''' _Gender and _Form_State before showing the form. _intialize sets _initialized last, and only
''' after that do the two city combos start copying their selection to each other. OK first runs
''' _Fill_Var_Row_ClsTbVares and then Validation, which marks each bad field on Err; the form closes
''' with DialogResult.OK only when every check passes. If _Form_State is still _None when the form
''' loads, Load disables the inputs and hides OK.
''' </summary>
Public Class FrmInsertVares
    Public Sub _intialize()
        ' The search gets an empty criteria object. The table it returns, DT, is the one data
        ' source for both city combos.
        Dim objTbLocality As New ClsTbXCityData.InfoTable
        Dim objTbLocalityAccess As New ClsTbXCityAccess
        Dim DT As ClsTbXCityData
        DT = objTbLocalityAccess._Search_ClsTbXCityData(objTbLocality, ClsGlobal._TypeDataBase.None, "")
        ' Both combos bind to DT, so sorting its default view by city text sets the row order of
        ' both.
        DT.DefaultView.Sort = "TeXt_TbXCity"
        ' The code combo shows Code_TbXCity and the name combo shows TeXt_TbXCity. Both use
        ' ID_TbXCity as their value, which is why the SelectedValueChanged handlers can pass one
        ' combo's SelectedValue straight to the other.
        Me.CmbCodeMsodorCalrorio.DataSource = DT
        Me.CmbCodeMsodorCalrorio.ValueMember = "ID_TbXCity"
        Me.CmbCodeMsodorCalrorio.DisplayMember = "Code_TbXCity"
        Me.CmbMsodorCalrorio.DataSource = DT
        Me.CmbMsodorCalrorio.ValueMember = "ID_TbXCity"
        Me.CmbMsodorCalrorio.DisplayMember = "TeXt_TbXCity"
        '----------------------------------------------------------------
        Dim ObjCmbJensiat As New ClsDomain(ClsGlobal._Enum._Jensiat, False)
        Me.CmbJensiat.DataSource = ObjCmbJensiat
        Me.CmbJensiat.ValueMember = "Id_Domain"
        Me.CmbJensiat.DisplayMember = "Name_Domain"

        Dim ObjCmbBank As New ClsDomain(ClsGlobal._Enum._Bank, False)
        Me.CmbBank.DataSource = ObjCmbBank
        Me.CmbBank.ValueMember = "Id_Domain"
        Me.CmbBank.DisplayMember = "Name_Domain"

        Dim ObjCmbNesbat As New ClsDomain(ClsGlobal._Enum._Nesbat, False)
        Me.CmbNesbat.DataSource = ObjCmbNesbat
        Me.CmbNesbat.ValueMember = "Id_Domain"
        Me.CmbNesbat.DisplayMember = "Name_Domain"
        ' This is set only after every DataSource assignment above. The SelectedValueChanged
        ' events raised during binding therefore leave the other city combo untouched.
        _initialized = True
    End Sub

    ''' <summary>
    ''' Reads the text as a masked date, with the year at positions 0-3, the month at 5-6 and the
    ''' day at 8-9. Any space or underscore counts as an empty slot and gives IsNull. Each later
    ''' check runs only while r is still Valid, so a failed check stops the parsing of the later
    ''' positions.
    ''' </summary>
    Public Function Validate_Date(ByVal objControl As Control) As ClsGlobal.ValidationResult
        Dim r As ClsGlobal.ValidationResult = (ClsGlobal.ValidationResult.Valid)
        If objControl.Text.Contains(" ") Or objControl.Text.Contains("_") Or objControl.Text = "13_/_/_" Then
            r = ClsGlobal.ValidationResult.IsNull
        End If
        If r = ClsGlobal.ValidationResult.Valid Then
            ' The year must have four digits, so any year below 1000 is InVaild.
            If CInt(objControl.Text.Substring(0, 4)) < 1000 Then
                r = ClsGlobal.ValidationResult.InVaild
            End If
        End If
        If r = ClsGlobal.ValidationResult.Valid Then
            If objControl.Text.Substring(5, 2).Length < 2 Then
                r = ClsGlobal.ValidationResult.InVaild
            End If
        End If
        If r = ClsGlobal.ValidationResult.Valid Then
            ' The month must lie between 1 and 12.
            If CInt(objControl.Text.Substring(5, 2)) < 1 Or CInt(objControl.Text.Substring(5, 2)) > 12 Then
                r = ClsGlobal.ValidationResult.InVaild
            End If
        End If
        If r = ClsGlobal.ValidationResult.Valid Then
            If objControl.Text.Substring(8, 2).Length < 2 Then
                r = ClsGlobal.ValidationResult.InVaild
            End If
        End If
        If r = ClsGlobal.ValidationResult.Valid Then
            ' In VB, And binds tighter than Or, so this means (month below 7 and day outside
            ' 1..31) or (month 7 or later and day outside 1..30). Example: "1370/08/31" has month
            ' 8 and day 31, which is above 30, so the result is InVaild; "1370/06/31" passes.
            If CDbl(objControl.Text.Substring(5, 2)) < 7 And (CDbl(objControl.Text.Substring(8, 2)) < 1 Or CDbl(objControl.Text.Substring(8, 2)) > 31) Or _
            CDbl(objControl.Text.Substring(5, 2)) >= 7 And (CDbl(objControl.Text.Substring(8, 2)) < 1 Or CDbl(objControl.Text.Substring(8, 2)) > 30) Then
                r = ClsGlobal.ValidationResult.InVaild
            End If
        End If
        Return r
    End Function

    Public Function Validation() As Boolean
        ' Clears the marks from the last attempt. Every field below is then checked without
        ' stopping at the first failure, so all errors show at once and the function returns False
        ' if any check failed.
        Err.Clear()
        Dim r As ClsGlobal.ValidationResult
        Validation = True

        ' r keeps the birth-date result. It is not reassigned later, and the age checks at the end
        ' rely on it.
        r = Validate_Date(TxtDtBorn)
        If r <> ClsGlobal.ValidationResult.Valid Then
            Me.Err.SetError(TxtDtBorn, ClsGlobal.Get_Msg_Validation(r, "", ""))
            Validation = False
        End If

        If (TxtCode.Text = String.Empty) Then
            Me.Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf (Not IsNumeric(TxtCode.Text)) Then
            Me.Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        ElseIf TxtCode.Text.Length <> ClsTbVares._GetMaxLength("Code_TbVares") Then
            Me.Err.SetError(TxtCode, "طول کد ملی فرد باید " & ClsTbVares._GetMaxLength("Code_TbVares") & " رقم باشد")
            Validation = False
        End If
        If TxtCShobe.Text = String.Empty Then
            Me.Err.SetError(TxtCShobe, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf Not IsNumeric(TxtCShobe.Text) Then
            Me.Err.SetError(TxtCShobe, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        ' Name fields only reject empty or wholly numeric text. Mixed text such as "A1" passes.
        If (TxtFamily.Text = String.Empty) Then
            Me.Err.SetError(TxtFamily, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf (IsNumeric(TxtFamily.Text)) Then
            Me.Err.SetError(TxtFamily, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        If (TxtFname.Text = String.Empty) Then
            Me.Err.SetError(TxtFname, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf (IsNumeric(TxtFname.Text)) Then
            Me.Err.SetError(TxtFname, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If

        ' The city name must be present and must not be a number, since this combo displays city
        ' text, not codes.
        If CmbMsodorCalrorio.Text = String.Empty Then
            Me.Err.SetError(CmbMsodorCalrorio, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf IsNumeric(CmbMsodorCalrorio.Text) Then
            Me.Err.SetError(CmbMsodorCalrorio, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        ' Errors about the issue-place code are shown on CmbMsodorCalrorio, because the two combos
        ' describe the same city.
        If Me.CmbCodeMsodorCalrorio.SelectedIndex = -1 Then
            Me.Err.SetError(CmbMsodorCalrorio, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf IsNothing(Me.CmbCodeMsodorCalrorio.SelectedValue) Then
            Me.Err.SetError(CmbMsodorCalrorio, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf Not IsNumeric(CmbCodeMsodorCalrorio.Text) Then
            Me.Err.SetError(CmbMsodorCalrorio, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        If TxtNFather.Text = String.Empty Then
            Me.Err.SetError(TxtNFather, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf IsNumeric(TxtNFather.Text) Then
            Me.Err.SetError(TxtNFather, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        If TxtShahrestan.Text = String.Empty Then
            Me.Err.SetError(TxtShahrestan, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        End If
        If TxtShHesab.Text = String.Empty Then
            Me.Err.SetError(TxtShHesab, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf Not IsNumeric(TxtShHesab.Text) Then
            Me.Err.SetError(TxtShHesab, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        If TxtShobe.Text = String.Empty Then
            Me.Err.SetError(TxtShobe, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf IsNumeric(TxtShobe.Text) Then
            Me.Err.SetError(TxtShobe, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        If TxtShSh.Text = String.Empty Then
            Me.Err.SetError(TxtShSh, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf Not IsNumeric(TxtShSh.Text) Then
            Me.Err.SetError(TxtShSh, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        ' For bank, gender and relation, typed text that matches no list item leaves SelectedIndex
        ' at -1. That case is reported as IsNull even though the text is not empty.
        If CmbBank.Text = String.Empty Then
            Me.Err.SetError(CmbBank, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf CmbBank.SelectedIndex = -1 Then
            Me.Err.SetError(CmbBank, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf IsNothing(Me.CmbBank.SelectedValue) Then
            Me.Err.SetError(CmbBank, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        End If
        If CmbJensiat.Text = String.Empty Then
            Me.Err.SetError(CmbJensiat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf CmbJensiat.SelectedIndex = -1 Then
            Me.Err.SetError(CmbJensiat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf IsNothing(Me.CmbJensiat.SelectedValue) Then
            Me.Err.SetError(CmbJensiat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        End If
        If CmbNesbat.Text = String.Empty Then
            Me.Err.SetError(CmbNesbat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf CmbNesbat.SelectedIndex = -1 Then
            Me.Err.SetError(CmbNesbat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf IsNothing(CmbNesbat.SelectedValue) Then
            Me.Err.SetError(CmbNesbat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Validation = False
        ElseIf CmbNesbat.SelectedValue = ClsGlobal._Nesbat.wife And Validation AndAlso CmbJensiat.SelectedValue = _Gender Then
            Me.Err.SetError(CmbJensiat, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Validation = False
        End If
        ' Age rules run only if everything above passed. Calc_SanavatKhedmat parses TxtDtBorn, so
        ' this relies on the valid date in r, and it fills san, Ros and Mah through its arguments.
        If Validation And r = ClsGlobal.ValidationResult.Valid Then
            Dim san As Integer = 0
            Dim Ros As Integer = 0
            Dim Mah As Integer = 0
            ClsGlobal.Calc_SanavatKhedmat(TxtDtBorn.Text, ClsGlobal._CurrentDate, san, Ros, Mah)
            ' For a child of gender Mard, the limit on san is 24 when CkbDanesh is checked and 18
            ' otherwise. Example: san = 20 passes only with CkbDanesh checked.
            If CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard And CmbNesbat.SelectedValue = ClsGlobal._Nesbat.Child Then
                If CkbDanesh.Checked Then
                    If san > 24 Then
                        Me.Err.SetError(TxtDtBorn, " سن فرد" & _
                                        ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                        Validation = False
                    End If
                Else
                    If san > 18 Then
                        Me.Err.SetError(TxtDtBorn, " سن فرد" & _
                                        ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                        Validation = False
                    End If
                End If
            End If
            ' For a child of gender Zan with san above 18, Ckbbandg must be checked. Without the
            ' mark the record is rejected on that checkbox.
            If CmbJensiat.SelectedIndex <> -1 And CmbNesbat.SelectedIndex <> -1 Then
                If Validation And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan And CmbNesbat.SelectedValue = ClsGlobal._Nesbat.Child Then
                    If san > 18 Then
                        If Ckbbandg.Checked = False Then
                            Me.Err.SetError(Ckbbandg, "برای فرزند دختر باید این فایل انتخاب شود")
                            Validation = False
                        End If
                    End If
                End If
            End If
        End If
        Return Validation
    End Function

    ''' <summary>
    ''' Copies the control values into info without any checks. A caller reads info only after the
    ''' form returns OK.
    ''' </summary>
    Public Sub _Fill_Var_Row_ClsTbVares()
        info._Bandg = Ckbbandg.Checked
        info._Code = TxtCode.Text
        info._CShobe = TxtCShobe.Text
        info._Danesh = CkbDanesh.Checked
        info._DtBorn = TxtDtBorn.Text
        info._Family = TxtFamily.Text
        info._ID_TbUser = ClsGlobal._CurrentUser
        info._Jensiat = Me.CmbJensiat.SelectedValue
        info._Malol_TbVares = CkbMalol.Checked
        info._MSodor = CmbMsodorCalrorio.Text
        ' The code is converted only when its text is numeric; Validation reports other entries.
        If IsNumeric(CmbCodeMsodorCalrorio.Text) Then info._MSodor_Calrorio = CLng(CmbCodeMsodorCalrorio.Text)
        info._Name = TxtFname.Text
        info._Nbank = CmbBank.Text
        info._Nesbat = CmbNesbat.SelectedValue
        info._NFather = TxtNFather.Text
        ' Convert.ToInt64 rounds a fractional Decimal to the nearest even integer. For example,
        ' 2.5 becomes 2.
        info._Sahm = Convert.ToInt64(NumSahm.Value)
        info._Shahrestan = TxtShahrestan.Text
        info._ShHesab = TxtShHesab.Text
        info._Shobe = TxtShobe.Text
        info._ShSh = TxtShSh.Text
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' info is filled before validation runs, so it holds the entered values even when the
        ' dialog stays open because of errors.
        _Fill_Var_Row_ClsTbVares()
        If Not Validation() = True Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Compares the displayed gender and relation text with fixed Persian strings. For a child, a
    ''' female gender enables only Ckbbandg and a male gender enables only CkbDanesh; in every other
    ''' case both are disabled. Each matching branch unchecks both boxes, so changing gender
    ''' discards earlier ticks.
    ''' </summary>
    Private Sub CmbJensiat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbJensiat.SelectedIndexChanged
        If CmbJensiat.SelectedIndex <> -1 Then
            If CmbJensiat.Text = "زن" Then
                If CmbNesbat.Text = "فرزند" Then
                    Ckbbandg.Enabled = True
                    CkbDanesh.Enabled = False

                    Ckbbandg.Checked = False
                    CkbDanesh.Checked = False
                Else
                    Ckbbandg.Enabled = False
                    CkbDanesh.Enabled = False

                    Ckbbandg.Checked = False
                    CkbDanesh.Checked = False
                End If
            ElseIf CmbJensiat.Text = "مرد" Then
                If CmbNesbat.Text = "فرزند" Then
                    Ckbbandg.Enabled = False
                    CkbDanesh.Enabled = True

                    Ckbbandg.Checked = False
                    CkbDanesh.Checked = False
                Else
                    Ckbbandg.Enabled = False
                    CkbDanesh.Enabled = False

                    Ckbbandg.Checked = False
                    CkbDanesh.Checked = False
                End If
            End If
        End If
    End Sub

    Private Sub CmbNesbat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbNesbat.SelectedIndexChanged
        If CmbNesbat.SelectedIndex <> -1 Then
            ' Both sides go through _FixFarsi_Hokm, so the match with the child label does not
            ' depend on how the list text was written. A child also gets the caller's _NameFather
            ' as the father's name.
            If ClsGlobal._FixFarsi_Hokm(CmbNesbat.Text) = ClsGlobal._FixFarsi_Hokm("فرزند") Then
                Me.TxtNFather.Text = _NameFather
                If CmbJensiat.Text = "زن" Then
                    Ckbbandg.Enabled = True
                    CkbDanesh.Enabled = False

                    Ckbbandg.Checked = False
                    CkbDanesh.Checked = False
                Else
                    Ckbbandg.Enabled = False
                    CkbDanesh.Enabled = True

                    Ckbbandg.Checked = False
                    CkbDanesh.Checked = False
                End If
            Else
                If ClsGlobal._FixFarsi_Hokm(CmbNesbat.Text) = ClsGlobal._FixFarsi_Hokm("همسر") Then
                    ' For a spouse, the gender is set from _Gender: 1 selects Zan and any other
                    ' value selects Mard. Setting SelectedValue raises CmbJensiat's own change
                    ' handler, which also disables and clears the checkboxes for a non-child
                    ' relation.
                    If _Gender = 1 Then
                        Me.CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan
                    Else
                        Me.CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard
                    End If
                End If
                Ckbbandg.Enabled = False
                CkbDanesh.Enabled = False

                Ckbbandg.Checked = False
                CkbDanesh.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves four numeric text boxes. It drops any typed character other than a digit,
    ''' backspace or '.'. Validation still checks these boxes with IsNumeric.
    ''' </summary>
    Private Sub TxtCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCode.KeyPress, TxtCShobe.KeyPress, TxtShSh.KeyPress, TxtShHesab.KeyPress
        If Not IsNumeric(e.KeyChar.ToString) And Not e.KeyChar = ControlChars.Back And Not e.KeyChar = "." Then
            e.Handled = True
        End If
    End Sub

    Private Sub CmbCodemsodorCalrorio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCodeMsodorCalrorio.SelectedValueChanged
        ' Only after _intialize has run, a numeric selected code is copied to the name combo;
        ' anything else clears the name combo. The name combo's handler then writes back the value
        ' that is already selected.
        If Not IsNothing(CmbCodeMsodorCalrorio.SelectedValue) And Not IsDBNull(CmbCodeMsodorCalrorio.SelectedValue) And IsNumeric(CmbCodeMsodorCalrorio.SelectedValue) And _initialized Then
            CmbMsodorCalrorio.SelectedValue = CmbCodeMsodorCalrorio.SelectedValue
        ElseIf _initialized = True Then
            CmbMsodorCalrorio.SelectedIndex = -1
        End If
    End Sub

    Private Sub CmbmsodorCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMsodorCalrorio.SelectedValueChanged
        ' This mirrors the code-combo handler in the other direction, so choosing a city by name
        ' also selects its code.
        If Not IsNothing(CmbMsodorCalrorio.SelectedValue) And Not IsDBNull(CmbMsodorCalrorio.SelectedValue) And IsNumeric(CmbMsodorCalrorio.SelectedValue) And _initialized Then
            CmbCodeMsodorCalrorio.SelectedValue = CmbMsodorCalrorio.SelectedValue
        ElseIf _initialized = True Then
            CmbCodeMsodorCalrorio.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Opens the base-table picker on the XCity table. On OK, the ID cell of the grid's current row
    ''' becomes the code combo's value, and the sync handler then selects the matching name. The
    ''' picker is disposed explicitly because a form shown with ShowDialog is not disposed when it
    ''' closes.
    ''' </summary>
    Private Sub BtnSelectXCity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectXCity.Click
        Dim Frmseselect As New FrmSelectBaseTable
        Frmseselect._Current_Tables = ClsGlobal._BaseTables._XCity
        If Frmseselect.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.CmbCodeMsodorCalrorio.SelectedValue = Frmseselect.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        Frmseselect.Dispose()
    End Sub


    Private Sub FrmInsertVares_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' _None is also the default of _Form_State. A caller that sets no state gets a view-only
        ' form: the listed inputs are disabled, OK is hidden and Cancel is relabelled.
        If _Form_State = ClsGlobal._state._None Then
            CmbBank.Enabled = False

            CmbCodeMsodorCalrorio.Enabled = False

            CmbJensiat.Enabled = False

            CmbMsodorCalrorio.Enabled = False

            CmbNesbat.Enabled = False
            TxtCShobe.Enabled = False
            TxtDtBorn.Enabled = False
            TxtFamily.Enabled = False
            TxtFname.Enabled = False
            TxtNFather.Enabled = False
            TxtShahrestan.Enabled = False
            TxtShHesab.Enabled = False
            TxtShobe.Enabled = False
            TxtShSh.Enabled = False

            BtnSelectXCity.Enabled = False

            Ckbbandg.Enabled = False
            CkbDanesh.Enabled = False
            CkbMalol.Enabled = False

            NumSahm.Enabled = False

            BtnOk.Visible = False
            BtnCancel.Text = "بستن"
        End If

    End Sub
    ''' <summary>
    ''' False until _intialize finishes binding; while it is False the city sync handlers do
    ''' nothing.
    ''' </summary>
    Dim _initialized As Boolean = False
    ''' <summary>
    ''' Copied into TxtNFather when the relation is set to child.
    ''' </summary>
    Public _NameFather As String = ""
    ''' <summary>
    ''' The caller's gender value. Choosing spouse sets the gender combo from it, and Validation
    ''' rejects the wife relation when the chosen gender value equals it.
    ''' </summary>
    Public _Gender As Integer = 0
    Dim _Nserial As Long = -1
    ''' <summary>
    ''' Receives the form's values in _Fill_Var_Row_ClsTbVares; the caller reads it after the dialog
    ''' closes.
    ''' </summary>
    Public info As New ClsTbVares.InfoTable
    Public _Form_State As ClsGlobal._state = ClsGlobal._state._None
End Class
