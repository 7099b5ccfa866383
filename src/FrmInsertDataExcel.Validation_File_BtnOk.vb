' Checks a chosen Excel or text file before an import and then starts that import on the BgwRec
' background worker. BtnOk_Click picks the Excel sheet into _ActiveSheet, asking the user when
' there are several. It then calls Validation_File, which loads the data into objView.Table,
' normalizes the header names and checks the required columns for the current _Current_Software
' and _Selection. Only if every check passes are the input controls locked and BgwRec started.
' BtnCancel_Click asks before cancelling a running worker, sets _Cancel, unlocks the same controls
' and closes the form.
Imports System.IO
Partial Public Class FrmInsertDataExcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every check passes; each failed check shows a Persian message and
    ''' returns False at once. Besides the result it changes objView: it replaces the Table,
    ''' rewrites column names, may leave a RowFilter applied and, for TempTakafol, sets Sort. Any
    ''' exception is caught and turns into False.
    ''' </summary>
    Public Function Validation_File() As Boolean
        Try
            Dim i As Integer
            i = 0
            Select Case _Type
                Case TypeData.Excel
                    ' Both sides are upper-cased, so the match ignores case: "data.XLSX" gives
                    ' ".XLSX", which equals ".Xlsx".ToUpper. Only .xls and .xlsx pass; any other
                    ' extension, or none, is rejected before _ReadData is touched.
                    If Not (My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper) And Not (My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper) Then
                        MsgBox("نوع فایل را چك كنید", MsgBoxStyle.Critical, "")
                        Return False
                    End If
                    ' Only the first table of _ReadData is validated and imported; any further
                    ' tables are ignored here.
                    objView.Table = _ReadData.Tables(0)
                Case TypeData.Text
                    ' Text imports accept only the .txt extension, compared in the same
                    ' case-insensitive way as above.
                    If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper <> ".txt".ToUpper Then
                        MsgBox("نوع فایل را چك كنید", MsgBoxStyle.Critical, "")
                        Return False
                    End If
                    Dim s As StreamReader
                    Dim str As String
                    ' Only the first line is read, just to detect an empty file. ReadLine returns
                    ' Nothing on a zero-length file, so that file fails. A file whose first line
                    ' is blank returns "" rather than Nothing and passes this test.
                    s = New StreamReader(_FileNames)
                    str = s.ReadLine
                    If IsNothing(str) Then
                        s.Close()
                        MsgBox("فایل موردنظر فاقد محتوا می باشد", MsgBoxStyle.Critical, "")
                        Return False
                    End If
                    s.Close()
                    ' The reader is closed before _Creat_Datatable_ForText runs, so this method no
                    ' longer holds the file open while the table is built.
                    objView.Table = _Creat_Datatable_ForText(True)
            End Select
            ' Runs for both file types after loading: a file with headers but no data rows is
            ' rejected here, before any column checks.
            If objView.Table.Rows.Count = 0 Then MsgBox("فایل انتخاب فاقد اطلاعات می باشد", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "هشدار") : Return False
            Dim h As Integer
            h = 0
            ' Headers are trimmed and passed through _FixFarsi_Hokm so they compare equal to names
            ' normalized the same way later, as the grid check at the end does. A header " Name "
            ' is stored as the normalized form of "Name".
            For h = 0 To objView.Table.Columns.Count() - 1
                objView.Table.Columns(h).ColumnName = _FixFarsi_Hokm(objView.Table.Columns(h).ColumnName.Trim)
            Next
            i = 0
            ' Required columns depend first on the calling software and, for Bazneshastegi, on
            ' _Selection. Each Contains check looks up the header name produced by the matching
            ' class's _GetStringName.
            Select Case _Current_Software
                Case _Faraiand.HoghoghOMazaya
                    If Not objView.Table.Columns.Contains(ClsPrs._GetStringName("Code")) Then
                        MsgBox("در فایل انتخابی یك ستون با عنوان شماره پرسنلی باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                        Return False
                    End If
                Case _Faraiand.Transfer
                    If Not objView.Table.Columns.Contains(ClsTbPrsEnteghalData._GetStringName("Code")) Then
                        MsgBox("در فایل انتخابی یك ستون با عنوان كد پرسنلی باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                        Return False
                    End If
                Case _Faraiand.Bazneshastegi
                    Select Case _Selection
                        Case _Select.Prs
                            If Not objView.Table.Columns.Contains(ClsPrs._GetStringName("Code")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان كد پرسنلی باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            ' Optional single-person check, used only when _Code_For_Validation is
                            ' set and the view has rows. The code column is renamed to "Code" so
                            ' the filter expression can name it simply, then renamed back after a
                            ' match. Example: if _Code_For_Validation is "1234" and the file holds
                            ' only rows for 5678, the filter Code='1234' leaves 0 rows, and the
                            ' message names 5678, taken from the first row. On success the
                            ' RowFilter stays applied, so objView shows only that person's rows
                            ' from here on.
                            If _Code_For_Validation <> "" And objView.Count > 0 Then
                                Dim Code_Prs As String = objView.Item(0).Item(ClsPrs._GetStringName("Code"))
                                objView.Table.Columns(ClsPrs._GetStringName("Code")).ColumnName = "Code"
                                objView.RowFilter = "Code='" & _Code_For_Validation & "'"
                                If objView.Count = 0 Then
                                    MsgBox("شماره پرسنلی فرد موردنظر در فایل انتخاب شده وجود ندارد" & ControlChars.NewLine & "این فایل حاوی اطلاعات مربوط به کد پرسنلی " & Code_Prs & " می باشد ", MsgBoxStyle.Critical, "")
                                    Return False
                                End If
                                objView.Table.Columns("Code").ColumnName = ClsPrs._GetStringName("Code")
                            End If
                        Case _Select.Header_by_Item_Hokm_TafavotTatbigh, _Select.Header_by_Item_Hokm_Form580_DeleteAll, _Select.Header_by_Item_Hokm_Form580_UpdateAll, _Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll, _Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll
                            If Not objView.Table.Columns.Contains(ClsTbInputFiHokmBazneshastegiView._GetStringName("Code")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان شماره پرسنلی باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            ' Same single-person filter as in the Prs case, using the
                            ' Bazneshastegi header name for the code column.
                            If _Code_For_Validation <> "" And objView.Count > 0 Then
                                Dim Code_Prs As String = objView.Item(0).Item(ClsTbInputFiHokmBazneshastegiView._GetStringName("Code"))
                                objView.Table.Columns(ClsTbInputFiHokmBazneshastegiView._GetStringName("Code")).ColumnName = "Code"
                                objView.RowFilter = "Code='" & _Code_For_Validation & "'"
                                If objView.Count = 0 Then
                                    MsgBox("شماره پرسنلی فرد موردنظر در فایل انتخاب شده وجود ندارد" & ControlChars.NewLine & "این فایل حاوی اطلاعات مربوط به کد پرسنلی " & Code_Prs & " می باشد ", MsgBoxStyle.Critical, "")
                                    Return False
                                End If
                                objView.Table.Columns("Code").ColumnName = ClsTbInputFiHokmBazneshastegiView._GetStringName("Code")
                            End If

                            ' A new ClsTbInputFiHokmBazneshastegiView is used only for its column
                            ' list. Each column that has a display name via _GetStringName must
                            ' appear in the file; columns whose name maps to Nothing are skipped.
                            ' Setting op to False ends the While, so only the first missing column
                            ' is reported. j starts at 0 because VB initializes Integer locals.
                            Dim TbInputFiHokmBazneshastegi As New ClsTbInputFiHokmBazneshastegiView
                            Dim j As Integer
                            Dim op As Boolean = True
                            While j < TbInputFiHokmBazneshastegi.Columns.Count And op
                                If Not IsNothing(ClsTbInputFiHokmBazneshastegiView._GetStringName(TbInputFiHokmBazneshastegi.Columns.Item(j).ColumnName)) Then
                                    If Not objView.Table.Columns.Contains(ClsTbInputFiHokmBazneshastegiView._GetStringName(TbInputFiHokmBazneshastegi.Columns(j).ColumnName)) Then
                                        MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbInputFiHokmBazneshastegiView._GetStringName(TbInputFiHokmBazneshastegi.Columns(j).ColumnName) & " باید وجود داشته باشد" & vbCrLf & "نسبت به دریافت و نصب آخرین نسخه گزارش های آماده در سیستم پرسنلی اقدام فرمائید", MsgBoxStyle.Critical, "")
                                        op = False
                                    End If
                                End If
                                j += 1
                            End While
                            ' This case returns directly, even on success, so for these selections
                            ' the grdinfo column check at the end of the method never runs.
                            Return op
                        Case _Select.RowHokm_Khadamat
                            ' Four columns are checked in a fixed order: person ID, execution
                            ' date, serial, event code. The first one missing stops validation
                            ' with its own message.
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_ForForm580View._GetStringName("ID_TbPrs")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان شماره پرسنلی باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_ForForm580View._GetStringName("DtEjra")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان تاریخ اجرا باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_ForForm580View._GetStringName("Serial")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان سریال باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_ForForm580View._GetStringName("EventCode")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbInputRowHokm_ForForm580View._GetStringName("EventCode") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                        Case _Select.RowHokm_Full
                            ' Same four checks as RowHokm_Khadamat, but the expected names come
                            ' from ClsTbInputRowHokm_FullItemData.
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_FullItemData._GetStringName("ID_TbPrs")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان شماره پرسنلی باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_FullItemData._GetStringName("DtEjra")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان تاریخ اجرا باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_FullItemData._GetStringName("Serial")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان سریال باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            If Not objView.Table.Columns.Contains(ClsTbInputRowHokm_FullItemData._GetStringName("EventCode")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbInputRowHokm_FullItemData._GetStringName("EventCode") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                        Case _Select.Savabegh502
                            If Not objView.Table.Columns.Contains(ClsTbSavabegh502Data._GetStringName("Code")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان كد پرسنلی باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            ' The single-person filter again, keyed on the ClsTbSavabegh502Data
                            ' code column. As in the other cases, the column is renamed to "Code"
                            ' only while the filter is tested.
                            If _Code_For_Validation <> "" And objView.Count > 0 Then
                                Dim Code_Prs As String = objView.Item(0).Item(ClsTbInputFiHokmBazneshastegiView._GetStringName("Code"))
                                objView.Table.Columns(ClsTbSavabegh502Data._GetStringName("Code")).ColumnName = "Code"
                                objView.RowFilter = "Code='" & _Code_For_Validation & "'"
                                If objView.Count = 0 Then
                                    MsgBox("شماره پرسنلی فرد موردنظر در فایل انتخاب شده وجود ندارد" & ControlChars.NewLine & "این فایل حاوی اطلاعات مربوط به کد پرسنلی " & Code_Prs & " می باشد ", MsgBoxStyle.Critical, "")
                                    Return False
                                End If
                                objView.Table.Columns("Code").ColumnName = ClsTbSavabegh502Data._GetStringName("Code")
                            End If
                            ' Same column-list loop as the Bazneshastegi case. Unlike that case,
                            ' success falls through to the grid check instead of returning.
                            Dim TbBazneshastegi As New ClsTbSavabegh502Data
                            Dim j As Integer
                            Dim op As Boolean = True
                            While j < TbBazneshastegi.Columns.Count And op
                                If Not IsNothing(ClsTbSavabegh502Data._GetStringName(TbBazneshastegi.Columns.Item(j).ColumnName)) Then
                                    If Not objView.Table.Columns.Contains(ClsTbSavabegh502Data._GetStringName(TbBazneshastegi.Columns(j).ColumnName)) Then
                                        MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbSavabegh502Data._GetStringName(TbBazneshastegi.Columns(j).ColumnName) & " باید وجود داشته باشد" & vbCrLf & "نسبت به دریافت و نصب آخرین نسخه گزارش های آماده در سیستم پرسنلی اقدام فرمائید", MsgBoxStyle.Critical, "")
                                        op = False
                                    End If
                                End If
                                j += 1
                            End While
                            If Not op Then Return False
                        Case _Select.SakhtiKar
                            ' For SakhtiKar only two columns are required: the post column and the
                            ' percentage column.
                            If Not objView.Table.Columns.Contains(ClsTbSakhtikarData._GetStringName("Post_Tb_FogholadeSakhtiKar")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان پست باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                            If Not objView.Table.Columns.Contains(ClsTbSakhtikarData._GetStringName("Value_Tb_FogholadeSakhtiKar")) Then
                                MsgBox("در فایل انتخابی یك ستون با عنوان درصد باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                Return False
                            End If
                        Case _Select.TempInsurance
                            Dim j As Integer
                            Dim op As Boolean = True
                            ' Same column-list loop, except that a missing column whose display
                            ' name is "Code_TbTempInsurance" is tolerated, so that one column is
                            ' optional in the file.
                            Dim TbSabeghehBime As New ClsTbTempInsuranceData
                            While j < TbSabeghehBime.Columns.Count And op
                                If Not IsNothing(ClsTbTempInsuranceData._GetStringName(TbSabeghehBime.Columns.Item(j).ColumnName)) Then
                                    If Not objView.Table.Columns.Contains(ClsTbTempInsuranceData._GetStringName(TbSabeghehBime.Columns(j).ColumnName)) Then
                                        If Not ClsTbTempInsuranceData._GetStringName(TbSabeghehBime.Columns(j).ColumnName) = "Code_TbTempInsurance" Then
                                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbTempInsuranceData._GetStringName(TbSabeghehBime.Columns(j).ColumnName) & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                            op = False
                                        End If
                                    End If
                                End If
                                j += 1
                            End While
                            If Not op Then Return False
                        Case _Select.TempTakafol
                            Dim TbSabeghehKhadamat As New ClsTbTempTakafolData
                            Dim j As Integer
                            Dim op As Boolean = True
                            While j < TbSabeghehKhadamat.Columns.Count And op
                                If Not IsNothing(ClsTbTempTakafolData._GetStringName(TbSabeghehKhadamat.Columns.Item(j).ColumnName)) Then
                                    If Not objView.Table.Columns.Contains(ClsTbTempTakafolData._GetStringName(TbSabeghehKhadamat.Columns(j).ColumnName)) Then
                                        MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbTempTakafolData._GetStringName(TbSabeghehKhadamat.Columns(j).ColumnName) & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                                        op = False
                                    End If
                                End If
                                j += 1
                            End While
                            If Not op Then Return False
                            ' After the required columns are confirmed, the view is sorted by the
                            ' person-code column so rows for the same person come together.
                            objView.Sort = ClsTbTempTakafolData._GetStringName("CodePrs_TbTempTakafol")
                        ' These selections add no checks of their own and fall through to the grid
                        ' check below.
                        Case _Select.Tashvigh
                        Case _Select.Transfer
                        Case _Select.Maghta
                        Case _Select.Eblagh
                        Case _Select.VahedSazmani
                        Case _Select.KarbargOne
                        Case _Select.KarbargOneKham
                        Case _Select.Shenasname
                    End Select
            End Select
            Select Case _Selection
                Case _Select.Maghta
            End Select
            ' Each grdinfo row names, in its _Col_Name cell, a column the import will use. That
            ' name is normalized with _FixFarsi_Hokm exactly as the headers were, and it must
            ' exist in the file. The first missing name stops the loop; w starts at 0 by default.
            Dim w As Integer
            While (w < grdinfo.RowCount)
                If Not objView.Table.Columns.Contains(_FixFarsi_Hokm(grdinfo.GetRow(w).Cells(_Col_Name).Text.Trim)) Then
                    MsgBox("[ ستون " & grdinfo.GetRow(w).Cells(_Col_Name).Text & " در فایل موردنظر وجود ندارد ]", MsgBoxStyle.Critical, "خطا")
                    Return False
                End If
                w += 1
            End While
            Return True
        Catch ex As Exception
            ' Failures are recognized by substrings of the exception message. Both recognized
            ' texts produce the same message telling the user to close other programs using the
            ' file. Any other exception returns False without a message.
            If ex.Message.Contains("'$' is not a valid name.  Make sure that it does not include invalid characters or punctuation and that it is not too long.") Then
                MsgBox("نرم افزار دیگری در حال اجرای فایل است . لطفا نرم افزار های دیگر را ببندید", MsgBoxStyle.Critical, "")
            ElseIf ex.Message.Contains("It is already opened exclusively by another user, or you need permission to view and write its data") Then
                MsgBox("نرم افزار دیگری در حال اجرای فایل است . لطفا نرم افزار های دیگر را ببندید", MsgBoxStyle.Critical, "")
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' If no import is running, the form simply closes. If one is running, the user must confirm
    ''' first; a "No" answer leaves the worker running and the form open.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        If BgwRec.IsBusy Then
            If MsgBox("آیا می خواهید عملیات انتقال اطلاعات را متوقف نمایید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                ' CancelAsync only requests cancellation and does not stop the worker at once;
                ' _Cancel is set as well. The controls re-enabled here are exactly those
                ' BtnOk_Click disables.
                BgwRec.CancelAsync()
                _Cancel = True
                BtnOk.Enabled = True
                BtnSelect.Enabled = True
                TxtFile.ReadOnly = False
                grdinfo.Enabled = True
                CkbAllColumns.Enabled = True
                CkbInsert.Enabled = True
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Does nothing if the file exists but grdinfo has no rows. It only reports an error when the
    ''' path in TxtFile does not exist.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If File.Exists(TxtFile.Text) Then
            If grdinfo.RowCount > 0 Then
                Dim Bool As Boolean = True
                If _Type = TypeData.Excel Then
                    Dim _Sheets As New List(Of String)
                    ' _FindSheets fills _Sheets. With more than one sheet, the user picks one from
                    ' a dialog, and cancelling that dialog sets Bool to False so nothing more
                    ' happens. With exactly one sheet it is used directly. With zero sheets
                    ' _ActiveSheet keeps its earlier value. Text files skip this step.
                    _FindSheets(_Sheets)
                    If _Sheets.Count > 1 Then
                        Dim _FrmSelectSheet As New FrmSelectSheet
                        For y As Integer = 0 To _Sheets.Count - 1
                            _FrmSelectSheet.CmbSelect.Items.Add(_Sheets.Item(y))
                        Next
                        If _FrmSelectSheet.ShowDialog = Windows.Forms.DialogResult.OK Then
                            _ActiveSheet = _FrmSelectSheet.CmbSelect.Text
                        Else
                            Bool = False
                        End If
                    ElseIf _Sheets.Count = 1 Then
                        _ActiveSheet = _Sheets.Item(0)
                    End If
                End If
                If Bool Then
                    ' RunWorkerAsync throws InvalidOperationException if the worker is already
                    ' busy, so a second start is refused here with a message instead.
                    If BgwRec.IsBusy Then
                        MsgBox("فرآیند انتقال اطلاعات دیگری در حال اجراست", MsgBoxStyle.Critical, "هشدار")
                    Else
                        If Validation_File() Then
                            ' Controls are locked before the worker starts so the file, the column
                            ' grid and the options cannot change during the import.
                            ' BtnCancel_Click unlocks them.
                            BtnOk.Enabled = False
                            BtnSelect.Enabled = False
                            TxtFile.ReadOnly = True
                            grdinfo.Enabled = False
                            CkbAllColumns.Enabled = False
                            CkbInsert.Enabled = False
                            ' Raises ProgressChanged with 0 before the work begins.
                            ' BackgroundWorker requires WorkerReportsProgress to be True for this
                            ' call, or it throws InvalidOperationException.
                            BgwRec.ReportProgress(0, 0)
                            BgwRec.RunWorkerAsync()
                        End If
                    End If
                End If
            End If
        Else
            MsgBox("فایل انتخاب شده وجود ندارد", MsgBoxStyle.Critical, "هشدار")
        End If
    End Sub

#Region "GET Syntax Excel  Access"

    Private Sub BgwRec_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles BgwRec.Disposed

    End Sub

#End Region

End Class
