''' <summary>
''' Adds or changes one post (Tb40) and saves it itself through ClsTbPostAccess; FrmPost only
''' reloads its grid after OK. _Nserial is the ID_TbPost of the post being changed, 0 for a new one.
''' </summary>
Public Class FrmInsertPost

    ''' <summary>
    ''' ID_TbPost of the edited post; 0 inserts a new post.
    ''' </summary>
    Public _Nserial As Long = 0

    ''' <summary>
    ''' Empties the fields for a new post. Callers set _Nserial and the fields after this for an edit.
    ''' </summary>
    Public Sub _Intialize()
        _Nserial = 0
        TxtCode.Text = String.Empty
        TxtName.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Same rules as FrmPost._Validation: a code above 0 that no other post uses, and a title.
    ''' Every failing field is marked.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim Valid As Boolean = True
        Err.Clear()
        If TxtCode.Text.Trim = String.Empty Or Not IsNumeric(TxtCode.Text.Trim) Then
            Err.SetError(TxtCode, " پست  انتخاب نشده است")
            Valid = False
        ElseIf CLng(TxtCode.Text.Trim) <= 0 Or CLng(TxtCode.Text.Trim) > Integer.MaxValue Then
            Err.SetError(TxtCode, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Valid = False
        Else
            Dim InfoX As New ClsTbPostData.InfoTable
            InfoX._Code_TbPost = CInt(TxtCode.Text.Trim)
            Dim _Dt As ClsTbPostData = New ClsTbPostAccess()._Search_ClsTbPostData(InfoX, ClsGlobal._TypeDataBase.None, "")
            ' The post being edited may hold the code itself; any other post with it is a repeat.
            For Each _Row As DataRow In _Dt.Rows
                If IsDBNull(_Row("ID_TbPost")) OrElse CLng(_Row("ID_TbPost")) <> _Nserial Then
                    Err.SetError(TxtCode, " کد پست تکراری می باشد")
                    Valid = False
                    Exit For
                End If
            Next
        End If
        If TxtName.Text.Trim = String.Empty Then
            Err.SetError(TxtName, " عنوان پست  انتخاب نشده است")
            Valid = False
        End If
        Return Valid
    End Function

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Not _Validation() Then Exit Sub

        Dim _Info As New ClsTbPostData.InfoTable
        _Info._Code_TbPost = CInt(TxtCode.Text.Trim)
        _Info._Name_TbPost = TxtName.Text.Trim
        _Info._ID_TbPost = _Nserial

        Dim ObjAccess As New ClsTbPostAccess
        If _Nserial = 0 Then
            ' _Insert signals failure with -1.
            If ObjAccess._Insert(_Info, ClsGlobal._TypeDataBase.None, "") = -1 Then
                MsgBox("عدم ثبت تغییرات", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
        Else
            If ObjAccess._Update(_Info, ClsGlobal._TypeDataBase.None, "") = False Then
                MsgBox("عدم ثبت تغییرات", MsgBoxStyle.Critical, "")
                Exit Sub
            End If
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmInsertPost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _Nserial = 0 Then
            Me.Text = "درج پست"
        Else
            Me.Text = "ویرایش پست"
        End If
    End Sub

End Class
