''' <summary>
''' Form that saves a notice-issue request for one record. On OK it searches by code and the current
''' date, then inserts the request if nothing matches and updates it otherwise. It reports the
''' outcome in a message box and closes with OK only on success. On load, the Enteghal type locks
''' the identity text fields.
''' </summary>
Public Class FrmEblagh
    ''' <summary>
    ''' Copied into _ID_TbPrs on save.
    ''' </summary>
    Private NSerial_Prs As Long
    Public _Type As _TypeForm = _TypeForm.None
    Public Enum _TypeForm
        None = 0
        Enteghal = 1
    End Enum

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        Dim _Bool As Boolean = True
        Dim _Class As New ClsEblaghAccess
        Dim _Row As New ClsEblaghData.InfoTable

        _Row._Code = TxtCode.Text
        _Row._DtSodor = ClsGlobal._CurrentDate
        ' The search row holds only code and current date at this point, so those two fields alone
        ' decide insert versus update.
        Dim _DT As ClsEblaghData = _Class._Search(_Row)

        _Row._DtStart = TxtDtStart.Text
        _Row._ID_TbPrs = NSerial_Prs
        _Row._Maghta = CmbVahed.Text
        _Row._PostGhabl = CmbPostGhabl.Text
        _Row._PostJadid = CmbPostJadid.Text
        'CmbStatusJadid sits in the previous-status group and CmbStatusGhabl in the new-status group
        _Row._StatusGhabl = CmbStatusJadid.Text
        _Row._StatusJadid = CmbStatusGhabl.Text
        ' An _Insert result of -1 counts as failure, while _Update signals failure by returning
        ' False.
        If _DT.Rows.Count = 0 Then
            If _Class._Insert(_Row) = -1 Then
                _Bool = False
                MsgBox("ثبت درخواست صدور ابلاغ با موفقیت انجام نشد", MsgBoxStyle.Information, "عملیات ناموفق")
            End If
        Else
            If _Class._Update(_Row) = False Then
                MsgBox("ثبت درخواست صدور ابلاغ با موفقیت انجام نشد", MsgBoxStyle.Information, "عملیات ناموفق")
                _Bool = False
            End If

        End If
        ' On failure the form stays open so the user can retry.
        If _Bool = True Then
            MsgBox("ثبت درخواست صدور ابلاغ با موفقیت انجام شد", MsgBoxStyle.Information, "عملیات موفق")
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub FrmEblagh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With None, every field stays editable.
        Select Case _Type
            Case _TypeForm.Enteghal
                TxtCode.ReadOnly = True
                TxtFamily.ReadOnly = True
                TxtMadrak.ReadOnly = True
                TxtName.ReadOnly = True
                TxtReshteMadrak.ReadOnly = True

        End Select
    End Sub
End Class
