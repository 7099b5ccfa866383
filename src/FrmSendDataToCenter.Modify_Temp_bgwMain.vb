' Copies the rows of three person-related tables between a source and a target database inside the
' bgwMain background worker, and handles the form events that start the worker, show its progress
' and close the form. Each _Modify_ method reads rows from one side and, for every row, either
' inserts it on the send path or looks it up and updates or inserts it on the receive path. The
' methods share the _Current_/_Max_ counter fields with the ProgressChanged handler, which reads
' them directly. Each method resets the table counters before its row loop and advances the stage
' counter once at its end.
Imports System.ComponentModel

Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

    '----

    Public Function _Modify_TbSavabegh502(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean
        ' _Result starts True and is AND-ed with each insert or update outcome, so one failure
        ' makes the whole call return False.
        Dim _Result As Boolean = True
        Dim _Info As ClsTbSavabegh502Data.infoTable
        ' Work is done when either serial differs from -1, but the search filter below uses only
        ' the send serial.
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then
            _Info = New ClsTbSavabegh502Data.infoTable
            _Info._ID_TbPrs = _Var_NSerial_Prs_Send
            With New ClsTbSavabegh502Access
                ' Reading and writing swap sides by direction. On Send the rows are read with None
                ' and an empty path and written with Send and _StrPath. Otherwise they are read
                ' with _Type_DataTrasfer and _StrPath and written with None or FromTemp and an
                ' empty path.
                Dim _Dt As ClsTbSavabegh502Data = ._Search(_Info, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))
                _Current_Table = 0
                _Max_Table = _Dt.Rows.Count
                For Each row As DataRow In _Dt.Rows
                    _Info = New ClsTbSavabegh502Data.infoTable
                    ' Null columns are skipped, so those fields keep the default that infoTable
                    ' gives them.
                    If Not IsDBNull(row("Code")) Then _Info._Code = row("Code")
                    If Not IsDBNull(row("Code_Status")) Then _Info._Code_Status = row("Code_Status")
                    If Not IsDBNull(row("DtEnd")) Then _Info._DtEnd = row("DtEnd")
                    If Not IsDBNull(row("DtStart")) Then _Info._DtStart = row("DtStart")
                    If Not IsDBNull(row("ID_Mantaghe")) Then _Info._ID_Mantaghe = row("ID_Mantaghe")
                    If Not IsDBNull(row("Mah")) Then _Info._Mah = row("Mah")
                    If Not IsDBNull(row("Roz")) Then _Info._Roz = row("Roz")
                    If Not IsDBNull(row("Sal")) Then _Info._Sal = row("Sal")
                    If Not IsDBNull(row("Sharh")) Then _Info._Sharh = row("Sharh")
                    If Not IsDBNull(row("EmployeeType")) Then _Info._EmployeeType = row("EmployeeType")
                    ' A failed row leaves _Result False for the rest of the rows. With no rows
                    ' it stays True.
                    If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                        ' On the send path the person key is copied from the source row as it is.
                        If Not IsDBNull(row("ID_TbPrs")) Then _Info._ID_TbPrs = row("ID_TbPrs")
                        With New ClsTbSavabegh502Access
                            _Result = (._Insert(_Info, ClsGlobal._TypeDataBase.Send, _StrPath) <> -1) And _Result
                        End With
                    Else
                        ' On the receive path every row is attached to the receiving person,
                        ' whatever key it had at the source.
                        _Info._ID_TbPrs = _Var_NSerial_Prs_Receive
                        '------Check Exists--------------------
                        Dim _Info_Temp As ClsTbSavabegh502Data.infoTable = New ClsTbSavabegh502Data.infoTable
                        ' A row counts as already present when the person key and DtStart both
                        ' match.
                        _Info_Temp._ID_TbPrs = _Info._ID_TbPrs
                        _Info_Temp._DtStart = _Info._DtStart
                        With New ClsTbSavabegh502Access
                            Dim _DtTemp As ClsTbSavabegh502Data = ._Search(_Info_Temp, ClsGlobal._TypeDataBase.None, "")
                            ' Only exactly one match is updated. With zero matches, or with two or
                            ' more, the row is inserted. For example, two existing rows with the
                            ' same DtStart lead to a third row being inserted.
                            If _DtTemp.Rows.Count = 1 Then
                                ' The update targets the matched row's own ID, because the source
                                ' row's ID was never copied into _Info.
                                _Info._ID_TbSavabegh502 = _DtTemp.Rows(0).Item("ID_TbSavabegh502")
                                With New ClsTbSavabegh502Access
                                    ' The write target depends on the current database: Network or
                                    ' Local_SqlExperss gives None, and any other value gives
                                    ' FromTemp.
                                    _Result = ._Update(_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") And _Result
                                End With
                            Else
                                '-------Sabt Jadid-----
                                With New ClsTbSavabegh502Access
                                    _Result = (._Insert(_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") <> -1) And _Result
                                End With
                            End If
                        End With
                    End If
                    _Current_Table += 1
                    ' ReportProgress only raises the event. The handler ignores the arguments and
                    ' reads the counter fields instead.
                    bgwMain.ReportProgress(_Current_Table, _Max_Table)
                Next
            End With
        Else
            ' With nothing to transfer, the table counter is still advanced without being reset,
            ' and it is reported against a maximum of 1.
            _Current_Table += 1
            bgwMain.ReportProgress(_Current_Table, 1)
        End If
        ' The stage counter advances once per call, whether rows were copied or not.
        _Current_Stage += 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)
        Return _Result
    End Function

    Public Function _Modify_TempTakafol(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean
        Dim _Result As Boolean = True
        Dim _InfoTable As ClsTbTempTakafolData.InfoTable
        ' The whole table is skipped when _CodePrs is 0. The search is keyed only on _CodePrs, not
        ' on the serial arguments.
        If _CodePrs <> 0 Then
            _InfoTable = New ClsTbTempTakafolData.InfoTable
            _InfoTable._CodePrs_TbTempTakafol = _CodePrs
            With New ClsTbTempTakafolAccess
                Dim dt As ClsTbTempTakafolData = ._Search(_InfoTable, False, Nothing, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))
                _Current_Table = 0
                _Max_Table = dt.Rows.Count
                For Each row As DataRow In dt.Rows
                    _InfoTable = New ClsTbTempTakafolData.InfoTable
                    If Not IsDBNull(row("Code_TbTempTakafol")) Then _InfoTable._Code_TbTempTakafol = row("Code_TbTempTakafol")
                    ' Each _Update_ flag is set to _Yes even when its column was null, so a null
                    ' column is still flagged while its field keeps the default.
                    _InfoTable._Update_Code_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("DtBorn_TbTempTakafol")) Then _InfoTable._DtBorn_TbTempTakafol = row("DtBorn_TbTempTakafol")
                    _InfoTable._Update_DtBorn_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Family_TbTempTakafol")) Then _InfoTable._Family_TbTempTakafol = row("Family_TbTempTakafol")
                    _InfoTable._Update_Family_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Jensiat_TbTempTakafol")) Then _InfoTable._Jensiat_TbTempTakafol = row("Jensiat_TbTempTakafol")
                    _InfoTable._Update_Jensiat_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Name_TbTempTakafol")) Then _InfoTable._Name_TbTempTakafol = row("Name_TbTempTakafol")
                    _InfoTable._Update_Name_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Nesbat_TbTempTakafol")) Then _InfoTable._Nesbat_TbTempTakafol = row("Nesbat_TbTempTakafol")
                    _InfoTable._Update_Nesbat_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("NFather_TbTempTakafol")) Then _InfoTable._NFather_TbTempTakafol = row("NFather_TbTempTakafol")
                    _InfoTable._Update_NFather_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("OccupationState_TbTempTakafol")) Then _InfoTable._OccupationState_TbTempTakafol = row("OccupationState_TbTempTakafol")
                    _InfoTable._Update_OccupationState_TbTempTakafol = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Status_Taahol_TbTempTakafol")) Then _InfoTable._Status_Taahol_TbTempTakafol = row("Status_Taahol_TbTempTakafol")
                    _InfoTable._Update_Status_Taahol_TbTempTakafol = ClsGlobal._Updated._Yes

                    ' On Send the row is inserted at _StrPath without any existence check.
                    If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                        With New ClsTbTempTakafolAccess
                            _Result = (._Insert(_InfoTable, ClsGlobal._TypeDataBase.Send, _StrPath) <> -1) And _Result
                        End With
                    Else
                        ' On the receive path the rows are re-keyed to the local _CodePrs before
                        ' the lookup.
                        _InfoTable._CodePrs_TbTempTakafol = _CodePrs
                        '------Check Exists--------------------
                        Dim _TempInfoTable As ClsTbTempTakafolData.InfoTable = New ClsTbTempTakafolData.InfoTable
                        _TempInfoTable._Code_TbTempTakafol = _InfoTable._Code_TbTempTakafol
                        ' The existence key is the row code together with the person code.
                        _TempInfoTable._CodePrs_TbTempTakafol = _InfoTable._CodePrs_TbTempTakafol
                        With New ClsTbTempTakafolAccess
                            Dim _DtTemp As ClsTbTempTakafolData = ._Search(_TempInfoTable, False, Nothing, ClsGlobal._TypeDataBase.None, "")
                            ' As in the other methods, exactly one match means update, and any
                            ' other count means insert.
                            If _DtTemp.Rows.Count = 1 Then
                                '-------Update
                                _InfoTable._ID_TbTempTakafol = _DtTemp.Rows(0).Item("ID_TbTempTakafol")
                                With New ClsTbTempTakafolAccess
                                    ' This update always uses None, unlike _Modify_TbSavabegh502,
                                    ' which chooses by the current database.
                                    _Result = ._Update(_InfoTable, ClsGlobal._TypeDataBase.None) And _Result
                                End With
                            Else
                                '-------Sabt Jadid-----
                                With New ClsTbTempTakafolAccess
                                    _Result = (._Insert(_InfoTable, ClsGlobal._TypeDataBase.None, "") <> -1) And _Result
                                End With
                            End If
                        End With

                    End If

                    Me._Current_Table += 1
                    bgwMain.ReportProgress(Me._Current_Table, Me._Max_Table)
                Next
            End With
        Else
            _Current_Table += 1
            bgwMain.ReportProgress(_Current_Table, 1)
        End If
        _Current_Stage += 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)
        Return _Result
    End Function


    Public Function _Modify_TempInsurance(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean
        Dim _Result As Boolean = True
        Dim _InfoTable As ClsTbTempInsuranceData.InfoTable
        ' The table is skipped only when _CodePrs is -1. The person code is stored in
        ' _Code_TbTempInsurance and used as the search filter.
        If _CodePrs <> -1 Then
            _InfoTable = New ClsTbTempInsuranceData.InfoTable
            _InfoTable._Code_TbTempInsurance = _CodePrs
            With New ClsTbTempInsuranceAccess


                ' _Current_Table and _Max_Table are reset here, so the table bar
                ' counts only the rows of this stage.
                Dim dt As ClsTbTempInsuranceData = .Search_ClsTbTempInsuranceData(_InfoTable, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))
                _Current_Table = 0
                _Max_Table = dt.Rows.Count
                For Each row As DataRow In dt.Rows
                    _InfoTable = New ClsTbTempInsuranceData.InfoTable
                    ' The same read-and-flag pattern as _Modify_TempTakafol is used for the five
                    ' insurance columns.
                    If Not IsDBNull(row("CodeNational_TbTempInsurance")) Then _InfoTable._CodeNational_TbTempInsurance = row("CodeNational_TbTempInsurance")
                    _InfoTable._Update_CodeNational_TbTempInsurance = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("One_TbTempInsurance")) Then _InfoTable._One_TbTempInsurance = row("One_TbTempInsurance")
                    _InfoTable._Update_One_TbTempInsurance = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Primary_TbTempInsurance")) Then _InfoTable._Primary_TbTempInsurance = row("Primary_TbTempInsurance")
                    _InfoTable._Update_Primary_TbTempInsurance = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Three_TbTempInsurance")) Then _InfoTable._Three_TbTempInsurance = row("Three_TbTempInsurance")
                    _InfoTable._Update_Three_TbTempInsurance = ClsGlobal._Updated._Yes
                    If Not IsDBNull(row("Two_TbTempInsurance")) Then _InfoTable._Two_TbTempInsurance = row("Two_TbTempInsurance")
                    _InfoTable._Update_Two_TbTempInsurance = ClsGlobal._Updated._Yes

                    If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                        With New ClsTbTempInsuranceAccess
                            _Result = (.Insert(_InfoTable, ClsGlobal._TypeDataBase.Send, _StrPath) <> -1) And _Result
                        End With
                    Else
                        ' On the receive path _Code_TbTempInsurance is overwritten with the local
                        ' _CodePrs, so matching uses the local person code.
                        _InfoTable._Code_TbTempInsurance = _CodePrs
                        '------Check Exists--------------------
                        Dim _TempInfoTable As ClsTbTempInsuranceData.InfoTable = New ClsTbTempInsuranceData.InfoTable
                        _TempInfoTable._Code_TbTempInsurance = _InfoTable._Code_TbTempInsurance
                        ' A row is treated as existing when both the person code and the national
                        ' code match.
                        _TempInfoTable._CodeNational_TbTempInsurance = _InfoTable._CodeNational_TbTempInsurance
                        With New ClsTbTempInsuranceAccess
                            Dim _DtTemp As ClsTbTempInsuranceData = .Search_ClsTbTempInsuranceData(_TempInfoTable, ClsGlobal._TypeDataBase.None, "")
                            If _DtTemp.Rows.Count = 1 Then
                                '-------Update
                                _InfoTable._ID_TbTempInsurance = _DtTemp.Rows(0).Item("ID_TbTempInsurance")
                                With New ClsTbTempInsuranceAccess
                                    ' The matched ID is set on _InfoTable just above, so the
                                    ' update hits that existing row.
                                    _Result = .Update(_InfoTable, ClsGlobal._TypeDataBase.None, "") And _Result
                                End With
                            Else
                                '-------Sabt Jadid-----
                                With New ClsTbTempInsuranceAccess
                                    ' An insert returning -1 counts as a failure and clears
                                    ' _Result.
                                    _Result = (.Insert(_InfoTable, ClsGlobal._TypeDataBase.None, "") <> -1) And _Result
                                End With
                            End If
                        End With

                    End If

                    Me._Current_Table += 1

                    bgwMain.ReportProgress(Me._Current_Table, Me._Max_Table)
                Next
            End With
        Else
            _Current_Table += 1
            bgwMain.ReportProgress(_Current_Table, 1)
        End If
        _Current_Stage += 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)
        Return _Result
    End Function

    Public Function _Proccess() As Boolean
        ' Runs _Modify_Prs once and turns its outcome into 0 or 1, which becomes False or True as
        ' the Boolean return value.
        Return IIf(Not _Modify_Prs(), 0, 1)
    End Function


    Private Sub bgwMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwMain.DoWork
        ' Tedad can only be 0 or 1, since _Modify_Prs runs once.
        Dim Tedad As Integer = 0
        Tedad += IIf(Not _Modify_Prs(), 0, 1)

        ' The result is True only when that count equals _Max_Prs. For example, with _Max_Prs = 1
        ' a successful call gives True and a failed one gives False.
        If Tedad = _Max_Prs Then
            e.Result = True
        Else
            e.Result = False
        End If
    End Sub

    Private Sub bgwMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwMain.ProgressChanged
        Try
            '----------------
            prgbPrs.Value = Math.Floor(((_Current_Prs / IIf(_Max_Prs = 0, 1, _Max_Prs)) * 100))
            LblStatusPrs.Text = prgbPrs.Value & " درصد از انتقال اطلاعات پرسنل با موفقیت انجام شد "
            ' The label shows the counter plus one, so it displays the item in progress rather
            ' than the number finished.
            LblNumberPrs.Text = (_Current_Prs + 1) & " از " & _Max_Prs & " نفر"
            '----------
            PrgbStage.Value = Math.Floor(((_Current_Stage / IIf(_Max_Stage = 0, 1, _Max_Stage)) * 100))
            LblStatusStage.Text = PrgbStage.Value & " درصد از مراحل با موفقیت انجام شد "
            LblNumberStage.Text = (_Current_Stage + 1) & " از " & _Max_Stage & " مرحله"
            '--------
            prgbTable.Value = Math.Floor(((_Current_Table / IIf(_Max_Table = 0, 1, _Max_Table)) * 100))
            LblStatusTable.Text = prgbTable.Value & " درصد از انتقال اطلاعات اصلی با موفقیت انجام شد "
            LblNumberTable.Text = (_Current_Table + 1) & " از " & _Max_Table & " اطلاعات اصلی"
            '--------
            prgbSubTable.Value = Math.Floor(((_Current_SubTable / IIf(_Max_subTable = 0, 1, _Max_subTable)) * 100))
            LblStatusSubTable.Text = prgbSubTable.Value & " درصد از انتقال اطلاعات فرعی با موفقیت انجام شد "
            LblNumberSubTable.Text = (_Current_SubTable + 1) & " از " & _Max_subTable & " اطلاعات فرعی"
            '-----------
            prgbRecord.Value = Math.Floor(((_Current_Record / IIf(_Max_Record = 0, 1, _Max_Record)) * 100))
            LblStatusRecord.Text = prgbRecord.Value & " درصد از انتقال جزئیات اطلاعات با موفقیت انجام شد "
            LblNumberRecord.Text = (_Current_Record + 1) & " از " & _Max_Record & " جزئیات اطلاعات"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub bgwMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwMain.RunWorkerCompleted
        ' Cancelled and Error are checked before e.Result, because BackgroundWorker throws when
        ' Result is read after a cancel or an exception in DoWork.
        If e.Cancelled Then
            MsgBox("فرآیند توسط کاربر لغو گردید", MsgBoxStyle.Critical, "هشدار")
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        ElseIf Not IsNothing(e.Error) Then
            MsgBox("فرآیند با مشکل مواجه گردید : " & e.Error.Message, MsgBoxStyle.Critical, "خطا")
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        Else
            ' e.Result holds the Boolean set at the end of DoWork. False gives Retry and True
            ' gives OK, and both close the form.
            If Not e.Result Then
                Me.DialogResult = Windows.Forms.DialogResult.Retry
                Me.Close()
            ElseIf e.Result Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                MsgBox("عملیات با موفقیت انجام شد")
                Me.Close()
            End If
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        If bgwMain.IsBusy Then
            ' CancelAsync only sets CancellationPending. The form closes with Abort at once,
            ' whether or not the worker has stopped.
            bgwMain.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub FrmSendDataToCenter_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A worker still running when the form closes is asked to cancel, and then the component
        ' is disposed.
        If bgwMain.IsBusy Then
            bgwMain.CancelAsync()
            bgwMain.Dispose()
        End If
    End Sub

    Private Sub FrmSendDataToCenter_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The worker starts only when _NSerial_Prs is not -1. Otherwise the form closes straight
        ' away with OK and nothing is transferred.
        If _NSerial_Prs <> -1 Then
            bgwMain.RunWorkerAsync()
        Else
            Me.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

End Class
