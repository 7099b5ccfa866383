Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Receive data"

    ''' <summary>
    ''' Opens the import form in the mode _Var_Select and waits for it. A decree import (the
    ''' Header_by_Item modes) that ends with OK is then cleaned by FrmProccessInputTable, which keeps
    ''' the latest received row of each decree in the input tables Tb37 and Tb77 (MisareleTemp.kdb on
    ''' a Local database). Returns the import form's result.
    ''' </summary>
    Private Function _Recive_Data(ByVal _Var_Select As FrmInsertDataExcel._Select) As DialogResult
        Dim _Frm As New FrmInsertDataExcel
        _Frm._Selection = _Var_Select
        _Frm.StartPosition = FormStartPosition.CenterScreen
        Dim _Result As DialogResult = _Frm.ShowDialog()
        If _Result = Windows.Forms.DialogResult.OK Then
            Select Case _Var_Select
                Case FrmInsertDataExcel._Select.Header_by_Item_Hokm_TafavotTatbigh,
                     FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_DeleteAll,
                     FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_UpdateAll,
                     FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll,
                     FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll
                    Dim _Proccess As New FrmProccessInputTable
                    _Proccess._Var_DataType = FrmProccessInputTable._DataType._Hokm
                    _Proccess.StartPosition = FormStartPosition.CenterScreen
                    _Proccess.ShowDialog()
            End Select
        End If
        Return _Result
    End Function

    Private Sub BtnReciveInfo_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveInfo.Click
        _Recive_Data(FrmInsertDataExcel._Select.Prs)
    End Sub

    Private Sub BtnReciveHokm_Form580_DeleteHistory_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveHokm_Form580_DeleteHistory.Click
        _Recive_Data(FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_DeleteAll)
    End Sub

    Private Sub BtnReciveHokm_Form580_UpdateHistory_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveHokm_Form580_UpdateHistory.Click
        _Recive_Data(FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_UpdateAll)
    End Sub

    Private Sub BtnReciveHokm_BedehiKosor_DeleteHistory_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveHokm_BedehiKosor_DeleteHistory.Click
        _Recive_Data(FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll)
    End Sub

    Private Sub BtnReciveHokm_BedehiKosor_UpdateAll_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveHokm_BedehiKosor_UpdateAll.Click
        _Recive_Data(FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll)
    End Sub

    Private Sub BtnReciveTajmiHokmTatbigh_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveTajmiHokmTatbigh.Click
        _Recive_Data(FrmInsertDataExcel._Select.Header_by_Item_Hokm_TafavotTatbigh)
    End Sub

    Private Sub BtnReciveForm502_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveForm502.Click
        _Recive_Data(FrmInsertDataExcel._Select.Savabegh502)
    End Sub

    ''' <summary>
    ''' The full rows of the cumulative decrees are received, and then the user prepares the
    ''' received decrees in FrmPrepaeAhkam (interactive mode: the user starts the processing).
    ''' </summary>
    Private Sub BtnReciveTajmiHokmFull_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReciveTajmiHokmFull.Click
        If _Recive_Data(FrmInsertDataExcel._Select.RowHokm_Full) = Windows.Forms.DialogResult.OK Then
            Dim _Prepare As New FrmPrepaeAhkam
            _Prepare._Recalled = FrmPrepaeAhkam._Recall._User
            _Prepare.StartPosition = FormStartPosition.CenterScreen
            _Prepare.ShowDialog()
        End If
    End Sub

    Private Sub BtnRecieveInsurance_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRecieveInsurance.Click
        _Recive_Data(FrmInsertDataExcel._Select.TempInsurance)
    End Sub

    Private Sub BtnRecieveTempTakafol_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRecieveTempTakafol.Click
        _Recive_Data(FrmInsertDataExcel._Select.TempTakafol)
    End Sub

#End Region

#Region "Send and receive between offices, export"

    Private Const _Filter_Transfer As String = "Transfer Data File|*.kdb"

    ''' <summary>
    ''' Sends the retirees the user checks in the list of forms to a new transfer file: the file is
    ''' created empty, FrmUpdateDataBase builds the tables of a Send database in it, and
    ''' FrmSendDataToCenter copies each person with all his tables there, one person per run.
    ''' </summary>
    Private Sub BtnSend_Data_To_Upper_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnSend_Data_To_Upper.Click
        Dim _Frm As New FrmSelectViewAllForm
        _Frm._Selection = ClsPrintAllFormView.Selection.SendToUpper
        _Frm._Form_State = ClsGlobal._state._None
        _Frm._Type_Select_Status = ClsGlobal._StateHokm._None
        _Frm._ShowCheck = True
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        If _Frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' A person with several forms is sent once.
        Dim _lst_Prs As New List(Of Long)
        For Each _Row As Janus.Windows.GridEX.GridEXRow In _Frm.GrdInfo.GetCheckedRows()
            If Not IsDBNull(_Row.Cells("ID_TbPrs").Value) AndAlso Not _lst_Prs.Contains(CLng(_Row.Cells("ID_TbPrs").Value)) Then
                _lst_Prs.Add(CLng(_Row.Cells("ID_TbPrs").Value))
            End If
        Next

        Dim _Save As New SaveFileDialog
        _Save.Filter = _Filter_Transfer
        If _Save.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            IO.File.WriteAllBytes(_Save.FileName, New Byte() {})
        Catch ex As Exception
            MsgBox("شما دسترسی لازم به مسیر انتخاب شده را ندارید . لطفاً مسیر دیگری انتخاب نمایید", MsgBoxStyle.Critical, "")
            Exit Sub
        End Try

        Dim _Update As New FrmUpdateDataBase
        _Update._Var_Type_DataBase = ClsGlobal._TypeDataBase.Send
        _Update._Var_StrPath = _Save.FileName
        _Update._For_BackUp = True
        _Update.StartPosition = FormStartPosition.CenterScreen
        ' Only a cancelled run stops here. The parameter step of the update runs its clean-up
        ' statements without the file's path, so on a transfer file that step fails and the run
        ' ends with Retry; the tables the transfer writes are built all the same.
        If _Update.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            MsgBox("ساخت فایل ارسال اطلاعات با مشکل مواجه شد", MsgBoxStyle.Critical, "خطا")
            Exit Sub
        End If

        Dim _Sent As Integer = 0
        For Each _ID_TbPrs As Long In _lst_Prs
            Dim _Send As New FrmSendDataToCenter
            _Send._NSerial_Prs = _ID_TbPrs
            _Send._StrPath = _Save.FileName
            _Send._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send
            _Send.StartPosition = FormStartPosition.CenterScreen
            If _Send.ShowDialog() = Windows.Forms.DialogResult.OK Then _Sent += 1
        Next
        MsgBox("ارسال اطلاعات " & _Sent & " نفر از " & _lst_Prs.Count & " نفر به فایل " & _Save.FileName & " انجام شد", IIf(_Sent = _lst_Prs.Count, MsgBoxStyle.Information, MsgBoxStyle.Critical), "")
    End Sub

    ''' <summary>
    ''' Receives every person of a transfer file written by BtnSend_Data_To_Upper: each is copied
    ''' with his tables into the current database by FrmSendDataToCenter (a person with the same
    ''' code and region is updated, any other is added).
    ''' </summary>
    Private Sub BtnRecive_Data_From_Lower_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRecive_Data_From_Lower.Click
        Dim _Open As New OpenFileDialog
        _Open.Filter = _Filter_Transfer
        _Open.Multiselect = False
        If _Open.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim _Dt_Prs As ClsPrs = New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.Receive, _Open.FileName)
        If _Dt_Prs.Rows.Count = 0 Then
            MsgBox("فایل انتخاب شده فاقد اطلاعات بازنشستگان می باشد", MsgBoxStyle.Critical, "هشدار")
            Exit Sub
        End If
        Dim _Received As Integer = 0
        For Each _Row As DataRow In _Dt_Prs.Rows
            Dim _Receive As New FrmSendDataToCenter
            _Receive._NSerial_Prs = CLng(_Row("ID_TbPrs"))
            _Receive._StrPath = _Open.FileName
            _Receive._Type_DataTrasfer = ClsGlobal._TypeDataBase.Receive
            _Receive.StartPosition = FormStartPosition.CenterScreen
            If _Receive.ShowDialog() = Windows.Forms.DialogResult.OK Then _Received += 1
        Next
        MsgBox("دریافت اطلاعات " & _Received & " نفر از " & _Dt_Prs.Rows.Count & " نفر انجام شد", IIf(_Received = _Dt_Prs.Rows.Count, MsgBoxStyle.Information, MsgBoxStyle.Critical), "")
    End Sub

    Private Sub BtnExportPrs_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnExportPrs.Click
        _Export_Prs(ClsPrintAllFormView.Selection.Insurance_Export)
    End Sub

    Private Sub BtnExportTakafol_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnExportTakafol.Click
        _Export_Prs(ClsPrintAllFormView.Selection.Takafol_Export)
    End Sub

#End Region

#Region "Pension fund (Calrorio)"

    ''' <summary>
    ''' Pairs a post of the personnel system with a post of the pension fund's site: the user picks
    ''' one from each list of posts, and the pair replaces any earlier one of that post in Tb114.
    ''' </summary>
    Private Sub BtnMatch_Post_Xpost_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnMatch_Post_Xpost.Click
        Dim _Post As New FrmSelectBaseTable With {._Current_Tables = ClsGlobal._BaseTables._Post}
        If _Post.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim _XPost As New FrmSelectBaseTable With {._Current_Tables = ClsGlobal._BaseTables._XPost}
        If _XPost.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim _Info As New ClsTbMatch_Post_By_XpostData.InfoTable
        _Info._ID_TbPost = CLng(_Post.GrdInfo.CurrentRow.Cells(FrmSelectBaseTable._ID).Value)
        _Info._ID_TbXPost = CLng(_XPost.GrdInfo.CurrentRow.Cells(FrmSelectBaseTable._ID).Value)
        Dim _Access As New ClsTbMatch_Post_By_XpostAccess
        _Access._Delete_ID_TbPost(_Info._ID_TbPost)
        If _Access.Insert(_Info) <> -1 Then
            MsgBox("پست انتخاب شده با پست سایت صندوق بازنشستگی مرتبط شد", MsgBoxStyle.Information, "")
        Else
            MsgBox("مرتبط کردن پست ها با مشکل مواجه شد", MsgBoxStyle.Critical, "")
        End If
    End Sub

    Private Sub _Show_Calrorio(ByVal _Register As Boolean, ByVal _Automat As Boolean)
        Dim _Frm As New Frm580ForRegisterCalrorio
        _Frm._Register_Calrorio = _Register
        _Frm._Register_For_Private = False
        _Frm._Automat = _Automat
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
    End Sub

    Private Sub BtnRegisterCalrorio_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRegisterCalrorio.Click
        _Show_Calrorio(True, True)
    End Sub

    ''' <summary>
    ''' The second way of registering: the form shows the data and the site, and the user enters
    ''' them on the site himself (no automatic filling).
    ''' </summary>
    Private Sub BtnRegisterCalrorio_PlanB_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRegisterCalrorio_PlanB.Click
        _Show_Calrorio(True, False)
    End Sub

    Private Sub BtnViewCalrorio_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnViewCalrorio.Click
        _Show_Calrorio(False, False)
    End Sub

    Private Sub _Base_Tables(ByVal _Var_Type As ClsGlobal._TypeDataBase)
        Dim _Frm As New FrmInsertData_Base
        _Frm._VAR_TypeDataBase = _Var_Type
        _Frm.StartPosition = FormStartPosition.CenterScreen
        _Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the pension fund's base tables (cities, posts, degrees, ...) from a base-table file
    ''' into the database.
    ''' </summary>
    Private Sub BtnRecieveCalrorio_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRecieveCalrorio.Click
        _Base_Tables(ClsGlobal._TypeDataBase.Calrorio_Receive)
    End Sub

    ''' <summary>
    ''' Writes the base tables of this database to a new base-table file for the other offices.
    ''' </summary>
    Private Sub BtnPrepareCalrorio_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrepareCalrorio.Click
        _Base_Tables(ClsGlobal._TypeDataBase.Calrorio_Send)
    End Sub

#End Region

#Region "Database"

    Private Sub BtnBackUp_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnBackUp.Click
        ' The server branch of _BackUp tells the user itself; the Local one copies silently.
        If _BackUp(False) And ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
            MsgBox("تهیه فایل پشتیبان با موفقیت انجام شد", MsgBoxStyle.Information, "")
        End If
    End Sub

    Private Sub BtnRestore_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRestore.Click
        If _Restore() Then
            MsgBox("بازگردانی اطلاعات از فایل پشتیبان با موفقیت انجام شد", MsgBoxStyle.Information, "")
        End If
    End Sub

    ''' <summary>
    ''' The counterpart of _BackUp. The user picks a backup file (the dialog opens in the last
    ''' backup folder, parameter 236 of the user) and confirms. On a Local database the file, a copy
    ''' of Misarele.kdb, replaces Misarele.kdb and the tables are then brought to this version. On a
    ''' server the database is restored by ClsDataBase._Restore, and only on the server machine
    ''' itself, as _BackUp backs it up. Returns True when the data was restored.
    ''' </summary>
    Public Shared Function _Restore() As Boolean
        Dim _Local As Boolean = ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local
        Dim _Open As New OpenFileDialog
        _Open.Multiselect = False
        _Open.Filter = IIf(_Local, "BackUp Files|*.kbb", "BackUp Files|*.Bak")
        Dim TbParaInfo As New ClsParameter.InfoTable
        TbParaInfo._Type_TbPara = 236 ' آخرین مسیر تهیه پشتیبان
        TbParaInfo._Id_TbUser = ClsGlobal._CurrentUser
        Dim TbPara = New ClsParameterAccess()._Search(TbParaInfo, ClsGlobal._TypeDataBase.None, "")
        If TbPara.Rows.Count = 1 AndAlso Not IsDBNull(TbPara.Rows(0).Item("Value_TbPara")) AndAlso IO.Directory.Exists(TbPara.Rows(0).Item("Value_TbPara")) Then
            _Open.InitialDirectory = TbPara.Rows(0).Item("Value_TbPara")
        End If
        If _Open.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False
        If MsgBox("اطلاعات فعلی نرم افزار با اطلاعات فایل پشتیبان جایگزین می شود. آیا ادامه می دهید؟", MsgBoxStyle.YesNo, "هشدار") <> MsgBoxResult.Yes Then Return False

        If _Local Then
            Try
                IO.File.Copy(_Open.FileName, My.Application.Info.DirectoryPath + "\Misarele.kdb", True)
            Catch ex As Exception
                MsgBox("بازگردانی اطلاعات با مشکل مواجه شد" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "")
                Return False
            End Try
            ' A backup of an older version gets the tables of this one.
            Return FrmLog._UpdateDataBase(False)
        ElseIf ClsGlobal._MyComputerName.ToLower = IIf(ClsDataBase._DataSource.Contains("\"), ClsDataBase._DataSource.Split("\")(0), ClsDataBase._DataSource).ToString.ToLower Then
            If New ClsDataBase()._Restore(ClsGlobal._Current_DataBase, _Open.FileName, False) Then Return True
            MsgBox("بازگردانی اطلاعات با مشکل مواجه شد", MsgBoxStyle.Critical, "")
            Return False
        Else
            MsgBox("امکان بازگردانی بانک اطلاعاتی را بر روی سرور اجرا فرمایید", MsgBoxStyle.Information, "")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Prepares the demo database of the personnel system (Network_Demo, on the Pajohesh personnel
    ''' server) the way BtnUpdate prepares the program's own: FrmUpdateDataBase builds and upgrades
    ''' every table there.
    ''' </summary>
    Private Sub BtnRepareDatabaseForDemo_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRepareDatabaseForDemo.Click
        Dim _Update As New FrmUpdateDataBase
        _Update._Var_Type_DataBase = ClsGlobal._TypeDataBase.Network_Demo
        _Update._For_BackUp = True
        _Update.StartPosition = FormStartPosition.Manual
        _Update.Location = New Point(0, 0)
        If _Update.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgBox("آماده سازی بانک پرسنلی برای دمو با موفقیت انجام شد", MsgBoxStyle.Information, "عملیات موفق")
        Else
            MsgBox("آماده سازی بانک پرسنلی برای دمو با مشکل مواجه شد", MsgBoxStyle.Critical, "عملیات ناموفق")
        End If
    End Sub

    ''' <summary>
    ''' Moves the data of a single-user database file (a Misarele.kdb) into the current database:
    ''' FrmConvert first brings the file's tables up to date and then copies every person with his
    ''' forms (reading the file as a Transfer database).
    ''' </summary>
    Private Sub BtnConvert_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnConvert.Click
        Dim _Open As New OpenFileDialog
        _Open.Multiselect = False
        _Open.Filter = "Main Bank Files|*.kdb"
        If _Open.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim _Frm As New FrmConvert
        _Frm._StrPath = _Open.FileName
        ' The file is brought up to date as a main bank file, as FrmLicenseKey updates one.
        _Frm._Var_Type_DataBase = ClsGlobal._TypeDataBase.Local
        _Frm.StartPosition = FormStartPosition.CenterScreen
        If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgBox("انتقال اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")
        Else
            MsgBox("انتقال اطلاعات با مشکل مواجه شد", MsgBoxStyle.Critical, "")
        End If
    End Sub

#End Region

End Class
