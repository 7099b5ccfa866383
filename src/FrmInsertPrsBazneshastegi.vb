''' <summary>
''' A dialog for entering or editing one personnel record. _intialize binds the lookup combo boxes
''' and adapts the buttons to _State, and the OK handler saves the record. That handler checks four
''' required text boxes, copies every field into a ClsPrs.InfoTable and saves it through
''' ClsPrsAccess. The caller must set _State, and _Nserial for editing, before _intialize runs, and
''' the combo lists exist only after that call. In Insert mode the code typed in TxtCode is looked
''' up first, so an existing code turns the insert into an update of that row. DialogResult tells
''' the caller whether a save succeeded.
''' </summary>
Public Class FrmInsertPrsBazneshastegi

#Region "Defines"
    ''' <summary>
    ''' Only Insert and Edit have a save branch in BtnOk_Click. View hides the OK button in
    ''' _intialize, and Delete passes through both Select statements with no effect.
    ''' </summary>
    Enum State
        Insert = 1
        Edit = 2
        Delete = 3
        View = 4
    End Enum

    ''' <summary>
    ''' Record id copied into _ID_TbPrs on every save. Edit mode updates by it, while in Insert mode
    ''' the -1 default is overwritten by the found row's id when the code already exists.
    ''' </summary>
    Public _Nserial As Long = -1
    ''' <summary>
    ''' Read by both _intialize and BtnOk_Click, so it must be set before either runs. The View
    ''' default hides the OK button once _intialize runs.
    ''' </summary>
    Public _State As State = State.View

#End Region

    ''' <summary>
    ''' Checks all four required boxes without stopping at the first empty one, so every empty box
    ''' gets its own error icon, and returns False if any is empty. Only exact emptiness is tested,
    ''' so a box holding a single space passes.
    ''' </summary>
    Public Function _Validation() As Boolean

        Dim Valid As Boolean = True

        ' Clearing first removes icons left from an earlier failed attempt whose boxes the user
        ' has since filled.
        Err.Clear()

        If TxtCode.Text = String.Empty Then
            Err.SetError(TxtCode, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
            Valid = False
        End If

        If TxtName.Text = String.Empty Then
            Err.SetError(TxtName, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
            Valid = False
        End If

        If TxtFamily.Text = String.Empty Then
            Err.SetError(TxtFamily, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
            Valid = False
        End If

        If TxtCmeli.Text = String.Empty Then
            Err.SetError(TxtCmeli, Get_Msg_Validation(ValidationResult.IsNull, "", ""))
            Valid = False
        End If

        Return Valid
    End Function

    ''' <summary>
    ''' Each combo gets a fresh ClsDomain list for one domain kind, showing Name_Domain and
    ''' returning Id_Domain as SelectedValue, which BtnOk_Click copies into the record.
    ''' </summary>
    Public Sub _intialize()

        Dim _ClsDomain As ClsDomain

        _ClsDomain = New ClsDomain(_Enum._Jensiat, False)

        CmbJensiat.DataSource = _ClsDomain
        CmbJensiat.DisplayMember = "Name_Domain"
        CmbJensiat.ValueMember = "Id_Domain"
        ' Index -1 leaves the box empty, so SelectedValue stays Nothing and BtnOk_Click skips this
        ' field unless the user picks an item.
        CmbJensiat.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._Rotbe, False)

        CmbRotbe.DataSource = _ClsDomain
        CmbRotbe.DisplayMember = "Name_Domain"
        CmbRotbe.ValueMember = "Id_Domain"
        CmbRotbe.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._Estedad, False)
        CmbPerfectTalent.DataSource = _ClsDomain
        CmbPerfectTalent.DisplayMember = "Name_Domain"
        CmbPerfectTalent.ValueMember = "Id_Domain"
        CmbPerfectTalent.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._Rasteh, False)

        CmbRaste.DataSource = _ClsDomain
        CmbRaste.DisplayMember = "Name_Domain"
        CmbRaste.ValueMember = "Id_Domain"
        CmbRaste.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._TypeGhanonoBazneshtehi, False)

        CmbBimebAZNESHASTEGI.DataSource = _ClsDomain
        CmbBimebAZNESHASTEGI.DisplayMember = "Name_Domain"
        CmbBimebAZNESHASTEGI.ValueMember = "Id_Domain"
        CmbBimebAZNESHASTEGI.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._Isargari, False)

        CmbIsar.DataSource = _ClsDomain
        CmbIsar.DisplayMember = "Name_Domain"
        CmbIsar.ValueMember = "Id_Domain"
        CmbIsar.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._Madrak_View, False)

        CmbMadrak.DataSource = _ClsDomain
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.ValueMember = "Id_Domain"
        CmbMadrak.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._Bank, False)

        CmbNbank.DataSource = _ClsDomain
        CmbNbank.DisplayMember = "Name_Domain"
        CmbNbank.ValueMember = "Id_Domain"
        CmbNbank.SelectedIndex = -1


        _ClsDomain = New ClsDomain(_Enum._TypeEstekhdam, False)

        CmbTypeEstekhdam.DataSource = _ClsDomain
        CmbTypeEstekhdam.DisplayMember = "Name_Domain"
        CmbTypeEstekhdam.ValueMember = "Id_Domain"
        CmbTypeEstekhdam.SelectedIndex = -1

        _ClsDomain = New ClsDomain(_Enum._StateBaz, False)

        CmbStateBaz.DataSource = _ClsDomain
        CmbStateBaz.DisplayMember = "Name_Domain"
        CmbStateBaz.ValueMember = "Id_Domain"
        CmbStateBaz.SelectedIndex = -1

        ' Unlike the boxes above, these two are not reset to -1, so the item data binding selects
        ' stays selected and is saved unless the user changes it.
        CmbStatus_Taahol.DataSource = New ClsDomain(_Enum._Taahol, False)
        CmbStatus_Taahol.ValueMember = "Id_Domain"
        CmbStatus_Taahol.DisplayMember = "Name_Domain"

        CmbStatusWife.DataSource = New ClsDomain(_Enum._Status_Wife, False)
        CmbStatusWife.ValueMember = "Id_Domain"
        CmbStatusWife.DisplayMember = "Name_Domain"

        ' Only View changes the buttons: OK is hidden and the cancel button is relabelled as a
        ' close button, leaving it as the sole way out.
        Select Case _State
            Case State.View
                BtnOk.Visible = False
                BtnCancel.Text = "بستن فرم"
        End Select

    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Nothing is read or saved while a required box is empty, and the error icons set by
        ' _Validation stay visible.
        If Not _Validation() Then Exit Sub

        Dim _Pars As New ClsPrs.InfoTable

        _Pars._Code = TxtCode.Text
        Dim _Ac As New ClsPrsAccess

        ' Looks up by code alone before the rest of _Pars is filled; the row count of the result
        ' decides between insert and update in Insert mode.
        Dim _CPrs As ClsPrs = _Ac._Search(_Pars, _TypeDataBase.None, "")

        'Fill _Pars
        _Pars._Adress = TxtAddress.Text
        _Pars._CMeli = TxtCmeli.Text
        _Pars._Code = TxtCode.Text
        _Pars._Cshobe = TxtCShobe.Text
        _Pars._DtBorn = txtDtBorn.Text
        _Pars._dtEstekhdam = txtDtEstekhdam.Text
        _Pars._DtMadrak = txtDtMadrak.Text

        ' Each combo value is copied only when an item is selected; otherwise the InfoTable field
        ' keeps its initial value. And evaluates both checks, which does no harm because neither
        ' can throw.
        If Not IsDBNull(CmbBimebAZNESHASTEGI.SelectedValue) And Not IsNothing(CmbBimebAZNESHASTEGI.SelectedValue) Then
            _Pars._TypeSandoughBazneshastegi = CmbBimebAZNESHASTEGI.SelectedValue
        End If
        _Pars._Family = TxtFamily.Text

        If Not IsDBNull(CmbIsar.SelectedValue) And Not IsNothing(CmbIsar.SelectedValue) Then
            _Pars._Isar = CmbIsar.SelectedValue
        End If

        If Not IsDBNull(CmbJensiat.SelectedValue) And Not IsNothing(CmbJensiat.SelectedValue) Then
            _Pars._Jensiat = CmbJensiat.SelectedValue
        End If

        If Not IsDBNull(CmbStatus_Taahol.SelectedValue) And Not IsNothing(CmbStatus_Taahol.SelectedValue) Then
            _Pars._Status_Taahol = CmbStatus_Taahol.SelectedValue
        End If

        If Not IsDBNull(CmbStatusWife.SelectedValue) And Not IsNothing(CmbStatusWife.SelectedValue) Then
            _Pars._StatusWife_TbPrs = CmbStatusWife.SelectedValue
        End If

        _Pars._kPosti = TxtKPosti.Text

        If Not IsDBNull(CmbMadrak.SelectedValue) And Not IsNothing(CmbMadrak.SelectedValue) Then
            _Pars._madrak = CmbMadrak.SelectedValue
        End If
        _Pars._Mob = Txtmob.Text
        _Pars._MSodor = TxtMsodor.Text
        _Pars._Name = TxtName.Text

        If Not IsDBNull(CmbNbank.SelectedValue) And Not IsNothing(CmbNbank.SelectedValue) Then
            _Pars._Nbank = CmbNbank.SelectedValue
        End If

        _Pars._NFather = TxtNFather.Text
        _Pars._Nshobe = TxtNshobe.Text
        _Pars._Post = TxtPost.Text

        If Not IsDBNull(CmbRaste.SelectedValue) And Not IsNothing(CmbRaste.SelectedValue) Then
            _Pars._Raste = CmbRaste.SelectedValue
        End If

        If Not IsDBNull(CmbTypeEstekhdam.SelectedValue) And Not IsNothing(CmbTypeEstekhdam.SelectedValue) Then
            _Pars._TypeEstekhdam = CmbTypeEstekhdam.SelectedValue
        End If

        _Pars._ReshteMadrak = TxtReshteMadrak.Text

        If Not IsDBNull(CmbRotbe.SelectedValue) And Not IsNothing(CmbRotbe.SelectedValue) Then
            _Pars._Rotbe = CmbRotbe.SelectedValue
        End If
        If Not IsDBNull(CmbPerfectTalent.SelectedValue) And Not IsNothing(CmbPerfectTalent.SelectedValue) Then
            _Pars._PerfectTalent = CmbPerfectTalent.SelectedValue
        End If

        If Not IsDBNull(CmbRank.SelectedValue) And Not IsNothing(CmbRank.SelectedValue) Then
            _Pars._Rank = CmbRank.SelectedValue
        End If
        ' The numeric control always has a value, so it is copied without a selection check.
        _Pars._GradeRotbe = NumGradeRotbe.Value

        If Not IsDBNull(CmbStateBaz.SelectedValue) And Not IsNothing(CmbStateBaz.SelectedValue) Then
            _Pars._StateBaz = CmbStateBaz.SelectedValue
        End If

        _Pars._SerialSh = TxtSerial.Text


        _Pars._SeriHarf = TxtSeriHorof.Text
        _Pars._SeriNumber = TxtSeriNumber.Text
        _Pars._MBorn = TxtMborn.Text
        _Pars._ShHesab = txtShHesab.Text
        _Pars._ShMostakhdem = TxtShMostakhdem.Text
        _Pars._ShSh = TxtShShenasname.Text
        _Pars._Tabaghe = numTabagheh.Text
        _Pars._Tel = Txtel.Text
        ' In Insert mode this is the -1 default, replaced below when the code already exists.
        _Pars._ID_TbPrs = _Nserial
        _Pars._SnDaftarKol = TxtSndaftarKol.Text
        _Pars._DtMoafiatKosor = TxtDtMoafiat.Text

        Select Case _State
            Case State.Insert

                ' No row has this code, so a new record is inserted; _Insert signals failure by
                ' returning -1.
                If _CPrs.Rows.Count = 0 Then
                    Dim _Ac1 As New ClsPrsAccess
                    If _Ac1._Insert(_Pars, _TypeDataBase.None, "") = -1 Then

                        MsgBox("عملیات ذخیره اطلاعات انجام نشد", MsgBoxStyle.Critical, "خطا")
                    Else
                        MsgBox("عملیات ذخیره اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")
                        ' The form closes only on success; on failure it stays open with the
                        ' entered data for another try.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                Else
                    ' The code already exists, so the stored row's id is taken and that record is
                    ' updated instead of a duplicate being inserted. If the stored id is null,
                    ' _Nserial remains the id.
                    If Not IsDBNull(_CPrs.Rows(0).Item("ID_TbPrs")) And Not IsNothing(_CPrs.Rows(0).Item("ID_TbPrs")) Then _Pars._ID_TbPrs = _CPrs.Rows(0).Item("ID_TbPrs")

                    Dim _Ac2 As New ClsPrsAccess
                    If Not _Ac2._Update(_Pars) Then

                        MsgBox("عملیات ذخیره اطلاعات انجام نشد", MsgBoxStyle.Critical, "خطا")
                    Else
                        MsgBox("عملیات ذخیره اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If

            ' Edit skips the code lookup and updates the row identified by _Nserial, so a changed
            ' code is not checked against other records.
            Case State.Edit


                Dim _Ac1 As New ClsPrsAccess
                If Not _Ac1._Update(_Pars) Then

                    MsgBox("عملیات ذخیره اطلاعات انجام نشد", MsgBoxStyle.Critical, "خطا")
                Else
                    MsgBox("عملیات ذخیره اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

        End Select
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Cancel reports to the caller that nothing was saved.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' One handler restricts all eleven numeric boxes, including the plain TextBox for the
    ''' personnel code, to keystrokes IsNumeric accepts, plus backspace.
    ''' </summary>
    Private Sub TxtCmeli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCmeli.KeyPress, TxtCode.KeyPress, TxtKPosti.KeyPress, TxtSerial.KeyPress, Txtel.KeyPress, Txtmob.KeyPress, txtShHesab.KeyPress, TxtShShenasname.KeyPress, TxtShMostakhdem.KeyPress, TxtSeriNumber.KeyPress, TxtCShobe.KeyPress
        ' Each key is tested as a one-character string: digits pass, and other keys are discarded
        ' by setting Handled.
        If Not IsNumeric(e.KeyChar.ToString) AndAlso e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub
End Class
