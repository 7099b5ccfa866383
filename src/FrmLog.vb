''' <summary>
''' The log-in dialog. The user name and password are looked up in the user table (Tb17) through
''' ClsTbUserAccess, among the users of the current software that are not deleted. On a match
''' _CurrentUser is set and the dialog closes with OK; otherwise the user is told and the dialog
''' stays open.
''' </summary>
Public Class FrmLog

#Region "Public Function"

    ''' <summary>
    ''' Brings the current database up to this program's version through FrmUpdateDataBase. The
    ''' version stored as parameter type 39 (written by FrmUpdateDataBase after a full run) is
    ''' compared with the program's own, packed the same way (major*1000000 + minor*10000 + build*100
    ''' + revision). With _Var_Force the update runs even when the stored version is current.
    ''' Returns True when the database is current or the update dialog closed with OK.
    ''' </summary>
    Public Shared Function _UpdateDataBase(ByVal _Var_Force As Boolean) As Boolean
        Dim _Var_Version() As String = My.Application.Info.Version.ToString.Split(CChar("."))
        Dim _Var_Current As Double = CDbl(_Var_Version(0)) * 1000000 + CDbl(_Var_Version(1)) * 10000 + CDbl(_Var_Version(2)) * 100 + CDbl(_Var_Version(3))

        If Not _Var_Force Then
            Dim _Info As New ClsParameter.InfoTable
            _Info._Type_TbPara = 39
            If ClsGlobal._CurrentMantaghe > 0 Then
                _Info._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe)
            End If
            Dim _DtPar As ClsParameter = New ClsParameterAccess()._Search(_Info, ClsGlobal._TypeDataBase.None, "")
            ' The highest stored version counts; a missing or empty value means never updated.
            Dim _Var_Stored As Double = 0
            For Each _Row As DataRow In _DtPar.Rows
                If Not IsDBNull(_Row("Value_TbPara")) AndAlso Val(_Row("Value_TbPara")) > _Var_Stored Then
                    _Var_Stored = Val(_Row("Value_TbPara"))
                End If
            Next
            If _Var_Stored >= _Var_Current Then
                Return True
            End If
        End If

        Dim Frm As New FrmUpdateDataBase
        Frm._Var_Type_DataBase = ClsGlobal._Current_DataBase
        Frm.StartPosition = FormStartPosition.CenterScreen
        Return Frm.ShowDialog() = Windows.Forms.DialogResult.OK
    End Function

    ''' <summary>
    ''' Every empty field is marked, not just the first.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim Valid As Boolean = True
        Err.Clear()
        If TxtUserName.Text.Trim = String.Empty Then
            Err.SetError(TxtUserName, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "نام كاربری", ""))
            Valid = False
        End If
        If TxtPassword.Text = String.Empty Then
            Err.SetError(TxtPassword, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "رمز عبور", ""))
            Valid = False
        End If
        Return Valid
    End Function

#End Region

#Region "Event"

    Private Sub FrmLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tables are brought to this version before any user is read from them.
        If Not _UpdateDataBase(False) Then
            MsgBox("به روز رسانی بانک اطلاعاتی با مشکل مواجه شد", MsgBoxStyle.Critical, "هشدار")
        End If
        TxtUserName.Text = String.Empty
        TxtPassword.Text = String.Empty
        ' A new database holds no user yet: the first one is defined here, as FrmUser defines one.
        Dim _Info_All As New ClsTbUserData.InfoTable
        _Info_All._Selection = ClsTbUserData._Selection._NoLogged
        If New ClsTbUserAccess()._Search(_Info_All).Rows.Count = 0 Then
            Dim _Frm_User As New FrmInsertUser
            If _Frm_User.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim _Info_User As New ClsTbUserData.InfoTable
                _Info_User._Family_TbUser = _Frm_User.TxtFamily.Text
                _Info_User._Name_TbUser = _Frm_User.TxtName.Text
                _Info_User._Namek = _Frm_User.TxtNamek.Text
                _Info_User._Pass = _Frm_User.TxtPass.Text
                _Info_User._Post = _Frm_User.TxtPost.Text
                _Info_User._ID_Group = ClsGlobal._Current_Software
                If New ClsTbUserAccess()._Insert(_Info_User) = -1 Then
                    MsgBox("خطا در درج اطلاعات كاربر حدید")
                End If
                TxtUserName.Text = _Info_User._Namek
            End If
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Not _Validation() Then Exit Sub

        ' Deleted users (Col844 set) are left out, as in FrmUser; the users belong to the current
        ' software, as in FrmMain._Write_Parameter_Calculate.
        Dim _Info As New ClsTbUserData.InfoTable
        _Info._Selection = ClsTbUserData._Selection._NoLogged
        _Info._Namek = TxtUserName.Text.Trim
        _Info._Pass = TxtPassword.Text
        _Info._ID_Group = ClsGlobal._Current_Software

        Dim _Dt As ClsTbUserData = New ClsTbUserAccess()._Search(_Info)

        ' The database may compare text without regard to case, so the password read back is
        ' compared again here exactly as typed.
        Dim _User As DataRow = Nothing
        For Each _Row As DataRow In _Dt.Rows
            If Not IsDBNull(_Row(ClsTbUserData._ID_TbUser)) AndAlso Not IsDBNull(_Row(ClsTbUserData._Pass)) _
               AndAlso String.Equals(CStr(_Row(ClsTbUserData._Pass)), TxtPassword.Text, StringComparison.Ordinal) Then
                _User = _Row
                Exit For
            End If
        Next

        If IsNothing(_User) Then
            MsgBox("نام كاربری یا رمز عبور اشتباه است", MsgBoxStyle.Critical, "خطا در ورود")
            TxtPassword.Text = String.Empty
            TxtPassword.Focus()
            Exit Sub
        End If

        ClsGlobal._CurrentUser = CLng(_User(ClsTbUserData._ID_TbUser))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

End Class
