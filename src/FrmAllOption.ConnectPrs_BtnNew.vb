' Handles the connection-settings controls and the New command of the options form. Two checkboxes
' decide whether the connection group is enabled. The check button tests the typed server
' credentials, and the integrated-security box disables the credential fields and records the
' choice on ClsDataBase. The New command finds the focused grid, opens the matching insert dialog,
' saves the entry through the parameter or responsible-person access class, and reloads just that
' grid. The area and database kind come from the shared _CurrentMantaghe and _Current_DataBase
' values.
Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    Private Sub CkbConnectPrs_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CkbConnectPrs.CheckedChanged
        GrpConnectPrs.Enabled = CkbConnectPrs.Checked
    End Sub

    ''' <summary>
    ''' This box shares GrpConnectPrs with CkbConnectPrs, so whichever box changed last sets the
    ''' group's state. With a local database this box leaves the group as it is.
    ''' </summary>
    Private Sub CkbConnectPrs_Bedhi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ckb_BedehiKosor_IsConnectPajohesh.CheckedChanged


        If _Current_DataBase <> _TypeDataBase.Local Then


            GrpConnectPrs.Enabled = Ckb_BedehiKosor_IsConnectPajohesh.Checked
        End If
    End Sub

    Private Sub btnCheck_Click(sender As System.Object, e As System.EventArgs) Handles BtnCheck.Click
        Dim _Err As String = String.Empty

        ' When the current area is the test area, the connection is checked against
        ' _Setad_MadaresGhir instead. IIf evaluates both branches and returns Object, which is
        ' passed on as the area argument.
        Dim _State As Boolean = ClsDataBase._Check_Connection(Txt_ServerName.Text, IIf(_CurrentMantaghe = _Manategh._Test, _Manategh._Setad_MadaresGhir, _CurrentMantaghe), Txt_UserName.Text, Txt_Password.Text, False, _Err)

        ' The same _Err text is shown on success and on failure; only the title differs.
        If _State Then
            MsgBox(_Err, MsgBoxStyle.Information, "عملیات موفق")
        Else
            MsgBox(_Err, MsgBoxStyle.Information, "عملیات ناموفق")
        End If
    End Sub

    Private Sub CkbIntegratedSecurity_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CkbIntegratedSecurity.CheckedChanged
        ' With integrated security the typed user name and password are not used, so both boxes
        ' are disabled.
        Txt_Password.Enabled = Not CkbIntegratedSecurity.Checked
        Txt_UserName.Enabled = Not CkbIntegratedSecurity.Checked

        ' The choice is stored on ClsDataBase rather than on the form, so code outside this form
        ' can read it.
        ClsDataBase._IntegratedSecurity_Read = CkbIntegratedSecurity.Checked
    End Sub

    Private Sub BtnNew_Click(sender As System.Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        ' Every grid in this list keeps its rows in the parameter table and shares one insert
        ' dialog. The branch below picks the dialog type and the table type code from the focused
        ' grid.
        If GrdInfo_NoskheBedehi.Focused Or GrdInfo_NoskheForm580.Focused Or GrdInfo_NoskheMoafiatAzKosor.Focused Or GrdInfo_NoskhePadashPaianKhedmat.Focused Or GrdInfo_NoskheHazineSafar.Focused Or GrdInfo_Noskheform_Five_One.Focused Or GrdInfo_NoskheFormAzKarOftadegi.Focused Or GrdInfo_TypeBimari.Focused Or GrdInfo_NazarMahalKhedmat.Focused Or GrdInfo_NazarShora.Focused Then
            Using _FrmInsert As New FrmInsertNoskhe
            _FrmInsert._state = _StateHokm._New

            Dim _Info As New ClsParameter.InfoTable

            ' Each grid maps to one fixed pair of dialog type and _Type_TbPara code. A new grid
            ' needs a case here, in the condition above and in the reload chain below.
            If GrdInfo_NoskheBedehi.Focused Then
                _FrmInsert._Type = Parameter._BedehiOKosor_Noskhe
                _Info._Type_TbPara = 49
            ElseIf GrdInfo_NoskheForm580.Focused Then
                _FrmInsert._Type = Parameter._Form580_Noskhe
                _Info._Type_TbPara = 51
            ElseIf GrdInfo_NoskheMoafiatAzKosor.Focused Then
                _FrmInsert._Type = Parameter._MoafiatAzKosor_Noskhe
                _Info._Type_TbPara = 201
            ElseIf GrdInfo_NoskhePadashPaianKhedmat.Focused Then
                _FrmInsert._Type = Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Noskhe
                _Info._Type_TbPara = 212
            ElseIf GrdInfo_NoskheHazineSafar.Focused Then
                _FrmInsert._Type = Parameter._HazineSafar_Noskhe
                _Info._Type_TbPara = 222
            ElseIf GrdInfo_Noskheform_Five_One.Focused Then
                _FrmInsert._Type = Parameter._Form_Five_One_Noskhe
                _Info._Type_TbPara = 235
            ElseIf GrdInfo_NoskheFormAzKarOftadegi.Focused Then
                _FrmInsert._Type = Parameter._FormAzKarOftadegi_Noskhe
                _Info._Type_TbPara = 226
            ElseIf GrdInfo_NazarShora.Focused Then
                _FrmInsert._Type = Parameter._FormAzKarOftadegi_NazarShora
                _Info._Type_TbPara = 233
            ElseIf GrdInfo_NazarMahalKhedmat.Focused Then
                _FrmInsert._Type = Parameter._FormAzKarOftadegi_NazarMahalKhedmat
                _Info._Type_TbPara = 234
            ElseIf GrdInfo_TypeBimari.Focused Then
                _FrmInsert._Type = Parameter._FormAzKarOftadegi_TypeBimari
                _Info._Type_TbPara = 232
            End If

            ' Cancelling the dialog saves nothing.
            If _FrmInsert.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The trimmed description goes through _FixFarsi and is saved under the current
                ' area.
                _Info._Value_TbPara = _FixFarsi(_FrmInsert.TxtSharh.Text.Trim)
                _Info._Id_TbMantaghe = _CurrentMantaghe
                Dim _Access As New ClsParameterAccess
                ' A result of -1 from _Insert marks a failed insert. Exit Sub still disposes the
                ' dialog through Using.
                If _Access._Insert(_Info, _TypeDataBase.None, "") = -1 Then
                    MsgBox("خطا در درج اطلاعات", MsgBoxStyle.Critical, "")
                    Exit Sub
                ElseIf GrdInfo_NoskheBedehi.Focused Then
                    _LoadData_BedehiKosor_Noskhe()
                ElseIf GrdInfo_NoskheForm580.Focused Then
                    _LoadData_Form580_Noskhe()
                ElseIf GrdInfo_NoskheHazineSafar.Focused Then
                    _LoadData_HazineSafar_Noskhe()
                ElseIf GrdInfo_NoskhePadashPaianKhedmat.Focused Then
                    _LoadData_PadashPaianKhedmat_Noskhe()
                ElseIf GrdInfo_Noskheform_Five_One.Focused Then
                    _LoadData_Form_Five_One_Noskhe()
                ElseIf GrdInfo_NoskheMoafiatAzKosor.Focused Then
                    _LoadData_MoafiatAzKosor_Noskhe()
                ElseIf GrdInfo_NoskheFormAzKarOftadegi.Focused Then
                    _LoadData_FormAzKarOftadegi_Noskhe()
                ElseIf GrdInfo_TypeBimari.Focused Then
                    _LoadData_FormAzKarOftadegi_TypeBimari()
                ElseIf GrdInfo_NazarMahalKhedmat.Focused Then
                    _LoadData_FormAzKarOftadegi_NazarMahalKhedmat()

                ElseIf GrdInfo_NazarShora.Focused Then
                    _LoadData_FormAzKarOftadegi_NazarShora()
                End If
            End If
            End Using
        ElseIf GrdInfoMasolOkBedehiOKosor.Focused Then

            Using _FrmInsert As New FrmInsertMasolBedhiOKosor

            _FrmInsert._Intialize()

            If _FrmInsert.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim _Info As New ClsTbMasolOkBedehiOKosorData.infoTable
                _Info._Name_Family = _FrmInsert.TxtName_Family.Text
                _Info._Post = _FrmInsert.TxtPost.Text
                ' _Type is set only when a type is selected and its value is not DBNull; otherwise
                ' it keeps the default of infoTable.
                If _FrmInsert.CmbType.SelectedIndex <> -1 AndAlso Not IsDBNull(_FrmInsert.CmbType.SelectedValue) Then

                    _Info._Type = CInt(_FrmInsert.CmbType.SelectedValue)
                End If

                Dim _Access As New ClsTbMasolOkBedehiOKosorAccess
                Dim _Result As Long = _Access._Insert(_Info)
                ' A result of -1 means the insert failed; any other result reloads the
                ' responsible-person grid.
                If _Result = -1 Then
                    MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج اطلاعات")
                    Exit Sub
                Else
                    _loadData_MasolOkBedehiOKosor()

                End If
            End If
            End Using
        End If
    End Sub

End Class
