''' <summary>
''' Lists users in a grid and lets them be added, edited and removed through a FrmInsertUser dialog,
''' saving each change through ClsTbUserAccess. _LoadData fills the grid by searching with the
''' _NoLogged selection for the group held in ClsGlobal._Current_Software. The insert and edit
''' handlers always call _LoadData again, and delete calls it after a successful update, so the grid
''' shows the stored rows. Edit and delete copy the current grid row into the dialog, turning DBNull
''' cells into empty text, and read the dialog back into a ClsTbUserData.InfoTable. The public _Type
''' field, set before the form loads, decides whether the OK button is hidden, relabelled or left as
''' it is for picking a row.
''' </summary>
Public Class FrmUser

    ''' <summary>
    ''' Builds a fresh search filter and replaces the grid's whole data source on each call.
    ''' </summary>
    Public Sub _LoadData()
        Dim _Info As New ClsTbUserData.InfoTable
        _Info._Selection = ClsTbUserData._Selection._NoLogged

        _Info._ID_Group = ClsGlobal._Current_Software


        Dim AccDb As New ClsTbUserAccess
        ' The result of _Search is bound as is, so the column names read by the handlers below
        ' (Family_TbUser, NameK, Pass, ID_Group, ID_TbUser and others) must be present in what it
        ' returns.
        Me.GrdInfo.DataSource = AccDb._Search(_Info)


    End Sub

    Private Sub FrmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Me._LoadData()

        Dim Dd As New ClsDomain(ClsGlobal._Enum._Faraiand, False)

        ' The ID_Group column gets a value list from ClsDomain mapping Id_Domain to Name_Domain,
        ' so the grid shows domain names in place of the stored group ids.
        Me.GrdInfo.RootTable.Columns("ID_Group").ValueList.PopulateValueList(Dd.DefaultView, "Id_Domain", "Name_Domain")
        ' _Type is read only here, so a caller must set it before the form's Load event runs; in
        ' Selection mode the OK button keeps its designer text.
        If Me._Type = ShowForm.View Then
            Me.BtnOk.Visible = False
        ElseIf Me._Type = ShowForm.Modify Then
            Me.BtnOk.Text = "ثبت"
        End If
    End Sub

#Region "FrmShow"
    Enum ShowForm
        Selection = 1
        Modify = 2
        View = 3
    End Enum
    ''' <summary>
    ''' Defaults to Selection when the opener does not set it.
    ''' </summary>
    Public _Type As ShowForm = ShowForm.Selection
