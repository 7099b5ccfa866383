' Copies the child rows of three tables (TbOne, TbTwo, TbThree) for one person and one H580
' header, in the direction set by the form's _Type_DataTrasfer. Each method runs the same way: it
' searches the source rows by header, then copies each row's non-null columns into a fresh
' InfoTable. On send it inserts that record into the file at _StrPath; on receive it updates the
' matching local row or inserts a new one. The methods share the form fields _Current_SubTable and
' _Max_subTable, which drive bgwMain.ReportProgress, and each returns True only if no insert or
' update failed.
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

#Region "New Instances"

#End Region

    ''' <summary>
    ''' Copies the TbOne rows of one person and header. On send they go from the local database to
    ''' the file; on receive they come from the file into the local database. False is returned when
    ''' any row fails, True when every row is copied or no row is processed.
    ''' </summary>
    Public Function _Modify_TbOne(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long, ByVal _Var_NSerial_TbH580_Send As Long, ByVal _Var_NSerial_TbH580_Receive As Long) As Boolean
        Dim _return_val As Boolean = True

        ' Both header serials must differ from -1, so a -1 on either side skips the copy and
        ' leaves _return_val True.
        If Not _Var_NSerial_TbH580_Send = -1 And Not _Var_NSerial_TbH580_Receive = -1 Then
            Dim _Tb_info As New ClsTbOne.InfoTable
            _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Send
            ' The header filter is the sending header's serial only when receiving; on send it is
            ' 0, so the search relies on the person serial and _By_Header selection alone.
            _Tb_info._ID_TbH580 = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Receive, _Var_NSerial_TbH580_Send, 0)
            _Tb_info._Selection = ClsGlobal._Selection._By_Header
            Dim _drugsaccess As New ClsTbOneAccess
            Dim _drugsTable As ClsTbOne
            ' On send the rows are searched with type None and an empty path; on receive with the
            ' current transfer type and _StrPath. IIf evaluates both branches before choosing.
            _drugsTable = _drugsaccess._Search(_Tb_info, Nothing, IIf(Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, Me._Type_DataTrasfer), IIf(Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, Me._StrPath))

            ' These form-level counters are reset only inside this If, so a skipped call leaves
            ' them as the previous method set them.
            _Current_SubTable = 0
            _Max_subTable = _drugsTable.Rows.Count

            For Each _Row As DataRow In _drugsTable.Rows
                _Tb_info = New ClsTbOne.InfoTable
                ' A DBNull column is skipped, so that property keeps its InfoTable default rather
                ' than failing the conversion.
                If Not IsDBNull(_Row("Days_TbOne")) Then _Tb_info._Days = _Row("Days_TbOne")
                If Not IsDBNull(_Row("DaysBime_TbOne")) Then _Tb_info._DaysBime = _Row("DaysBime_TbOne")
                If Not IsDBNull(_Row("EndDate_TbOne")) Then _Tb_info._EndDate = _Row("EndDate_TbOne")
                If Not IsDBNull(_Row("_ID_TbUser")) Then _Tb_info._ID_TBUser = _Row("_ID_TbUser")
                If Not IsDBNull(_Row("Month_TbOne")) Then _Tb_info._Month = _Row("Month_TbOne")
                If Not IsDBNull(_Row("MonthsBime_TbOne")) Then _Tb_info._MonthsBime = _Row("MonthsBime_TbOne")
                If Not IsDBNull(_Row("Sharhe_TbOne")) Then _Tb_info._Sharhe = _Row("Sharhe_TbOne")
                If Not IsDBNull(_Row("SharheBime_TbOne")) Then _Tb_info._SharheBime = _Row("SharheBime_TbOne")
                If Not IsDBNull(_Row("StartDate_TbOne")) Then _Tb_info._StartDate = _Row("StartDate_TbOne")
                If Not IsDBNull(_Row("Type_For_Form_TbOne")) Then _Tb_info._Type_For_Form_TbOne = _Row("Type_For_Form_TbOne")
                If Not IsDBNull(_Row("Years_TbOne")) Then _Tb_info._Years = _Row("Years_TbOne")
                If Not IsDBNull(_Row("YearsBime_TbOne")) Then _Tb_info._YearsBime = _Row("YearsBime_TbOne")
                ' On send the row's own ID_TabOne and ID_TbH580 are kept, so the file record
                ' carries the source keys.
                If Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                    If Not IsDBNull(_Row("ID_TabOne")) Then _Tb_info._ID_TabOne = _Row("ID_TabOne")
                    If Not IsDBNull(_Row("ID_TbH580")) Then _Tb_info._ID_TbH580 = _Row("ID_TbH580")
                    _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Send
                    Dim _ExcellentDrugAccess As New ClsTbOneAccess
                    ' An insert result of -1 counts as failure; VB's And does not short-circuit,
                    ' so every later row is still attempted after one fails.
                    _return_val = _return_val And _ExcellentDrugAccess._Insert(_Tb_info, ClsGlobal._TypeDataBase.Send, Me._StrPath) <> -1
                Else
                    ' On receive the file row's key goes into the transfer ID, not ID_TabOne, and
                    ' the person and header are replaced by the receiving serials.
                    If Not IsDBNull(_Row("ID_TabOne")) Then _Tb_info._ID_TabOne_Transfer = _Row("ID_TabOne")
                    _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Receive
                    _Tb_info._ID_TbH580 = _Var_NSerial_TbH580_Receive
                    ' A second InfoTable holds only header, person and transfer ID, so the lookup
                    ' matches on those three values and on nothing read from the row.
                    Dim _Tb_Info_03 As New ClsTbOne.InfoTable
                    _Tb_Info_03._ID_TbH580 = _Tb_info._ID_TbH580
                    _Tb_Info_03._Id_TbPrs = _Tb_info._Id_TbPrs
                    _Tb_Info_03._ID_TabOne_Transfer = _Tb_info._ID_TabOne_Transfer
                    _Tb_Info_03._Selection = ClsGlobal._Selection._By_Header
                    Dim _dt_Tb_Info_04 As New ClsTbOneAccess
                    Dim _Dt_Tb_Info_5 As ClsTbOne
                    _Dt_Tb_Info_5 = _dt_Tb_Info_04._Search(_Tb_Info_03, Nothing, ClsGlobal._TypeDataBase.None, "")

                    ' Exactly one match means the row is updated under that match's ID_TabOne;
                    ' zero or two or more matches both lead to an insert.
                    If _Dt_Tb_Info_5.Rows.Count = 1 Then
                        _Tb_info._ID_TabOne = _Dt_Tb_Info_5.Rows(0)("ID_TabOne")
                        Dim _dtTbFive As New ClsTbOneAccess
                        _return_val = _return_val And _dtTbFive._Update(_Tb_info)
                    Else
                        Dim _dtTbFive As New ClsTbOneAccess
                        _return_val = _return_val And _dtTbFive._Insert(_Tb_info, ClsGlobal._TypeDataBase.None, "") <> -1
                    End If
                End If

                _Current_SubTable += 1
                ' Progress is reported after every row as rows done with the total; for 4 rows the
                ' calls carry (1,4), (2,4), (3,4), (4,4).
                bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
            Next
        End If

        ' The closing report sends the count done with 1 as the total, or (1,1) when no row was
        ' processed; after 4 rows it sends (4,1).
        bgwMain.ReportProgress(IIf(_Current_SubTable = 0, 1, _Current_SubTable), 1)

        Return _return_val

    End Function
    ''' <summary>
    ''' Same flow as _Modify_TbOne for TbTwo rows: search by header, copy non-null columns, then
    ''' insert into the file on send, or update-or-insert locally on receive.
    ''' </summary>
    Public Function _Modify_TbTwo(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long, ByVal _Var_NSerial_TbH580_Send As Long, ByVal _Var_NSerial_TbH580_Receive As Long) As Boolean
        Dim _return_val As Boolean = True

        ' The copy is skipped only when the send header is -1 and the receive header is 0
        ' together; for example, send -1 with receive 5 still runs.
        If Not _Var_NSerial_TbH580_Send = -1 Or Not _Var_NSerial_TbH580_Receive = 0 Then
            Dim _Tb_info As New ClsTbTwo.InfoTable
            _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Send
            ' The send header filters the search only when receiving; on send the header filter is
            ' 0.
            _Tb_info._ID_TbH580 = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Receive, _Var_NSerial_TbH580_Send, 0)
            _Tb_info._selection = ClsGlobal._Selection._By_Header
            Dim _drugsaccess As New ClsTbTwoAccess
            Dim _drugsTable As ClsTbTwo
            ' On send the source is searched with type None and an empty path; on receive with the
            ' transfer type and _StrPath.
            _drugsTable = _drugsaccess._Search(_Tb_info, Nothing, IIf(Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, Me._Type_DataTrasfer), IIf(Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, Me._StrPath))

            _Current_SubTable = 0
            _Max_subTable = _drugsTable.Rows.Count
            For Each _Row As DataRow In _drugsTable.Rows
                _Tb_info = New ClsTbTwo.InfoTable
                If Not IsDBNull(_Row("Days_TbTwo")) Then _Tb_info._Days = _Row("Days_TbTwo")
                If Not IsDBNull(_Row("EndDate_TbTwo")) Then _Tb_info._EndDate = _Row("EndDate_TbTwo")
                If Not IsDBNull(_Row("ID_TbUser")) Then _Tb_info._ID_TbUser = _Row("ID_TbUser")
                If Not IsDBNull(_Row("Months_TbTwo")) Then _Tb_info._Months = _Row("Months_TbTwo")
                If Not IsDBNull(_Row("Sharhe_TbTwo")) Then _Tb_info._Sharhe = _Row("Sharhe_TbTwo")
                If Not IsDBNull(_Row("StartDate_TbTwo")) Then _Tb_info._StartDate = _Row("StartDate_TbTwo")
                If Not IsDBNull(_Row("Years_TbTwo")) Then _Tb_info._Years = _Row("Years_TbTwo")
                ' Unlike TbOne, TbTwo also carries AccetedInSanavat_TbTwo, and its user column is
                ' read as ID_TbUser.
                If Not IsDBNull(_Row("AccetedInSanavat_TbTwo")) Then _Tb_info._AccetedInSanavat_TbTwo = _Row("AccetedInSanavat_TbTwo")
                If Not IsDBNull(_Row("Type_For_Form_TbTwo")) Then _Tb_info._Type_For_Form_TbTwo = _Row("Type_For_Form_TbTwo")
                If Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                    ' On send the source ID_TbTwo and ID_TbH580 travel to the file unchanged.
                    If Not IsDBNull(_Row("ID_TbTwo")) Then _Tb_info._ID_TbTwo = _Row("ID_TbTwo")
                    If Not IsDBNull(_Row("ID_TbH580")) Then _Tb_info._ID_TbH580 = _Row("ID_TbH580")
                    _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Send
                    Dim _ExcellentDrugAccess As New ClsTbTwoAccess
                    ' A -1 insert result marks failure, and the non-short-circuit And keeps later
                    ' rows running.
                    _return_val = _return_val And _ExcellentDrugAccess._Insert(_Tb_info, ClsGlobal._TypeDataBase.Send, Me._StrPath) <> -1
                Else
                    ' The file key becomes the transfer ID, so the local ID_TbTwo is assigned by
                    ' lookup or insert, not copied.
                    If Not IsDBNull(_Row("ID_TbTwo")) Then _Tb_info._ID_TbTwo_Transfer = _Row("ID_TbTwo")
                    _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Receive
                    _Tb_info._ID_TbH580 = _Var_NSerial_TbH580_Receive
                    Dim _Tb_Info_03 As New ClsTbTwo.InfoTable
                    _Tb_Info_03._ID_TbH580 = _Tb_info._ID_TbH580
                    _Tb_Info_03._Id_TbPrs = _Tb_info._Id_TbPrs
                    _Tb_Info_03._ID_TbTwo_Transfer = _Tb_info._ID_TbTwo_Transfer
                    _Tb_Info_03._selection = ClsGlobal._Selection._By_Header
                    Dim _dt_Tb_Info_04 As New ClsTbTwoAccess
                    Dim _Dt_Tb_Info_5 As ClsTbTwo
                    _Dt_Tb_Info_5 = _dt_Tb_Info_04._Search(_Tb_Info_03, Nothing, ClsGlobal._TypeDataBase.None, "")

                    ' A single match on header, person and transfer ID is updated in place; any
                    ' other count inserts a new local row.
                    If _Dt_Tb_Info_5.Rows.Count = 1 Then
                        _Tb_info._ID_TbTwo = _Dt_Tb_Info_5.Rows(0)("ID_TbTwo")
                        Dim _dtTbTwo As New ClsTbTwoAccess
                        _return_val = _return_val And _dtTbTwo._Update(_Tb_info)
                    Else
                        Dim _dtTbTwo As New ClsTbTwoAccess
                        _return_val = _return_val And _dtTbTwo._Insert(_Tb_info, ClsGlobal._TypeDataBase.None, "") <> -1
                    End If
                End If
                _Current_SubTable += 1
                bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
            Next
        End If
        ' Closing report: count done with total 1, or (1,1) when nothing was processed or the
        ' branch was skipped with the counter at 0.
        bgwMain.ReportProgress(IIf(_Current_SubTable = 0, 1, _Current_SubTable), 1)

        Return _return_val

    End Function
    ''' <summary>
    ''' Same flow for TbThree rows, except that the row's header, person and key columns are read
    ''' before the direction is chosen.
    ''' </summary>
    Public Function _Modify_TbThree(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long, ByVal _Var_NSerial_TbH580_Send As Long, ByVal _Var_NSerial_TbH580_Receive As Long) As Boolean
        Dim _return_val As Boolean = True

        ' Runs unless the send header is -1 and the receive header is 0 at once.
        If Not _Var_NSerial_TbH580_Send = -1 Or Not _Var_NSerial_TbH580_Receive = 0 Then
            Dim _Tb_info As New ClsTbThree.InfoTable
            _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Send
            _Tb_info._ID_TbH580 = IIf(Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Receive, _Var_NSerial_TbH580_Send, 0)
            _Tb_info._selection = ClsGlobal._Selection._By_Header
            Dim _accessOperations As New ClsTbThreeAccess
            Dim _Table As ClsTbThree
            ' Send searches with type None and an empty path; receive searches with the transfer
            ' type and _StrPath.
            _Table = _accessOperations._Search(_Tb_info, Nothing, IIf(Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, Me._Type_DataTrasfer), IIf(Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, Me._StrPath))
            _Current_SubTable = 0
            _Max_subTable = _Table.Rows.Count

            For Each _Row As DataRow In _Table.Rows
                _Tb_info = New ClsTbThree.InfoTable
                If Not IsDBNull(_Row("AccetedInSanavat_TbThree")) Then _Tb_info._AccetedInSanavat_TbThree = _Row("AccetedInSanavat_TbThree")
                If Not IsDBNull(_Row("Days_TbThree")) Then _Tb_info._Days = _Row("Days_TbThree")
                If Not IsDBNull(_Row("EndDate_TbThree")) Then _Tb_info._EndDate = _Row("EndDate_TbThree")
                ' These three IDs are taken from the row in both directions; each branch below
                ' then overwrites the person serial, and receive also overwrites the header.
                If Not IsDBNull(_Row("ID_TbH580")) Then _Tb_info._ID_TbH580 = _Row("ID_TbH580")
                If Not IsDBNull(_Row("Id_TbPrs_TbThree")) Then _Tb_info._Id_TbPrs = _Row("Id_TbPrs_TbThree")
                If Not IsDBNull(_Row("ID_TbThree")) Then _Tb_info._ID_TbThree = _Row("ID_TbThree")
                If Not IsDBNull(_Row("ID_TbUser")) Then _Tb_info._ID_TbUser = _Row("ID_TbUser")
                If Not IsDBNull(_Row("Months_TbThree")) Then _Tb_info._Months = _Row("Months_TbThree")
                If Not IsDBNull(_Row("Sharhe_TbThree")) Then _Tb_info._Sharhe = _Row("Sharhe_TbThree")
                If Not IsDBNull(_Row("StartDate_TbThree")) Then _Tb_info._StartDate = _Row("StartDate_TbThree")
                If Not IsDBNull(_Row("Years_TbThree")) Then _Tb_info._Years = _Row("Years_TbThree")
                If Not IsDBNull(_Row("Type_For_Form_TbThree")) Then _Tb_info._Type_For_Form_TbThree = _Row("Type_For_Form_TbThree")
                If Not IsDBNull(_Row("AccetedInSanavat_TbThree")) Then _Tb_info._AccetedInSanavat_TbThree = _Row("AccetedInSanavat_TbThree")

                ' On send the person serial is replaced by the sending one, while ID_TbThree and
                ' ID_TbH580 stay as read from the row.
                If Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                    If Not IsDBNull(_Row("ID_TbThree")) Then _Tb_info._ID_TbThree = _Row("ID_TbThree")
                    If Not IsDBNull(_Row("ID_TbH580")) Then _Tb_info._ID_TbH580 = _Row("ID_TbH580")
                    _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Send
                    Dim _accessOperations2 As New ClsTbThreeAccess
                    ' Insert into the file at _StrPath; a -1 result makes the method return False
                    ' but does not stop the loop.
                    _return_val = _return_val And _accessOperations2._Insert(_Tb_info, ClsGlobal._TypeDataBase.Send, Me._StrPath) <> -1
                Else
                    ' On receive the file key is kept as the transfer ID; _ID_TbThree still holds
                    ' the file row's ID unless a single local match replaces it.
                    If Not IsDBNull(_Row("ID_TbThree")) Then _Tb_info._ID_TbThree_Transfer = _Row("ID_TbThree")
                    _Tb_info._Id_TbPrs = _Var_NSerial_Prs_Receive
                    _Tb_info._ID_TbH580 = _Var_NSerial_TbH580_Receive
                    Dim _Tb_Info_03 As New ClsTbThree.InfoTable
                    _Tb_Info_03._ID_TbH580 = _Tb_info._ID_TbH580
                    _Tb_Info_03._Id_TbPrs = _Tb_info._Id_TbPrs
                    _Tb_Info_03._ID_TbThree_Transfer = _Tb_info._ID_TbThree_Transfer
                    _Tb_Info_03._selection = ClsGlobal._Selection._By_Header
                    Dim _dt_Tb_Info_04 As New ClsTbThreeAccess
                    Dim _Dt_Tb_Info_5 As ClsTbThree
                    _Dt_Tb_Info_5 = _dt_Tb_Info_04._Search(_Tb_Info_03, Nothing, ClsGlobal._TypeDataBase.None, "")

                    ' With exactly one local match the row is updated under that match's
                    ' ID_TbThree; otherwise it is inserted.
                    If _Dt_Tb_Info_5.Rows.Count = 1 Then
                        _Tb_info._ID_TbThree = _Dt_Tb_Info_5.Rows(0)("ID_TbThree")
                        Dim _dtTbTwo As New ClsTbThreeAccess
                        _return_val = _return_val And _dtTbTwo._Update(_Tb_info)
                    Else
                        Dim _dtTbTwo As New ClsTbThreeAccess
                        _return_val = _return_val And _dtTbTwo._Insert(_Tb_info, ClsGlobal._TypeDataBase.None, "") <> -1
                    End If
                End If
                _Current_SubTable += 1
                ' Per-row progress as rows done with the row total.
                bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
            Next
        End If

        ' Final report: count done with 1, or (1,1) when the counter is 0.
        bgwMain.ReportProgress(IIf(_Current_SubTable = 0, 1, _Current_SubTable), 1)

        Return _return_val

    End Function
End Class
