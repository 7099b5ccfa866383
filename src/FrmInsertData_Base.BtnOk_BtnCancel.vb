Partial Public Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Closing asks for confirmation only while an import is running.
        If BgwRec.IsBusy Then
            If MsgBox("آیا می خواهید عملیات انتقال اطلاعات را متوقف نمایید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                ' CancelAsync only requests a stop; the form closes right after, without waiting
                ' for the worker to finish.
                BgwRec.CancelAsync()
                BtnOk.Enabled = True
                BtnSelect.Enabled = True
                TxtFile.ReadOnly = False
                _Cancel = True
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If IO.File.Exists(TxtFile.Text) Then
            ' Without rows in grdinfo, the import goes ahead only for the Customer table and for
            ' GroookoCore, the empty stage the chain starts from (the grid is filled from the next
            ' stage on); otherwise the click does nothing and shows no message.
            If grdinfo.RowCount > 0 Or _Current_Tables = ClsGlobal._BaseTables.Customer Or _Current_Tables = ClsGlobal._BaseTables.GroookoCore Then
                Dim Sheets_List As New System.Collections.Generic.List(Of String)
                _FindSheets(Sheets_List)
                If BgwRec.IsBusy Then
                    MsgBox("فرآیند انتقال اطلاعات دیگری در حال اجراست", MsgBoxStyle.Critical, "هشدار")
                Else
                    ' The controls are locked before the worker starts so the chosen file cannot
                    ' be changed during the import.
                    BtnOk.Enabled = False
                    BtnSelect.Enabled = False
                    TxtFile.ReadOnly = True
                    ' The worker starts only when _Update_File returns True.
                    If _Update_File() Then
                        BgwRec.RunWorkerAsync()
                    Else
                        BtnOk.Enabled = True
                        BtnSelect.Enabled = True
                        TxtFile.ReadOnly = False
                        MsgBox("دوباره سعی بفرمایید")
                    End If
                End If
            End If
        Else
            MsgBox("فایل انتخاب شده وجود ندارد", MsgBoxStyle.Critical, "هشدار")
        End If
    End Sub

End Class
