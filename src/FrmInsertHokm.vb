''' <summary>
''' Lets the user pick a person by an 8-character code and a Hokm type, then opens FrmHokm prefilled
''' for that person. TxtCode_TextChanged looks up the person and stores the match in objClsPrs,
''' which Validation, BtnOk_Click and CitPersonel_Click all read. BtnOk_Click runs only after
''' Validation passes. It queries ClsTbHokms twice, first for records after the entered date and
''' then for the last record, and warns the user if later records exist. It hands the results to
''' FrmHokm and closes this form whether or not FrmHokm was shown.
''' </summary>
Public Class FrmInsertHokm

    Public Sub _Initialize()
        ' Both combos are bound to the same ClsDomain instance, so they share one CurrencyManager
        ' in the form's BindingContext. Selecting a type in one therefore moves the other to the
        ' same row, and CmbCodeType shows that row's Id_Domain.
        Dim objClsDomain As New ClsDomain(ClsGlobal._Enum._TypeHokm, False)
        CmbTypeHokm.DataSource = objClsDomain
        CmbTypeHokm.ValueMember = "Id_Domain"
        CmbTypeHokm.DisplayMember = "Name_Domain"

        CmbCodeType.DataSource = objClsDomain
        CmbCodeType.ValueMember = "Id_Domain"
        CmbCodeType.DisplayMember = "Id_Domain"
    End Sub

    Function Validation() As Boolean
        ' Err.Clear removes marks left from an earlier attempt. Every check below then runs
        ' without stopping early, so all invalid fields are marked at once.
        Err.Clear()
        ' The Boolean starts as True (1). Any failed check sets it to False, and BtnOk_Click
        ' compares the result with 0.
        Dim Result As Boolean = 1
        Dim _Result As ClsGlobal.ValidationResult

        _Result = ClsGlobal.Validate_Date(txtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _Result <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(txtDtEjra, ClsGlobal.Get_Msg_Validation(_Result, "", ""))
            Result = 0
        End If

        ' objClsPrs is filled only by TxtCode_TextChanged. It must hold exactly one row, because
        ' BtnOk_Click reads Rows(0) without any further check.
        If IsNothing(objClsPrs) OrElse objClsPrs.Rows.Count <> 1 Then
            Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Result = 0
        End If

        ' An empty text means nothing was chosen. Text that matches no list item leaves
        ' SelectedIndex at -1, so text that was typed but not picked is also rejected.
        If CmbTypeHokm.Text = String.Empty Then
            Err.SetError(CmbTypeHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Result = 0
        ElseIf CmbTypeHokm.SelectedIndex = -1 Then
            Err.SetError(CmbTypeHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Result = 0
        End If

        Return Result
    End Function


#Region "Fields"
    ''' <summary>
    ''' Holds the person found for the current TxtCode. It is reset to an empty ClsPrs whenever the
    ''' code is not exactly 8 characters or does not match exactly one row.
    ''' </summary>
    Private objClsPrs As ClsPrs
#End Region

    Private Sub TxtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCode.TextChanged
        ' The search runs only at exactly 8 characters. For example, typing a 7th character clears
        ' the name and the stored person, and the 8th triggers the lookup.
        If TxtCode.Text.Length = 8 Then
            Dim Info_Prs As New ClsPrs.InfoTable
            Info_Prs._Code = TxtCode.Text

            Dim objAccessPrs As New ClsPrsAccess
            objClsPrs = objAccessPrs._Search(Info_Prs, ClsGlobal._TypeDataBase.None, "")

            If objClsPrs.Rows.Count <> 1 Then
                Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
                ' Replacing the result with an empty ClsPrs means a zero-row or multi-row result
                ' never reaches Validation as a usable person.
                objClsPrs = New ClsPrs
                TxtName.Text = String.Empty
                Exit Sub
            End If

            Err.SetError(TxtCode, String.Empty)
            ' Each null part becomes empty, so a person with both Name and Family null shows a
            ' single space.
            TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Name")), String.Empty, objClsPrs.Rows(0).Item("Name")) + " " + IIf(IsDBNull(objClsPrs.Rows(0).Item("Family")), String.Empty, objClsPrs.Rows(0).Item("Family"))
        Else
            TxtName.Text = String.Empty
            objClsPrs = New ClsPrs
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Validation() = 0 Then Exit Sub

        Dim _InfoTable_Search As New ClsTbHokms.InfoTable
        ' Rows(0) is safe here because Validation has just required exactly one row in objClsPrs.
        _InfoTable_Search._Id_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
        _InfoTable_Search._Selection = ClsTbHokms.Selection.SelectAyandeh
        _InfoTable_Search._DtEjra = txtDtEjra.Text

        Dim objAccessAyandeh As New ClsTbHokmsAccess
        Dim objClsTbHokms As ClsTbHokms = objAccessAyandeh._Search(_InfoTable_Search, ClsGlobal._TypeDataBase.None, "", Nothing)

        Dim Continue_Issue As Boolean = True
        ' Because AndAlso is used, the Yes/No warning appears only when the SelectAyandeh search
        ' finds records for the date. Answering No skips FrmHokm, but the form still closes below.
        If objClsTbHokms.Rows.Count <> 0 AndAlso MsgBox("بعد از این حكم ، احكام دیگری نیز صادر گردیده است . درصورت  صدور این حكم ، احكام بعدی نیاز به اصلاح خواهند داشت .آیا می خواهید ادامه دهید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.No Then
            Continue_Issue = False
        End If

        If Continue_Issue Then
            Dim _frm As New FrmHokm
            ' The Id_TbHokms of a later record is passed on only when exactly one such record
            ' exists. With zero or several, _Temp_Nserial_Hokm is left unset.
            If objClsTbHokms.Rows.Count = 1 Then
                _frm._Temp_Nserial_Hokm = IIf(IsDBNull(objClsTbHokms.Rows(0).Item("Id_TbHokms")), String.Empty, objClsTbHokms.Rows(0).Item("Id_TbHokms"))
            End If
            _frm._Nserial_Prs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
            _frm.txtCode.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Code")), String.Empty, objClsPrs.Rows(0).Item("Code"))
            _frm.TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Name")), String.Empty, objClsPrs.Rows(0).Item("Name"))
            _frm.TxtFamily.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Family")), String.Empty, objClsPrs.Rows(0).Item("Family"))
            _frm.TxtFather.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("NFather")), String.Empty, objClsPrs.Rows(0).Item("NFather"))
            _frm.TxtDtNew.Text = txtDtEjra.Text
            ' SelectedValue is an Id_Domain, and Validation has already ensured an item is
            ' selected.
            _frm._Type = CType(CmbTypeHokm.SelectedValue, ClsGlobal._TypeHokm)
            ' A null Jensiat defaults to 1 before it is converted to ClsGlobal._Jensiat.
            _frm._Jensiat = CType(IIf(IsDBNull(objClsPrs.Rows(0).Item("Jensiat")), 1, objClsPrs.Rows(0).Item("Jensiat")), ClsGlobal._Jensiat)

            ' A fresh InfoTable is used so the SelectAyandeh options from the first search do not
            ' carry into the SelectLast search, which also filters on state _New.
            _InfoTable_Search = New ClsTbHokms.InfoTable
            _InfoTable_Search._Id_TbPrs = IIf(IsDBNull(objClsPrs.Rows(0).Item("ID_TbPrs")), String.Empty, objClsPrs.Rows(0).Item("ID_TbPrs"))
            _InfoTable_Search._State = ClsGlobal._StateHokm._New
            _InfoTable_Search._Selection = ClsTbHokms.Selection.SelectLast
            _InfoTable_Search._DtEjra = txtDtEjra.Text

            Dim objAccessLast As New ClsTbHokmsAccess
            objClsTbHokms = objAccessLast._Search(_InfoTable_Search, ClsGlobal._TypeDataBase.None, "", Nothing)
            _frm.objClsTbHokms = objClsTbHokms
            _frm.ShowDialog()
        End If

        Me.Close()
    End Sub

    Private Sub FrmInsertHokm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Initialize()
    End Sub

    Private Sub CitPersonel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CitPersonel.Click
        ' The button does nothing unless the lookup found exactly one person, which protects the
        ' Rows(0) reads below.
        If IsNothing(objClsPrs) Then Exit Sub
        If objClsPrs.Rows.Count <> 1 Then Exit Sub

        Dim _frm As New FrmPrs
        ' ID_TbPrs is copied without a DBNull check, unlike the text fields. Each of those text
        ' fields falls back to an empty string when null.
        _frm.nserial = objClsPrs.Rows(0).Item("ID_TbPrs")

        _frm.TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Name")), String.Empty, objClsPrs.Rows(0).Item("Name"))
        _frm.TxtFamily.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Family")), String.Empty, objClsPrs.Rows(0).Item("Family"))
        _frm.TxtCode.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("Code")), String.Empty, objClsPrs.Rows(0).Item("Code"))
        _frm.TxtNFather.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("NFather")), String.Empty, objClsPrs.Rows(0).Item("NFather"))
        _frm.TxtMsodor.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("MSodor")), String.Empty, objClsPrs.Rows(0).Item("MSodor"))
        _frm.TxtShMostakhdem.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("ShMostakhdem")), String.Empty, objClsPrs.Rows(0).Item("ShMostakhdem"))
        _frm.TxtShShenasname.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("ShSh")), String.Empty, objClsPrs.Rows(0).Item("ShSh"))
        _frm.TxtSeriNumber.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("SeriNumber")), String.Empty, objClsPrs.Rows(0).Item("SeriNumber"))
        _frm.CmbSeri.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("SeriHarf")), String.Empty, objClsPrs.Rows(0).Item("SeriHarf"))
        _frm.TxtSerialShenash.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("serialSh")), String.Empty, objClsPrs.Rows(0).Item("serialSh"))
        _frm.txtDtBorn.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("DtBorn")), String.Empty, objClsPrs.Rows(0).Item("DtBorn"))
        _frm.TxtCmeli.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("CMeli")), String.Empty, objClsPrs.Rows(0).Item("CMeli"))
        _frm.ShowDialog()
    End Sub

End Class
