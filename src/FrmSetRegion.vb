''' <summary>
''' Lets the user choose a region once and saves it as a parameter record of type 36. On load,
''' _Intialize fills the combo from the region domain table and locks the combo when a record of
''' that type already exists. BtnOk_Click checks the parameter table again, so a record saved after
''' the form opened is kept instead of duplicated. When the combo is locked, OK does nothing and the
''' dialog stays open.
''' </summary>
Public Class FrmSetRegion

    Public Sub _Intialize()

        ' The DataView wraps the domain table so the list can be sorted by name without changing
        ' the source table.
        Dim Dv As DataView
        Dv = New DataView
        Dv.Table = New ClsDomain(ClsGlobal._Enum._Manategh, False)
        Dv.Sort = "Name_Domain"
        CmbRegion.DataSource = Dv
        CmbRegion.ValueMember = "Id_Domain"
        CmbRegion.DisplayMember = "Name_Domain"

        Dim Info_TbPara As New ClsParameter.InfoTable
        Dim Dt_TbPara As ClsParameter

        ' Type 36 is the key used by every search and insert in this form; the combo is locked
        ' when any row of that type is present.
        Info_TbPara._Type_TbPara = 36
        With New ClsParameterAccess
            Dt_TbPara = ._Search(Info_TbPara, ClsGlobal._TypeDataBase.Parameter, "")
        End With
        If Dt_TbPara.Rows.Count <> 0 Then
            CmbRegion.ReadOnly = True
        Else
            CmbRegion.ReadOnly = False
        End If

    End Sub


    Private Sub FrmSetRegion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Intialize()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' A locked combo means the region was already set at load, so the click is ignored.
        If CmbRegion.ReadOnly = False Then
            Dim Info_TbPara As New ClsParameter.InfoTable
            Dim Dt_TbPara As ClsParameter
            Info_TbPara._Type_TbPara = 36
            With New ClsParameterAccess
                Dt_TbPara = ._Search(Info_TbPara, ClsGlobal._TypeDataBase.Parameter, "")
            End With

            If Dt_TbPara.Rows.Count <> 0 Then
                Dim i As Integer
                ' The loop starts at 1, so the first row is kept as the stored region and every
                ' later row of type 36 is deleted.
                For i = 1 To Dt_TbPara.Rows.Count - 1
                    If IsDBNull(Dt_TbPara.Rows(i).Item("Id_TbPara")) = False Then
                        With New ClsParameterAccess
                            ._Delete(CLng(Dt_TbPara.Rows(i).Item("Id_TbPara")), ClsGlobal._TypeDataBase.Parameter, "")
                        End With
                    End If
                Next
                ' If the kept row has no value, no message is shown and the dialog stays open.
                If IsDBNull(Dt_TbPara.Rows(0).Item("Value_TbPara")) = False Then

                    MsgBox(" تنظیمات مورد نظر برای  با کد منطقه " & Dt_TbPara.Rows(0).Item("Value_TbPara") & " ثبت گردیده است . " & _
                           "چنانچه کد مذکور با کد منطقه شما همخوانی ندارد با پشتیبان سیستم تماس بگیرید" & ControlChars.Cr & _
                           " زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & ControlChars.Cr & _
                           " ساعت تماس از 9 تا 16", MsgBoxStyle.Information, "")

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If


            ElseIf Dt_TbPara.Rows.Count = 0 Then
                ' SelectedValue can be Nothing or DBNull when nothing is selected or the list is
                ' empty.
                If CmbRegion.SelectedValue Is Nothing OrElse IsDBNull(CmbRegion.SelectedValue) Then
                    MsgBox(" لطفا منطقه خود را انتخاب نمایید. ", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                Info_TbPara._Type_TbPara = 36
                Info_TbPara._Value_TbPara = CmbRegion.SelectedValue
                ' The selected Id_Domain is stored both as the record's value and as its region
                ' id.
                Info_TbPara._Id_TbMantaghe = CmbRegion.SelectedValue
                Info_TbPara._Relation_TbPara = 0
                Info_TbPara._Update_Relation_TbPara = ClsGlobal._Updated._Yes

                ' Answering No leaves the form open and saves nothing.
                If MsgBox("در صورت انتخاب نادرست ، ارتباط با سیستم پژوهش برقرار نخواهد شد .آیا مطمئن هستید که منطقه خود را درست انتخاب نموده اید؟ ", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                    Dim Result As Long
                    With New ClsParameterAccess
                        Result = ._Insert(Info_TbPara, ClsGlobal._TypeDataBase.Parameter, "")
                    End With

                    ' An _Insert result of -1 is treated as a failed save; the form stays open so
                    ' the user can retry.
                    If Result = -1 Then
                        MsgBox(" در ثبت اطلاعات خطا رخ داد . دوباره سعی نمایید. ", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

            End If
        End If
    End Sub

End Class
