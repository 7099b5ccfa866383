' Collects the details of a new entry in a dialog. It fills the post and unit combo boxes and
' checks three date fields. The dialog returns OK only when all checks pass. Every check runs on
' each attempt, so every bad field is marked in one pass.
Imports System.Windows.Forms

Public Class FrmInsertEblagh

    Sub _Initialize()
        ' ValueMember and DisplayMember make SelectedValue give Id_Domain while Name_Domain is
        ' shown.
        CmbPost.DataSource = New ClsDomain(ClsGlobal._Enum._Post_Eblagh, False)
        CmbPost.ValueMember = "Id_Domain"
        CmbPost.DisplayMember = "Name_Domain"

        Dim _Info As New ClsTbEblaghData.infoTable
        ' Setting _Selected to _Unit picks which query _Search runs for the unit list.
        _Info._Selected = ClsTbEblaghData._Selected._Unit

        ' No ValueMember is set, so the selected value of CmbUnit is the bound row view itself.
        CmbUnit.DataSource = New ClsTbEblaghAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "").DefaultView
        CmbUnit.DisplayMember = "Unit_TbEblagh"
    End Sub

    Function _validation() As Boolean
        ' Clearing first drops the marks left by an earlier failed attempt before the fields are
        ' checked again.
        Err.Clear()

        ' ErrFlag starts True and is set to False by any failing check; later checks still run.
        Dim ErrFlag As Boolean = True
        Dim _ResultValidation As ClsGlobal.ValidationResult
        _ResultValidation = ClsGlobal.Validate_Date(TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _ResultValidation <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtEnd, ClsGlobal.Get_Msg_Validation(_ResultValidation, "", ""))
            ErrFlag = False
        End If
        _ResultValidation = ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _ResultValidation <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtStart, ClsGlobal.Get_Msg_Validation(_ResultValidation, "", ""))
            ErrFlag = False
        End If
        _ResultValidation = ClsGlobal.Validate_Date(TxtDt_Eblagh.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _ResultValidation <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDt_Eblagh, ClsGlobal.Get_Msg_Validation(_ResultValidation, "", ""))
            ErrFlag = False
        End If

        ' Compare_Date runs even when a date above failed, and any error from it is marked on
        ' TxtDtEnd.
        _ResultValidation = ClsGlobal.Compare_Date(TxtDtStart.Text, TxtDtEnd.Text)
        If _ResultValidation <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtEnd, "تاریخ شروع " & ClsGlobal.Get_Msg_Validation(_ResultValidation, "", "") & " از تاریخ پایان باشد ")
            ErrFlag = False
        End If

        Return ErrFlag
    End Function

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' A failed validation leaves the dialog open with its error marks visible.
        If _validation() = False Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub TxtDtStart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDtStart.Validated, TxtDtEnd.Validated, TxtDt_Eblagh.Validated
        Dim _ResultValidation As ClsGlobal.ValidationResult = ClsGlobal.ValidationResult.Valid
        If ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And ClsGlobal.Validate_Date(TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
        End If
    End Sub

    Private Sub FrmInsertEblagh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
