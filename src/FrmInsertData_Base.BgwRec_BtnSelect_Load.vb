' Runs a step-by-step transfer of base tables through the BgwRec background worker, one table per
' run. Each time BgwRec finishes, the completion handler adds the table to either the success grid
' or the abort grid. It then either closes the form after the last step of the _BaseTables enum,
' or moves to the next table, reads it into objView and starts the worker again. BtnSelect_Click
' sets _FileNames. The Load handler adds the name and caption columns to both outcome tables,
' which the completion handler needs before it can fill rows.
Imports Janus.Windows.GridEX

Partial Public Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

#Region " Controls "

#End Region

#Region " Define "

#End Region

#Region " BackGroundWorker "

    Private Sub BgwRec_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwRec.ProgressChanged
        ' UserState is shown as the count moved, and ProgressPercentage is shown as a total only
        ' when it is nonzero; for example, 5 and 20 read as 5 of 20 moved, while 5 and 0 read as 5
        ' moved.
        StbMsg.Panels(0).Text = "انتقال " & CStr(e.UserState) & IIf(e.ProgressPercentage <> 0, " از " & e.ProgressPercentage.ToString, "") + " داده با موفقیت انجام شد "
    End Sub

    Private Sub BgwRec_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwRec.RunWorkerCompleted
        ' Cancelling closes the form with Cancel. An error sets Abort but leaves the form open,
        ' and the worker is not restarted, so no later tables are processed.
        If e.Cancelled Then
            MsgBox("لغو عملیات توسط كاربر", MsgBoxStyle.Critical, "لغو عملیات")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        ElseIf Not IsNothing(e.Error) Then
            MsgBox(e.Error.Message)
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Exit Sub
        End If

        ' When _Cancel is set, the step is not recorded and the chain stops here.
        If Not _Cancel Then
            ' e.Result is used as a Boolean. The GroookoCore step is never added to either grid,
            ' whether it succeeds or fails.
            If e.Result And _Current_Tables <> ClsGlobal._BaseTables.GroookoCore Then
                Dim dr As DataRow = objTable_Successfull.NewRow
                dr(_Col_Caption) = ClsGlobal.GetString_BaseTables(_Current_Tables)
                dr(_Col_Name) = ClsGlobal.GetString_BaseTables(_Current_Tables)
                objTable_Successfull.Rows.Add(dr)
                GrdInfoSuccessfull.DataSource = objTable_Successfull
                _Level_Success += 1
                ' The total shown is the number of _BaseTables members, not the value of the
                ' current step.
                LblSuccessFull.Text = _Level_Success & " مرحله از " & System.Enum.GetValues(GetType(ClsGlobal._BaseTables)).LongLength & " مرحله با موفقیت انجام شد "
            ElseIf _Current_Tables <> ClsGlobal._BaseTables.GroookoCore Then
                Dim dr As DataRow = objTable_Abort.NewRow
                dr(_Col_Caption) = ClsGlobal.GetString_BaseTables(_Current_Tables)
                dr(_Col_Name) = ClsGlobal.GetString_BaseTables(_Current_Tables)
                objTable_Abort.Rows.Add(dr)
                GrdInfoAbort.DataSource = objTable_Abort
            End If

            ' The enum value of the current step is compared with the member count, so the run
            ' ends when the step value equals that count; for example, with five members it ends
            ' after the step whose value is 5.
            If _Current_Tables = System.Enum.GetValues(GetType(ClsGlobal._BaseTables)).LongLength Then
                BtnOk.Enabled = True
                BtnSelect.Enabled = True
                TxtFile.ReadOnly = False

                Me.DialogResult = Windows.Forms.DialogResult.OK

                MsgBox("دریافت اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")
                ' The step and the success counter are reset so that a later run starts again from
                ' GroookoCore.
                _Current_Tables = ClsGlobal._BaseTables.GroookoCore
                _Level_Success = 0
                Me.Close()
            Else
                _Current_Tables += 1

                _Inialize()

                ' The next table must be read into objView before RunWorkerAsync is called. A
                ' failed validation records this step as aborted and re-enables the controls
                ' without restarting the worker, which ends the chain.
                If Validation_File() Then
                    objView.Table = _ReadData()

                    BgwRec.RunWorkerAsync()
                Else
                    Dim dr As DataRow = objTable_Abort.NewRow
                    dr(_Col_Caption) = ClsGlobal.GetString_BaseTables(_Current_Tables)
                    dr(_Col_Name) = ClsGlobal.GetString_BaseTables(_Current_Tables)
                    objTable_Abort.Rows.Add(dr)
                    GrdInfoAbort.DataSource = objTable_Abort

                    BtnOk.Enabled = True
                    BtnSelect.Enabled = True
                    TxtFile.ReadOnly = False
                End If


            End If

            ' The level label and the grid caption are refreshed after every completion, including
            ' the one that closes the form.
            LblLevel.Text = " در حال انجام مرحله " & CInt(_Current_Tables) & " از " & System.Enum.GetValues(GetType(ClsGlobal._BaseTables)).LongLength & " مرحله "

            grdinfo.RootTable.Caption = " اطلاعات مورد نیاز در جدول " & ClsGlobal.GetString_BaseTables(_Current_Tables)
        End If
    End Sub

#End Region

#Region " Select File "

    Private Sub BtnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        ' Receiving opens an existing file. Sending creates a new file by copying Base.kdf from
        ' the application folder, overwriting any file already at the chosen path.
        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
            Dim OpnDlg As OpenFileDialog = New OpenFileDialog

            OpnDlg.Multiselect = False
            ' Excel extensions are offered only in the _Test region; the receive check here
            ' repeats the outer condition.
            If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test And _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                OpnDlg.Filter = "Base Data File|*.kdf|Excel Files|*.xlsx|Excel Files 97_2003|*.xls|All Accept Files|*.kdf;*.xlsx;*.xls"
            Else
                OpnDlg.Filter = "Base Data File|*.kdf"
            End If

            If OpnDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                TxtFile.Text = OpnDlg.FileName

                _FileNames = TxtFile.Text
            End If
        Else
            Dim OpnDlg As SaveFileDialog = New SaveFileDialog

            OpnDlg.Filter = "Base Data File|*.kdf"

            If OpnDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                IO.File.Copy(IO.Path.Combine(Application.StartupPath, "Base.kdf"), OpnDlg.FileName, True)

                If System.IO.File.Exists(OpnDlg.FileName) Then
                    TxtFile.Text = OpnDlg.FileName
                    _FileNames = TxtFile.Text
                Else
                    MsgBox("خطا در ساخت فایل")
                End If
            End If
        End If
    End Sub

#End Region

#Region " Form "

    Private Sub FrmInsertDataExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In send mode, the OK button is relabelled for creating a file.
        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            BtnOk.Text = "ساخت فایل"
        End If

        ' Both outcome tables get the same name and caption columns, which the completion handler
        ' fills for each step.
        objTable_Successfull.Columns.Add(_Col_Name)
        objTable_Successfull.Columns.Add(_Col_Caption)

        objTable_Abort.Columns.Add(_Col_Name)
        objTable_Abort.Columns.Add(_Col_Caption)

        LblLevel.Text = 0 & " مرحله از " & System.Enum.GetValues(GetType(ClsGlobal._BaseTables)).LongLength & " مرحله  "
        LblSuccessFull.Text = 0 & " مرحله از " & System.Enum.GetValues(GetType(ClsGlobal._BaseTables)).LongLength & " مرحله با موفقیت انجام شد "
    End Sub

#End Region

End Class
