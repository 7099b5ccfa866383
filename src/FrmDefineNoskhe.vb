''' <summary>
''' A form that shows the parameter rows of one type (`_Type`) for the current region in a grid, and
''' lets the user add, edit and delete them through a modal `FrmInsertNoskhe` dialog. On load it
''' runs `_Intialize` and then `_LoadData`. Every insert, update or delete that succeeds calls
''' `_LoadData` again, so the grid always comes from a fresh `ClsParameterAccess` search. Text from
''' the dialog is trimmed and passed through `_FixFarsi` before it is saved.
''' </summary>
Public Class FrmDefineNoskhe

    ''' <summary>
    ''' Public so a caller can set it before the form loads; it filters the grid and is handed to
    ''' the dialog and to each insert and update.
    ''' </summary>
    Public _Type As Parameter = Parameter._BedehiOKosor_Noskhe

    Sub _Intialize()
        Dim _Info As New ClsParameter.InfoTable
        _Info._Selection = ClsParameter._Selection.All_Noskhe
        _Info._Id_TbMantaghe = _CurrentMantaghe

        Dim _DB As New ClsParameterAccess
        Dim _DT As ClsParameter = _DB._Search(_Info, _TypeDataBase.None, "")
    End Sub

    Public Sub _LoadData()
        '------------------
        Dim _Info As New ClsParameter.InfoTable
        ' The search filters only by type and region, so the grid holds every row of this type for
        ' `_CurrentMantaghe`.
        _Info._Type_TbPara = _Type

        _Info._Id_TbMantaghe = _CurrentMantaghe
        '------------------
        Dim _DB As New ClsParameterAccess
        Dim _DT As ClsParameter = _DB._Search(_Info, _TypeDataBase.None, "")

        GrdInfoForm580.DataSource = _DT
    End Sub
    Private Sub FrmSystemParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _Intialize()
        _LoadData()
    End Sub


    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        Dim _Frm As New FrmInsertNoskhe
        _Frm._state = _StateHokm._New
        '------------------
        Dim _Info As New ClsParameter.InfoTable
        _Frm._Type = _Type
        _Info._Type_TbPara = _Type
        '------------------
        If _Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            _Info._Value_TbPara = _FixFarsi(_Frm.TxtSharh.Text.Trim)
            _Info._Id_TbMantaghe = _CurrentMantaghe
            '------------------
            Dim _DB As New ClsParameterAccess
            ' `_Insert` reports failure as -1; any other return value counts as success and the
            ' grid is reloaded.
            Dim _Err As Long = _DB._Insert(_Info, _TypeDataBase.None, "")
            If _Err = -1 Then
                MsgBox("خطا در درج اطلاعات", MsgBoxStyle.Critical)
            Else
                _LoadData()
            End If
        End If
    End Sub


    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
        Dim _Flag As Integer

        ' If `CurrentRow` is Nothing, the `And` part comes out False and `AndAlso` stops before
        ' `Cells` is reached, so an empty grid sets `_Flag` to 0.
        If Not IsDBNull(GrdInfoForm580.CurrentRow) And Not IsNothing(GrdInfoForm580.CurrentRow) AndAlso Not IsDBNull(GrdInfoForm580.CurrentRow.Cells("Id_TbPara").Value) Then
            _Flag = 1
        Else
            _Flag = 0
        End If
        ' The Integer flag becomes a Boolean here; the row must also carry a non-Nothing Id, or
        ' the button does nothing.
        If _Flag AndAlso Not IsNothing(GrdInfoForm580.CurrentRow.Cells("Id_TbPara").Value) Then

            Dim _Frm As New FrmInsertNoskhe
            _Frm._state = _StateHokm._Edit
            '------------------
            Dim _Info As New ClsParameter.InfoTable
            _Frm._Type = _Type
            _Info._Type_TbPara = _Type
            ' The dialog is filled with the current value only when the cell holds one; otherwise
            ' it opens empty.
            If Not IsDBNull(GrdInfoForm580.CurrentRow.Cells("Value_TbPara").Value) And Not IsNothing(GrdInfoForm580.CurrentRow.Cells("Value_TbPara").Value) Then
                _Frm.TxtSharh.Text = CStr(GrdInfoForm580.CurrentRow.Cells("Value_TbPara").Value)
            End If

            If _Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                _Info._Value_TbPara = _FixFarsi(_Frm.TxtSharh.Text.Trim)
                _Info._Id_TbMantaghe = _CurrentMantaghe
                ' The Id is read after the modal dialog closes, while the same grid row is still
                ' current.
                _Info._Id_TbPara = GrdInfoForm580.CurrentRow.Cells("Id_TbPara").Value
                '------------------
                Dim _DB As New ClsParameterAccess
                ' Unlike `_Insert`, `_Update` returns a Boolean, and False means failure.
                Dim _Err As Boolean = _DB._Update(_Info, _TypeDataBase.None, "")
                If _Err = False Then
                    MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                Else
                    _LoadData()
                End If
            End If
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        Dim _Flag As Integer

        If Not IsDBNull(GrdInfoForm580.CurrentRow) And Not IsNothing(GrdInfoForm580.CurrentRow) AndAlso Not IsDBNull(GrdInfoForm580.CurrentRow.Cells("Id_TbPara").Value) Then
            _Flag = 1
        Else
            _Flag = 0
        End If
        If _Flag AndAlso Not IsNothing(GrdInfoForm580.CurrentRow.Cells("Id_TbPara").Value) Then

            If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.No Then Exit Sub

            '------------------
            Dim _DB As New ClsParameterAccess
            ' The row is deleted by its Id alone; type and region are not passed.
            Dim _Err As Boolean = _DB._Delete(GrdInfoForm580.CurrentRow.Cells("Id_TbPara").Value, _TypeDataBase.None, "")

            If _Err = False Then
                MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical)
            Else
                _LoadData()
            End If
        End If
    End Sub
End Class
