' Runs a database update as a sequence of _Ncount steps on the BgrMain background worker, which
' starts when the form loads. Progress reports update the labels and progress bar and record the
' last reported step in _Success. On completion, if every step reported success and this is not a
' backup run, the application version is packed into one number and stored as a type 39 parameter
' row for the current region. The form then closes with OK, Retry or Cancel, and closing it while
' the worker runs only requests cancellation.
#Region "Option Command"
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
#End Region
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Field"
#End Region

#Region "Event Proccess"
    Private Sub BgrMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgrMain.ProgressChanged
        ' Both reported numbers are shown minus one, so the labels show the steps already finished
        ' and the index of the step now running; UserState is used in arithmetic late-bound.
        LblMsg.Text = e.ProgressPercentage - 1 & " از " & _Ncount & " مرحله با موفقیت انجام شد "
        LblState.Text = " در حال انجام مرحله " & e.UserState - 1
        ' The last ProgressPercentage reported becomes _Success, and the completion handler
        ' returns OK only when it equals _Ncount.
        _Success = e.ProgressPercentage
        ' Ceiling rounds up, e.g. UserState 6 with _Ncount 24 gives 5*100/24 = 20.83, so the bar
        ' shows 21; UserState 13 gives exactly 50.
        PrgProccess.Value = Math.Ceiling((e.UserState - 1) * 100 / _Ncount)
    End Sub

    Private Sub BgrMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgrMain.RunWorkerCompleted
        If e.Cancelled Then
            MsgBox("لغو عملیات به علت خطای نرم افزار", MsgBoxStyle.Critical, "هشدار")
            BgrMain.CancelAsync()
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()
            Exit Sub
        End If
        If IsNothing(e.Error) Then
            ' If the worker ended without error but reported fewer than _Ncount steps, the dialog
            ' result is Retry.
            If _Ncount = _Success Then

                If _For_BackUp = False Then
                    Dim _Info As New ClsParameter.InfoTable
                    Dim _DtPar As ClsParameter
                    ' The parameter store is written only for the network or local SQL Express
                    ' database types; the later block runs for every type.
                    If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                        _Info._Type_TbPara = 39
                        _Info._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe)
                        Dim Dbp As New ClsParameterAccess
                        _DtPar = Dbp._Search(_Info, ClsGlobal._TypeDataBase.Parameter, "")
                        _Info._Value_TbPara = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(0)) * 1000000 + CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(1)) * 10000 + CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(2)) * 100 + CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(3))
                        ' With duplicate rows, all type 39 rows are deleted and one fresh row is
                        ' inserted, reusing the first row's Id, which is still readable from the
                        ' DataTable loaded before the delete.
                        If _DtPar.Rows.Count > 1 Then

                            Dim Db As New ClsParameterAccess
                            Db._DeleteAlL(39, ClsGlobal._TypeDataBase.Parameter, "")
                            _Info._Id_TbPara = IIf(IsDBNull(_DtPar.Rows(0)!Id_TbPara), -1, _DtPar.Rows(0)!Id_TbPara)

                            Dim Db1 As New ClsParameterAccess
                            If Db1._Insert(_Info, ClsGlobal._TypeDataBase.Parameter, "") = -1 Then
                                MsgBox("خطا در ثبت اطلاعات نگارش", MsgBoxStyle.Critical, "")
                            End If
                        ElseIf _DtPar.Rows.Count = 0 Then
                            Dim Db2 As New ClsParameterAccess
                            If Db2._Insert(_Info, ClsGlobal._TypeDataBase.Parameter, "") = -1 Then
                                MsgBox("خطا در ثبت اطلاعات نگارش", MsgBoxStyle.Critical, "")
                            End If
                        Else
                            ' With exactly one row, it is updated in place; a DBNull Id becomes
                            ' -1.
                            _Info._Id_TbPara = IIf(IsDBNull(_DtPar.Rows(0)!Id_TbPara), -1, _DtPar.Rows(0)!Id_TbPara)

                            Dim Db3 As New ClsParameterAccess
                            If Db3._Update(_Info, ClsGlobal._TypeDataBase.Parameter, "") = False Then
                                MsgBox("خطا در ثبت اطلاعات نگارش", MsgBoxStyle.Critical, "")
                            End If
                        End If
                    End If


                    ' The same delete, insert or update choice is repeated against the store
                    ' selected by TypeDataBase.None, with a fresh InfoTable so no Id carries over
                    ' from the block above.
                    _Info = New ClsParameter.InfoTable
                    _Info._Type_TbPara = 39
                    _Info._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe)
                    Dim _Dbl As New ClsParameterAccess

                    _DtPar = _Dbl._Search(_Info, ClsGlobal._TypeDataBase.None, "")
                    _Info._Value_TbPara = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(0)) * 1000000 + CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(1)) * 10000 + CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(2)) * 100 + CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(3))
                    If _DtPar.Rows.Count > 1 Then

                        Dim Db As New ClsParameterAccess
                        Db._DeleteAlL(39, ClsGlobal._TypeDataBase.None, "")
                        _Info._Id_TbPara = IIf(IsDBNull(_DtPar.Rows(0)!Id_TbPara), -1, _DtPar.Rows(0)!Id_TbPara)

                        Dim Db1 As New ClsParameterAccess
                        If Db1._Insert(_Info, ClsGlobal._TypeDataBase.None, "") = -1 Then
                            MsgBox("خطا در ثبت اطلاعات نگارش", MsgBoxStyle.Critical, "")
                        End If
                    ElseIf _DtPar.Rows.Count = 0 Then
                        Dim Db2 As New ClsParameterAccess
                        If Db2._Insert(_Info, ClsGlobal._TypeDataBase.None, "") = -1 Then
                            MsgBox("خطا در ثبت اطلاعات نگارش", MsgBoxStyle.Critical, "")
                        End If
                    Else
                        _Info._Id_TbPara = IIf(IsDBNull(_DtPar.Rows(0)!Id_TbPara), -1, _DtPar.Rows(0)!Id_TbPara)

                        Dim Db3 As New ClsParameterAccess
                        If Db3._Update(_Info, ClsGlobal._TypeDataBase.None, "") = False Then
                            MsgBox("خطا در ثبت اطلاعات نگارش", MsgBoxStyle.Critical, "")
                        End If
                    End If


                End If
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                DialogResult = Windows.Forms.DialogResult.Retry
            End If
            Close()
        Else
            ' A worker exception is shown with its message and the form closes with Cancel.
            MsgBox("لغو عملیات به علت خطای نرم افزار" & vbCrLf & e.Error.Message, MsgBoxStyle.Critical, "هشدار")
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()
        End If
    End Sub

    Private Sub FrmUpdate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CancelAsync only sets the cancellation request; the worker stops only if its own loop
        ' checks for it.
        If BgrMain.IsBusy Then
            BgrMain.CancelAsync()
        End If
    End Sub

    Private Sub FrmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The step count is fixed at 24 for this region and raised by one for the test region
            ' from its starting value.
            If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                _Ncount = 24
            ElseIf ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test Then
                _Ncount += 1
            End If
            ' None means no database type was chosen by the caller, so the current global type is
            ' used.
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then
                _Var_Type_DataBase = ClsGlobal._Current_DataBase
            End If
            If Not BgrMain.IsBusy Then
                BgrMain.RunWorkerAsync()
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