#End Region


    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' With no current row the click does nothing and the form stays open; setting DialogResult
        ' on a form shown with ShowDialog closes it and returns OK.
        If Not IsDBNull(Me.GrdInfo.CurrentRow) And Not IsNothing(Me.GrdInfo.CurrentRow) Then

            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        Using newfrm As New FrmInsertUser
        If newfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim userinfo As New ClsTbUserData.InfoTable
            userinfo._Family_TbUser = newfrm.TxtFamily.Text

            userinfo._Name_TbUser = newfrm.TxtName.Text
            userinfo._Namek = newfrm.TxtNamek.Text
            userinfo._Pass = newfrm.TxtPass.Text
            userinfo._Post = newfrm.TxtPost.Text
            ' An unselected combo (SelectedIndex -1) and a null or DBNull SelectedValue both store
            ' group 0.
            If newfrm.CmbTypeUser.SelectedIndex = -1 Then
                userinfo._ID_Group = 0
            ElseIf IsDBNull(newfrm.CmbTypeUser.SelectedValue) Or IsNothing(newfrm.CmbTypeUser.SelectedValue) Then
                userinfo._ID_Group = 0
            Else
                userinfo._ID_Group = newfrm.CmbTypeUser.SelectedValue
            End If

            Dim Accdb As New ClsTbUserAccess
            ' _Insert reports failure by returning -1, and any other value counts as success, so
            ' no message is shown.
            If Accdb._Insert(userinfo) = -1 Then
                MsgBox("خطا در درج اطلاعات كاربر حدید")
            End If
        End If
        End Using

        ' The grid reloads whether the dialog was accepted or cancelled.
        Me._LoadData()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click

        If Not IsDBNull(Me.GrdInfo.CurrentRow) And Not IsNothing(Me.GrdInfo.CurrentRow) Then
            Using newfrm As New FrmInsertUser

            ' Each DBNull cell becomes an empty string so the text boxes are never assigned
            ' DBNull.
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Family_TbUser").Value) Then
                newfrm.TxtFamily.Text = String.Empty
            Else
                newfrm.TxtFamily.Text = Me.GrdInfo.CurrentRow.Cells("Family_TbUser").Value
            End If

            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Name_TbUser").Value) Then
                newfrm.TxtName.Text = String.Empty
            Else
                newfrm.TxtName.Text = Me.GrdInfo.CurrentRow.Cells("Name_TbUser").Value
            End If
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("NameK").Value) Then
                newfrm.TxtNamek.Text = String.Empty
            Else
                newfrm.TxtNamek.Text = Me.GrdInfo.CurrentRow.Cells("NameK").Value
            End If

            ' Both password boxes receive the stored value, so they start out equal when the
            ' dialog opens.
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Pass").Value) Then
                newfrm.TxtPass.Text = String.Empty
                newfrm.TxtPassRepeat.Text = String.Empty
            Else
                newfrm.TxtPass.Text = Me.GrdInfo.CurrentRow.Cells("Pass").Value
                newfrm.TxtPassRepeat.Text = Me.GrdInfo.CurrentRow.Cells("Pass").Value
            End If

            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Post").Value) Then
                newfrm.TxtPost.Text = String.Empty
            Else
                newfrm.TxtPost.Text = Me.GrdInfo.CurrentRow.Cells("Post").Value
            End If
            ' A null group clears the combo, which the read-back below then turns into group 0.
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_Group").Value) Then
                newfrm.CmbTypeUser.SelectedIndex = -1
            Else
                newfrm.CmbTypeUser.SelectedValue = Me.GrdInfo.CurrentRow.Cells("ID_Group").Value
            End If

            If newfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim userinfo As New ClsTbUserData.InfoTable
                userinfo._Family_TbUser = newfrm.TxtFamily.Text
                userinfo._Name_TbUser = newfrm.TxtName.Text
                userinfo._Namek = newfrm.TxtNamek.Text
                userinfo._Pass = newfrm.TxtPass.Text
                userinfo._Post = newfrm.TxtPost.Text
                If newfrm.CmbTypeUser.SelectedIndex = -1 Then
                    userinfo._ID_Group = 0
                ElseIf IsDBNull(newfrm.CmbTypeUser.SelectedValue) Or IsNothing(newfrm.CmbTypeUser.SelectedValue) Then
                    userinfo._ID_Group = 0
                Else
                    userinfo._ID_Group = newfrm.CmbTypeUser.SelectedValue
                End If
                ' The row key is read only after the dialog returns OK; a null key sends -1 as
                ' _ID_TbUser to _Update.
                If IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbUser").Value) Then
                    userinfo._ID_TbUser = -1
                Else
                    userinfo._ID_TbUser = Me.GrdInfo.CurrentRow.Cells("ID_TbUser").Value
                End If


                Dim Accdb As New ClsTbUserAccess
                ' _Update returns a Boolean, and False shows the edit error message.
                If Not Accdb._Update(userinfo) Then
                    MsgBox("خطا در ویرایش اطلاعات كاربر ")
                End If
            End If
            End Using
        Else
            MsgBox("ابتدا یكی از ردیف های جدول را انتخاب كنید")
        End If

        ' Runs on every path, including when no row was selected or the dialog was cancelled.
        Me._LoadData()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        If Not IsDBNull(Me.GrdInfo.CurrentRow) And Not IsNothing(Me.GrdInfo.CurrentRow) Then
            Dim idTbuser As Long

            Using newfrm As New FrmInsertUser
            ' Every field is made read-only, so the dialog only displays the record and acts as a
            ' confirmation step.
            newfrm.TxtFamily.ReadOnly = True
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Family_TbUser").Value) Then
                newfrm.TxtFamily.Text = String.Empty
            Else
                newfrm.TxtFamily.Text = Me.GrdInfo.CurrentRow.Cells("Family_TbUser").Value
            End If
            newfrm.TxtName.ReadOnly = True
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Name_TbUser").Value) Then
                newfrm.TxtName.Text = String.Empty
            Else
                newfrm.TxtName.Text = Me.GrdInfo.CurrentRow.Cells("Name_TbUser").Value
            End If

            newfrm.TxtNamek.ReadOnly = True
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("NameK").Value) Then
                newfrm.TxtNamek.Text = String.Empty
            Else
                newfrm.TxtNamek.Text = Me.GrdInfo.CurrentRow.Cells("NameK").Value
            End If

            newfrm.TxtPass.ReadOnly = True
            newfrm.TxtPassRepeat.ReadOnly = True
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Pass").Value) Then
                newfrm.TxtPass.Text = String.Empty
                newfrm.TxtPassRepeat.Text = String.Empty
            Else
                newfrm.TxtPass.Text = Me.GrdInfo.CurrentRow.Cells("Pass").Value
                newfrm.TxtPassRepeat.Text = Me.GrdInfo.CurrentRow.Cells("Pass").Value
            End If
            newfrm.TxtPost.ReadOnly = True
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("Post").Value) Then
                newfrm.TxtPost.Text = String.Empty
            Else
                newfrm.TxtPost.Text = Me.GrdInfo.CurrentRow.Cells("Post").Value
            End If
            If IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_Group").Value) Then
                newfrm.CmbTypeUser.SelectedIndex = -1
            Else
                newfrm.CmbTypeUser.SelectedValue = Me.GrdInfo.CurrentRow.Cells("ID_Group").Value
            End If
            ' idTbuser stays -1 when the ID_TbUser cell is null.
            idTbuser = -1
            If newfrm.ShowDialog = Windows.Forms.DialogResult.OK Then

                If Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("ID_TbUser").Value) Then
                    idTbuser = Me.GrdInfo.CurrentRow.Cells("ID_TbUser").Value
                End If

                Dim userinfo As New ClsTbUserData.InfoTable
                ' Removal is sent to _Update, not to an insert or delete call; the InfoTable
                ' carries the row key in both _ID_Log_TbUser and _ID_TbUser, and its other fields
                ' stay at their defaults.
                userinfo._ID_Log_TbUser = idTbuser
                userinfo._ID_TbUser = idTbuser

                ' The comparison ignores case, so "ADMIN" or "admin" in NameK both block removal;
                ' the check runs after confirmation and exits before any database call, while the
                ' Using block still disposes the dialog.
                If newfrm.TxtNamek.Text.ToLower = "Admin".ToLower Then
                    MsgBox("کاربر مدیر سیستم قابل حذف شدن نیست", MsgBoxStyle.Critical, "")
                    Exit Sub
                End If
                Dim Accdb As New ClsTbUserAccess
                If Not Accdb._Update(userinfo) Then
                    MsgBox("خطا در حذف اطلاعات كاربر ", MsgBoxStyle.Critical, "")
                    Exit Sub
                End If
                ' Reloads only on success; both early exits leave the grid as it was.
                Me._LoadData()
            End If
            End Using
        Else
            MsgBox("ابتدا یكی از ردیف های جدول را انتخاب كنید")
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Closing without setting DialogResult makes a modal caller's ShowDialog return Cancel.
        Me.Close()
    End Sub
End Class
