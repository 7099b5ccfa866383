' A data-entry dialog that saves one person record, either as a new entry or as an edit of an
' existing one. On Load, _intialiaze fills the three combo boxes from domain lists. BtnOk_Click
' first runs _Validation, then copies every control into a ClsPrs.InfoTable and saves it through
' ClsPrsAccess, choosing the path from _Action. The caller must set _Action, and for Edit also
' _nserial, before the user clicks OK. In Insert mode a search by code runs first, so an existing
' code leads to an update instead of a second row.
Partial Class FrmInsertPrsJanus

    ''' <summary>
    ''' Chooses the save branch in BtnOk_Click. With the default None, neither branch runs, IsValid
    ''' stays True, and the success message still appears before the form closes.
    ''' </summary>
    Public _Action As Action = misarel.FrmInsertPrsJanus.Action.None
    ''' <summary>
    ''' Row key written to _ID_TbPrs in Edit mode. It stays -1 unless the caller assigns it, and the
    ''' Edit branch passes it on unchanged.
    ''' </summary>
    Public _nserial As Long = -1

    Private _index As Integer = 0
    Public Enum Action

        None = 0
        [Insert] = 1
        [Edit] = 2
    End Enum
    ''' <summary>
    ''' Binds each combo with ValueMember "Id_Domain", so that SelectedValue later yields the domain
    ''' id that BtnOk_Click stores in the record. Each ClsDomain is built from a different
    ''' ClsGlobal._Enum member, with False as the second argument.
    ''' </summary>
    Public Sub _intialiaze()
        Dim _ds_Madrak As New ClsDomain(ClsGlobal._Enum._Madrak_View, False)

        cmbMadrak.DataSource = _ds_Madrak
        cmbMadrak.ValueMember = "Id_Domain"
        cmbMadrak.DisplayMember = "Name_Domain"
        '............................................................................
        Dim _ds_Jensiat As New ClsDomain(ClsGlobal._Enum._Jensiat, False)

        CmbJensiat.DataSource = _ds_Jensiat

        CmbJensiat.ValueMember = "Id_Domain"
        CmbJensiat.DisplayMember = "Name_Domain"
        '......................................................................
        Dim _ds_Esteskhdam As New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)

        cmbEstekhdam.DataSource = _ds_Esteskhdam
        cmbEstekhdam.ValueMember = "Id_Domain"
        cmbEstekhdam.DisplayMember = "Name_Domain"

    End Sub
    ''' <summary>
    ''' Checks every required field on its own rather than stopping at the first failure, so each
    ''' empty control gets its own error mark through Err.SetError. Address, national code, postal
    ''' code, mobile, post, telephone and field of study are not checked. The result is False if any
    ''' check fails.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim IsValid As Boolean = True

        ' SelectedIndex -1 means no item is chosen. Gender is the only combo that is required
        ' here.
        If CmbJensiat.SelectedIndex = -1 Then
            Err.SetError(CmbJensiat, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If
        If TxtCode.Text = String.Empty Then
            Err.SetError(TxtCode, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If
        If TxtName.Text = String.Empty Then
            Err.SetError(TxtName, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If

        If TxtFamily.Text = String.Empty Then
            Err.SetError(TxtFamily, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If

        If TxtShShenasname.Text = String.Empty Then
            Err.SetError(TxtShShenasname, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If

        If TxtMostakhdem.Text = String.Empty Then
            Err.SetError(TxtMostakhdem, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If

        If TxtMBorn.Text = String.Empty Then
            Err.SetError(TxtMBorn, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If

        If TxtMsodor.Text = String.Empty Then
            Err.SetError(TxtMsodor, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If

        If TxtNFather.Text = String.Empty Then
            Err.SetError(TxtNFather, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If
        ' Only an empty string fails this check. The mask-like text "1   /  /" passes here, and
        ' BtnOk_Click later stores it as an empty string.
        If txtDtBorn.Text = String.Empty Then
            Err.SetError(txtDtBorn, _
                         ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull))
            IsValid = False
        End If

        Return IsValid

    End Function

    ''' <summary>
    ''' Does nothing unless _Validation passes. On success it shows a message and closes the form;
    ''' on a failed save it shows an error and leaves the form open.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Me._Validation Then
            Dim IsValid As Boolean = True
            Dim Obj As New ClsPrs.InfoTable

            If _Action = Action.Insert Then
                Dim _Access As New ClsPrsAccess
                Dim Dt As ClsPrs

                ' The search uses only the code, before any other field is filled, so an existing
                ' row with this code is found and reused.
                Obj._Code = Me.TxtCode.Text
                Dt = _Access._Search(Obj)
                Obj._Adress = Me.TxtAddress.Text()
                Obj._CMeli = Me.TxtCmeli.Text()
                Obj._Code = Me.TxtCode.Text()
                ' Stores the exact text "1   /  /" as an empty string, treating that pattern as
                ' "no date entered".
                Obj._DtBorn = IIf(txtDtBorn.Text = "1   /  /", String.Empty, txtDtBorn.Text)
                Obj._Family = Me.TxtFamily.Text()
                Obj._kPosti = Me.TxtKPosti.Text()
                Obj._Mob = Me.Txtmob.Text
                Obj._MSodor = Me.TxtMsodor.Text()
                Obj._Name = Me.TxtName.Text()
                Obj._NFather = Me.TxtNFather.Text()
                Obj._Post = Me.TxtPost.Text()
                Obj._ReshteMadrak = Me.TxtReshteMadrak.Text()
                Obj._ShSh = TxtShShenasname.Text
                Obj._Tel = Me.Txtel.Text
                Obj._ShMostakhdem = TxtMostakhdem.Text
                Obj._GorohErfaghi = NumGorohErfaghi.Value
                Obj._GorohTashvighi = numGoroTashvighi.Value

                ' A DBNull or Nothing selection leaves the field at its default. Because And is
                ' used rather than AndAlso, both tests are always evaluated.
                If Not IsDBNull(cmbEstekhdam.SelectedValue) And Not IsNothing(cmbEstekhdam.SelectedValue) Then
                    Obj._TypeEstekhdam = cmbEstekhdam.SelectedValue
                End If

                If Not IsDBNull(CmbJensiat.SelectedValue) And Not IsNothing(CmbJensiat.SelectedValue) Then
                    Obj._Jensiat = CmbJensiat.SelectedValue
                End If

                If Not IsDBNull(cmbMadrak.SelectedValue) And Not IsNothing(cmbMadrak.SelectedValue) Then
                    Obj._madrak = cmbMadrak.SelectedValue
                End If

                Obj._MBorn = Me.TxtMBorn.Text

                ' Zero matches leads to an insert. A return value of -1 from _Insert counts as
                ' failure and shows the error box.
                If Dt.Rows.Count = 0 Then
                    If Not _Access._Insert(Obj) = -1 Then

                    Else

                        IsValid = False
                        MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                    End If

                Else
                    ' Takes the key from the first matching row. If several rows share the code,
                    ' only that first one is updated.
                    Obj._ID_TbPrs = Dt.Rows(0)("ID_TbPrs")
                    If _Access._Update(Obj) Then

                    Else

                        IsValid = False
                        MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                    End If
                End If

            ElseIf _Action = Action.Edit Then

                Obj._Adress = Me.TxtAddress.Text()
                Obj._CMeli = Me.TxtCmeli.Text()
                Obj._Code = Me.TxtCode.Text()
                Obj._DtBorn = IIf(txtDtBorn.Text = "1   /  /", String.Empty, txtDtBorn.Text)
                Obj._Family = Me.TxtFamily.Text()
                Obj._kPosti = Me.TxtKPosti.Text()
                Obj._Mob = Me.Txtmob.Text
                Obj._MSodor = Me.TxtMsodor.Text()
                Obj._Name = Me.TxtName.Text()
                Obj._NFather = Me.TxtNFather.Text()
                Obj._Post = Me.TxtPost.Text()
                Obj._ReshteMadrak = Me.TxtReshteMadrak.Text()
                Obj._Tel = Me.Txtel.Text
                ' Unlike the Insert branch, the three combo values are assigned here with no
                ' DBNull or Nothing check.
                Obj._TypeEstekhdam = cmbEstekhdam.SelectedValue
                Obj._Jensiat = CmbJensiat.SelectedValue
                Obj._madrak = cmbMadrak.SelectedValue
                Obj._MBorn = Me.TxtMBorn.Text
                Obj._Code = Me.TxtCode.Text
                Obj._ShSh = Me.TxtShShenasname.Text
                Obj._ShMostakhdem = TxtMostakhdem.Text
                Obj._GorohErfaghi = NumGorohErfaghi.Value
                Obj._GorohTashvighi = numGoroTashvighi.Value
                ' The update key comes from _nserial, not from a search, so the caller must supply
                ' the row id.
                Obj._ID_TbPrs = _nserial
                Dim _Access As New ClsPrsAccess
                IsValid = _Access._Update(Obj)
                If Not IsValid Then
                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                End If

            End If

            ' Reached with IsValid still True either after a successful save or when _Action
            ' matched neither branch.
            If IsValid Then
                MsgBox("ثبت اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "عملیات موفق")
                Me.Close()

            End If

        End If
    End Sub

    ''' <summary>
    ''' Closes the form and marks the dialog result as Cancel. No data call is made.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Fills the combos before the user can make a selection, so their SelectedValue refers to
    ''' bound domain items.
    ''' </summary>
    Private Sub FrmInsertPrs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me._intialiaze()

    End Sub
End Class
