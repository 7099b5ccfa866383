''' <summary>
''' Loads and saves this form's connection settings as parameter rows for the current region and
''' user. On load, one _Search fetches the parameter table, and a DataView is refiltered for each
''' Type_TbPara value to fill the controls. On OK, a fresh search decides for each setting whether
''' to insert or update a row. Only when every write succeeds are the values copied into shared
''' fields of ClsGlobal and ClsDataBase and the form closed. The integrated-security checkbox also
''' pushes its state into ClsDataBase as soon as it changes.
''' </summary>
Public Class FrmConnectPajohesh

    Private Sub FrmConnectPajohesh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Param As New ClsParameter.InfoTable
        Param._Id_TbMantaghe = _CurrentMantaghe
        Param._Id_TbUser = _CurrentUser

        Dim tblParam As ClsParameter
        Dim _AccessParam As New ClsParameterAccess
        tblParam = _AccessParam._Search(Param, ClsGlobal._TypeDataBase.None, "")

        Dim dv As DataView = New DataView
        dv.Table = tblParam

        ' Each setting is applied only when exactly one row matches its type and the current
        ' region and its value is not null; zero or duplicate matches leave the control in its
        ' designed state.
        dv.RowFilter = "Type_TbPara=" & 57 & " and Id_TbMantaghe=" & _CurrentMantaghe
        If dv.Count = 1 Then
            If Not IsDBNull(dv.Item(0).Item("Value_TbPara")) Then
                ' A stored value of "False" clears the box, and any other value checks it.
                CkbConnectPrs.Checked = IIf(IsDBNull(dv.Item(0).Item("Type_TbPara")), False, IIf(dv.Item(0).Item("Value_TbPara") = "False", False, True))
            End If
        End If
        dv.RowFilter = "Type_TbPara=" & 54 & " and Id_TbMantaghe=" & _CurrentMantaghe
        If dv.Count = 1 Then
            If Not IsDBNull(dv.Item(0).Item("Value_TbPara")) Then
                TxtServerName.Text = dv.Item(0).Item("Value_TbPara")
            End If
        End If
        dv.RowFilter = "Type_TbPara=" & 55 & " and Id_TbMantaghe=" & _CurrentMantaghe
        If dv.Count = 1 Then
            If Not IsDBNull(dv.Item(0).Item("Value_TbPara")) Then
                TxtUserName.Text = dv.Item(0).Item("Value_TbPara")
            End If
        End If
        dv.RowFilter = "Type_TbPara=" & 56 & " and Id_TbMantaghe=" & _CurrentMantaghe
        If dv.Count = 1 Then
            If Not IsDBNull(dv.Item(0).Item("Value_TbPara")) Then
                TxtPassword.Text = dv.Item(0).Item("Value_TbPara")
            End If
        End If
        dv.RowFilter = "Type_TbPara=" & 239 & " and Id_TbMantaghe=" & _CurrentMantaghe
        If dv.Count = 1 Then
            If Not IsDBNull(dv.Item(0).Item("Value_TbPara")) Then
                ' Only the exact text "True" checks the box. Setting Checked raises
                ' CkbIntegratedSecurity_CheckedChanged when the state changes, which also writes
                ' ClsDataBase._IntegratedSecurity_Read.
                CkbIntegratedSecurity.Checked = (dv.Item(0).Item("Value_TbPara") = "True")
            End If
        End If
        ' These are set here because the change handler does not fire when the box keeps its
        ' initial state.
        TxtPassword.Enabled = Not CkbIntegratedSecurity.Checked
        TxtUserName.Enabled = Not CkbIntegratedSecurity.Checked
    End Sub

    ''' <summary>
    ''' Every setting uses the same insert-or-update pattern. With no matching row, it calls
    ''' _Insert, and a result of -1 marks failure. Otherwise it calls _Update with the first
    ''' matching row's Id_TbPara, and a False result marks failure. A failure only clears Key; later
    ''' writes still run and earlier ones are not undone.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim Param As ClsParameter.InfoTable
        Dim tblParam As ClsParameter
        Dim dv As DataView
        Dim Key As Boolean = True

        Param = New ClsParameter.InfoTable
        Param._Id_TbMantaghe = _CurrentMantaghe
        Param._Id_TbUser = _CurrentUser
        Dim _AccessParam As New ClsParameterAccess
        ' A fresh search makes the insert-or-update choice reflect the table as it is at save
        ' time, not when the form opened.
        tblParam = _AccessParam._Search(Param, ClsGlobal._TypeDataBase.None, "")

        dv = New DataView
        dv.Table = tblParam

        If CkbConnectPrs.Checked Then

            dv.RowFilter = "Type_TbPara=" & 57 & " and Id_TbMantaghe=" & _CurrentMantaghe
            ' The same Param object is reused for every write, and each block sets _Type_TbPara
            ' and _Value_TbPara before saving.
            Param._Type_TbPara = 57
            Param._Value_TbPara = True
            If dv.Count = 0 Then
                Dim Acc As New ClsParameterAccess
                If Acc._Insert(Param, ClsGlobal._TypeDataBase.None, "") = -1 Then
                    Key = False
                End If
            Else
                ' A matching row whose Id_TbPara is null is skipped without writing anything and
                ' without clearing Key.
                If Not IsDBNull(dv.Item(0).Item("Id_TbPara")) Then
                    Param._Id_TbPara = dv.Item(0).Item("Id_TbPara")
                    Param._Id_TbUser = _CurrentUser
                    Dim Acc As New ClsParameterAccess
                    If Not Acc._Update(Param, ClsGlobal._TypeDataBase.None, "") Then
                        Key = False
                    End If
                End If
            End If

            dv.RowFilter = "Type_TbPara=" & 54 & " and Id_TbMantaghe=" & _CurrentMantaghe
            Param._Type_TbPara = 54
            Param._Value_TbPara = TxtServerName.Text
            If dv.Count = 0 Then
                Dim Acc As New ClsParameterAccess
                If Acc._Insert(Param, ClsGlobal._TypeDataBase.None, "") = -1 Then
                    Key = False
                End If
            Else
                If Not IsDBNull(dv.Item(0).Item("Id_TbPara")) Then
                    Param._Id_TbPara = dv.Item(0).Item("Id_TbPara")
                    Dim Acc As New ClsParameterAccess
                    If Not Acc._Update(Param, ClsGlobal._TypeDataBase.None, "") Then
                        Key = False
                    End If
                End If
            End If

            dv.RowFilter = "Type_TbPara=" & 239 & " and Id_TbMantaghe=" & _CurrentMantaghe
            Param._Type_TbPara = 239
            Param._Value_TbPara = CkbIntegratedSecurity.Checked
            If dv.Count = 0 Then
                Dim Acc As New ClsParameterAccess
                If Acc._Insert(Param, ClsGlobal._TypeDataBase.None, "") = -1 Then
                    Key = False
                End If
            Else
                If Not IsDBNull(dv.Item(0).Item("Id_TbPara")) Then
                    Param._Id_TbPara = dv.Item(0).Item("Id_TbPara")
                    Dim Acc As New ClsParameterAccess
                    If Not Acc._Update(Param, ClsGlobal._TypeDataBase.None, "") Then
                        Key = False
                    End If
                End If
            End If
            ' With integrated security on, the user name and password rows are not written, so any
            ' values already stored stay in the table.
            If CkbIntegratedSecurity.Checked = False Then
                dv.RowFilter = "Type_TbPara=" & 55 & " and Id_TbMantaghe=" & _CurrentMantaghe
                Param._Type_TbPara = 55
                Param._Value_TbPara = TxtUserName.Text
                If dv.Count = 0 Then
                    Dim Acc As New ClsParameterAccess
                    If Acc._Insert(Param, ClsGlobal._TypeDataBase.None, "") = -1 Then
                        Key = False
                    End If
                Else
                    If Not IsDBNull(dv.Item(0).Item("Id_TbPara")) Then
                        Param._Id_TbPara = dv.Item(0).Item("Id_TbPara")
                        Dim Acc As New ClsParameterAccess
                        If Not Acc._Update(Param, ClsGlobal._TypeDataBase.None, "") Then
                            Key = False
                        End If
                    End If
                End If

                dv.RowFilter = "Type_TbPara=" & 56 & " and Id_TbMantaghe=" & _CurrentMantaghe
                Param._Type_TbPara = 56
                Param._Value_TbPara = TxtPassword.Text
                If dv.Count = 0 Then
                    Dim Acc As New ClsParameterAccess
                    If Acc._Insert(Param, ClsGlobal._TypeDataBase.None, "") = -1 Then
                        Key = False
                    End If
                Else
                    If Not IsDBNull(dv.Item(0).Item("Id_TbPara")) Then
                        Param._Id_TbPara = dv.Item(0).Item("Id_TbPara")
                        Dim Acc As New ClsParameterAccess
                        If Not Acc._Update(Param, ClsGlobal._TypeDataBase.None, "") Then
                            Key = False
                        End If
                    End If
                End If
            End If

        Else
            ' When the connection box is unchecked, only the type-57 row is saved, as False; the
            ' server, security and credential rows are left untouched.
            dv.RowFilter = "Type_TbPara=" & 57 & " and Id_TbMantaghe=" & _CurrentMantaghe
            Param._Type_TbPara = 57
            Param._Value_TbPara = False
            If dv.Count = 0 Then
                Dim Acc As New ClsParameterAccess
                If Acc._Insert(Param, ClsGlobal._TypeDataBase.None, "") = -1 Then
                    Key = False
                End If
            Else
                If Not IsDBNull(dv.Item(0).Item("Id_TbPara")) Then
                    Param._Id_TbPara = dv.Item(0).Item("Id_TbPara")
                    Dim Acc As New ClsParameterAccess
                    If Not Acc._Update(Param, ClsGlobal._TypeDataBase.None, "") Then
                        Key = False
                    End If
                End If
            End If

        End If

        ' Shared state changes only if every write succeeded. On failure the form stays open and
        ' shows an error message box, so the user can press OK again.
        If Key = True Then
            ClsGlobal._IsConnectPajohesh = CkbConnectPrs.Checked
            If CkbConnectPrs.Checked Then
                ClsDataBase._DataSource_read = TxtServerName.Text
                ' Under integrated security, the existing _User_Read and _Password_Read values are
                ' left unchanged.
                If CkbIntegratedSecurity.Checked = False Then
                    ClsDataBase._User_Read = TxtUserName.Text
                    ClsDataBase._Password_Read = TxtPassword.Text
                End If
            End If
            Me.Close()
        Else
            MessageBox.Show("ثبت اطلاعات با مشكل مواجه شد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub CkbConnectPrs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbConnectPrs.CheckedChanged
        ' The group holding the connection fields is enabled only while the connection box is
        ' checked.
        GrpConnectPrs.Enabled = CkbConnectPrs.Checked
    End Sub

    Private Sub CkbIntegratedSecurity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbIntegratedSecurity.CheckedChanged
        TxtPassword.Enabled = Not CkbIntegratedSecurity.Checked
        TxtUserName.Enabled = Not CkbIntegratedSecurity.Checked
        ' This is pushed to ClsDataBase at once, so the flag changes even if the form is closed
        ' without pressing OK, unlike the shared values set in BtnOk_Click.
        ClsDataBase._IntegratedSecurity_Read = CkbIntegratedSecurity.Checked
    End Sub
End Class
