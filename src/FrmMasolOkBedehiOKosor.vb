''' <summary>
''' Lets the user view and edit a grid of records with name, post and type fields, stored through
''' ClsTbMasolOkBedehiOKosorAccess. On load the Type column's lookup list is filled first, then the
''' grid is bound to a search result. The New, Edit and Delete buttons each change one record right
''' away and reload the grid on success. The Ok button instead rewrites the whole table from the
''' grid's current rows.
''' </summary>
Public Class FrmMasolOkBedehiOKosor

    ''' <summary>
    ''' Fills the Type column's value list from the ClsDomain rows, using Id_Domain as the stored
    ''' value and Name_Domain as the shown text, so the grid shows names for stored type ids.
    ''' </summary>
    Sub _Intialize()
        Dim Obj As New ClsDomain(ClsGlobal._Enum._TypeMasolBedhiOKosor, False)
        GrdInfo.RootTable.Columns("Type").ValueList.PopulateValueList(Obj.DefaultView, "Id_Domain", "Name_Domain")
    End Sub
    ''' <summary>
    ''' Rebinds the grid to a search run with a freshly created infoTable as the filter. Every
    ''' handler calls this after a change, so any edits not yet saved in the grid are replaced by
    ''' what the store returns.
    ''' </summary>
    Sub _loadData()
        GrdInfo.DataSource = New ClsTbMasolOkBedehiOKosorAccess()._Search(New ClsTbMasolOkBedehiOKosorData.infoTable)
    End Sub
    Private Sub FrmSystemParameter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the data load so that the Type value list already exists when the rows are
        ' bound.
        Me._Intialize()
        Me._loadData()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim _AccessData As New ClsTbMasolOkBedehiOKosorAccess
        ' Deletes every stored record before re-inserting the grid rows one by one. If this
        ' returns False, nothing is inserted, no message is shown, and the grid is simply
        ' reloaded.
        Dim Bl As Boolean = _AccessData._Delete_All()
        If Bl Then
            ' Starts at 0 rather than -1, so an empty grid skips the loop and still counts as
            ' success, with i equal to RecordCount at 0.
            Dim Id As Long = 0

            Dim i As Integer = 0
            ' Stops at the first insert that returns -1. For example, with 3 rows where the second
            ' insert fails, the loop ends with i = 2 and Id = -1. The first row stays stored and
            ' the third is never inserted.
            While Not Id = -1 And i < Me.GrdInfo.RecordCount
                Dim info As New ClsTbMasolOkBedehiOKosorData.infoTable
                Dim Row As Janus.Windows.GridEX.GridEXRow = Me.GrdInfo.GetRow(i)
                ' DBNull cells leave the matching infoTable field at its default value.
                If Not IsDBNull(Row.Cells("Name_Family").Value) Then
                    info._Name_Family = CStr(Row.Cells("Name_Family").Value)
                End If
                If Not IsDBNull(Row.Cells("Post").Value) Then
                    info._Post = CStr(Row.Cells("Post").Value)
                End If
                If Not IsDBNull(Row.Cells("Type").Value) Then
                    info._Type = CInt(Row.Cells("Type").Value)
                End If
                Dim AccessData As New ClsTbMasolOkBedehiOKosorAccess
                Id = AccessData._Insert(info)
                Row = Nothing
                i += 1
            End While
            ' Success needs both the last insert to return something other than -1 and every row
            ' to have been visited.
            If Not Id = -1 And i = Me.GrdInfo.RecordCount Then
                MsgBox("ثبت اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")
            Else
                MsgBox("ثبت اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "")
            End If

        End If
        Me._loadData()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()

    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        Dim Frm As New FrmInsertMasolBedhiOKosor
        Frm._Intialize()
        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Info As New ClsTbMasolOkBedehiOKosorData.infoTable
            Info._Name_Family = Frm.TxtName_Family.Text
            Info._Post = Frm.TxtPost.Text
            ' The type is set only when an item is selected and its value is not DBNull. Otherwise
            ' Info._Type keeps its default.
            If Not Frm.CmbType.SelectedIndex = -1 Then
                If Not IsDBNull(Frm.CmbType.SelectedValue) Then
                    Info._Type = CInt(Frm.CmbType.SelectedValue)
                End If
            End If
            Dim AccessData As New ClsTbMasolOkBedehiOKosorAccess
            ' _Insert returns -1 on failure, the same signal the Ok handler checks.
            If AccessData._Insert(Info) = -1 Then
                MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج اطلاعات")
            Else
                Me._loadData()
            End If
        End If

    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
        ' Requires a current row whose ID cell holds a value, since that ID is what identifies the
        ' record to update.
        If Not IsDBNull(Me.GrdInfo.CurrentRow) And Not IsNothing(Me.GrdInfo.CurrentRow) AndAlso (Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value) And Not IsNothing(Me.GrdInfo.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)) Then
            Dim Frm As New FrmInsertMasolBedhiOKosor
            Frm._Intialize()
            ' Prefills the dialog from the current row, skipping DBNull cells so the controls keep
            ' their initial state.
            If Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("Name_Family").Value) Then
                Frm.TxtName_Family.Text = CStr(Me.GrdInfo.CurrentRow.Cells("Name_Family").Value)
            End If
            If Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("Post").Value) Then
                Frm.TxtPost.Text = CStr(Me.GrdInfo.CurrentRow.Cells("Post").Value)
            End If
            If Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("Type").Value) Then
                Frm.CmbType.SelectedValue = Me.GrdInfo.CurrentRow.Cells("Type").Value
            End If
            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Info As New ClsTbMasolOkBedehiOKosorData.infoTable
                Info._Name_Family = Frm.TxtName_Family.Text
                Info._Post = Frm.TxtPost.Text
                If Not Frm.CmbType.SelectedIndex = -1 Then
                    If Not IsDBNull(Frm.CmbType.SelectedValue) Then
                        Info._Type = CInt(Frm.CmbType.SelectedValue)
                    End If
                End If

                ' Copies the row's ID into Info so _Update knows which stored record to change.
                If Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value) Then
                    Info._ID_TbMasolOkBedehiOKosor = CLng(Me.GrdInfo.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)
                End If
                Dim AccessData As New ClsTbMasolOkBedehiOKosorAccess
                ' _Update and _Delete return a Boolean, unlike _Insert, which returns an id where
                ' -1 means failure.
                If Not AccessData._Update(Info) Then
                    MsgBox("ویرایش اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در ویرایش اطلاعات")
                Else
                    Me._loadData()
                End If
            End If
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        If Not IsDBNull(Me.GrdInfo.CurrentRow) And Not IsNothing(Me.GrdInfo.CurrentRow) AndAlso (Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value) And Not IsNothing(Me.GrdInfo.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)) Then
            Dim AccessData As New ClsTbMasolOkBedehiOKosorAccess
            ' Deletes only the current row's record by its ID. The grid is reloaded only when the
            ' delete succeeds.
            If Not AccessData._Delete(CLng(Me.GrdInfo.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)) Then
                MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در حذف اطلاعات")
            Else
                Me._loadData()
            End If
        End If
    End Sub

End Class
