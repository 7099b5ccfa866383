''' <summary>
''' Dialog that either adds a new record or edits an existing one, chosen by _Nserial: -1 means
''' insert, and any other value is the ID of the row being edited. BtnOk first runs _Validation,
''' which checks that the code is set, nonzero and not held by another row, and that the name is not
''' blank. Only then does it build an InfoTable and call _Insert or _Update. On success it sets
''' DialogResult to OK and closes; on failure it shows a message and leaves the form open.
''' </summary>
Public Class FrmInsertReshteShoghli
    ''' <summary>
    ''' The caller sets this before showing the form; the default of -1 selects insert mode.
    ''' </summary>
    Public _Nserial As Int64 = -1
#Region "Defualt Method"
    Public Sub _Intialize()
    End Sub
    Public Function _Validation() As Boolean
        Dim _Return As Boolean = True
        If IsDBNull(TxtCode.Value) Or IsNothing(TxtCode.Value) Then
            ErrKhata.SetError(TxtCode, "کد رشته شغلی  انتخاب نشده است")
            _Return = False
        ElseIf TxtCode.Value = 0 Then
            ErrKhata.SetError(TxtCode, "کد رشته شغلی  انتخاب نشده است")
            _Return = False
        Else
            Dim MyInfoSetSearch As New ClsTbReshteShoghliData.InfoTable
            MyInfoSetSearch._Code_TbReshteShoghli = TxtCode.Value
            Dim MyAccessSearch As New ClsTbReshteShoghliAccess
            Dim MyDtSearch As DataTable = MyAccessSearch._Search_ClsTbReshteShoghliData(MyInfoSetSearch, ClsGlobal._TypeDataBase.None, "")
            ' More than one match is always a duplicate; a single match is one only when its ID
            ' differs from _Nserial, so an edited row may keep its own code. Example: code 12
            ' found only on ID 7 passes when _Nserial is 7, but fails when inserting, since "7" <>
            ' "-1".
            If MyDtSearch.Rows.Count > 1 Or (MyDtSearch.Rows.Count = 1 AndAlso Convert.ToString(MyDtSearch.Rows(0)("ID_TbReshteShoghli")) <> Convert.ToString(_Nserial)) Then
                ErrKhata.SetError(TxtCode, " کد رشته شغلی تکراری می باشد")
                _Return = False
            End If
        End If
        ' Checked even after a code error, so every failing field gets its message in one pass.
        If TxtName.Text.Trim = "" Then
            ErrKhata.SetError(TxtName, "عنوان رشته شغلی  انتخاب نشده است")
            _Return = False
        End If
        Return _Return
    End Function
#End Region

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() = True Then
            Dim MyInfoSetNo As New ClsTbReshteShoghliData.InfoTable
            MyInfoSetNo._Code_TbReshteShoghli = TxtCode.Value
            MyInfoSetNo._ID_TbReshteShoghli = _Nserial
            MyInfoSetNo._Name_TbReshteShoghli = TxtName.Text
            If _Nserial = -1 Then
                Dim MyAccess As New ClsTbReshteShoghliAccess
                Dim _Return As Int64 = MyAccess._Insert(MyInfoSetNo, ClsGlobal._TypeDataBase.None, "")
                ' _Insert reports failure as -1.
                If _Return = -1L Then
                    MsgBox("عدم ثبت اطلاعات", MsgBoxStyle.Critical, "")
                    Exit Sub
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Else
                Dim MyAccess As New ClsTbReshteShoghliAccess
                Dim _Return As Boolean = MyAccess._Update(MyInfoSetNo, ClsGlobal._TypeDataBase.None, "")
                If _Return = True Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    MsgBox("عدم ثبت اطلاعات", MsgBoxStyle.Critical, "")
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
