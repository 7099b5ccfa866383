' Copies a person's debt header records and their detail rows between the local database and a
' transfer database at _StrPath, in the direction set by _Type_DataTrasfer. _Modify_TbHBedehiKosor
' reads the headers. In Send mode it inserts them into the transfer file; otherwise it matches
' each header to an existing local row and updates it, or inserts it when no match is found. For
' each header that succeeds, it passes the source header ID and the new header ID to
' _Modify_TbDBedehiKosor and _Modify_TbHokms. _Modify_TbDBedehiKosor handles detail rows the same
' way and hands each one on to _Modify_TbFiBedehiKosor. Progress goes through bgwMain using
' counters held in form fields, which these methods reset and advance.
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form


#Region "Tb_Bedehi"

    Public Function _Modify_TbHBedehiKosor(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean

        ' _var_Success holds the result for the current row only, while _var_AllSuccess stays
        ' False once any row fails; the loop still processes the remaining rows.
        Dim _var_Success As Boolean = True
        Dim _var_AllSuccess As Boolean = True
        Dim _Var_ID_Send As Long
        Dim _infoSearch As ClsTbHBedehiKosorData.infoTable
        ' A serial of -1 marks a missing person, so the copy is skipped only when both the send
        ' and receive serials are -1.
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then

            _infoSearch = New ClsTbHBedehiKosorData.infoTable
            _infoSearch._ID_TBPrs = _Var_NSerial_Prs_Send

            ' The search is always filtered by the send-side person serial. In Send mode the rows
            ' come from the default database (None, empty path); otherwise they come from the
            ' _Type_DataTrasfer database at _StrPath.
            Dim _TbHBedehiKosorData As ClsTbHBedehiKosorData = (New ClsTbHBedehiKosorAccess)._Search(_infoSearch, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))

            _Var_ID_Send = -1
            Dim _Var_NSerial_Receive As Long = -1

            Dim _info As ClsTbHBedehiKosorData.infoTable

            _Current_Table = 0
            ' Used with _Current_Table as the progress value and user state reported once per
            ' header row.
            _Max_Table = _TbHBedehiKosorData.Rows.Count

            For Each dtr As DataRow In _TbHBedehiKosorData.Rows

                ' Record and sub-table counters restart for each header so that detail progress is
                ' reported per header.
                _Current_Record = 0
                _Current_SubTable = 0

                _info = New ClsTbHBedehiKosorData.infoTable

                ' Null columns are skipped, so the matching info fields keep their default values.
                If Not IsDBNull(dtr.Item("Dt_HBedehiKosor")) Then _info._Dt_HBedehiKosor = dtr.Item("Dt_HBedehiKosor") 'String
                If Not IsDBNull(dtr.Item("DtSodor_HBedehiKosor")) Then _info._DtSodor_HBedehiKosor = dtr.Item("DtSodor_HBedehiKosor") 'String
                If Not IsDBNull(dtr.Item("FiGhest")) Then _info._FiGhest = dtr.Item("FiGhest") 'Long
                If Not IsDBNull(dtr.Item("ID_Log_TbHBedehiKosor")) Then _info._ID_Log_TbHBedehiKosor = dtr.Item("ID_Log_TbHBedehiKosor") 'Long
                If Not IsDBNull(dtr.Item("ID_TbUser")) Then _info._ID_TBUser = dtr.Item("ID_TbUser") 'Long
                If Not IsDBNull(dtr.Item("Mabna")) Then _info._Mabna = dtr.Item("Mabna") 'Long
                If Not IsDBNull(dtr.Item("mah")) Then _info._mah = dtr.Item("mah") 'Integer
                If Not IsDBNull(dtr.Item("roz")) Then _info._roz = dtr.Item("roz") 'Integer
                If Not IsDBNull(dtr.Item("sal")) Then _info._sal = dtr.Item("sal") 'Integer
                If Not IsDBNull(dtr.Item("Serial")) Then _info._Serial = dtr.Item("Serial") 'Long
                If Not IsDBNull(dtr.Item("Sn_HBedehiKosor")) Then _info._Sn_HBedehiKosor = dtr.Item("Sn_HBedehiKosor") 'String
                If Not IsDBNull(dtr.Item("Dt_HBedehiKosor")) Then _info._Dt_HBedehiKosor = dtr.Item("Dt_HBedehiKosor") 'String
                If Not IsDBNull(dtr.Item("Status")) Then _info._Status = CType(dtr.Item("Status"), ClsGlobal._StateHokm)
                If Not IsDBNull(dtr.Item("Sahm_Mostakhdem")) Then _info._Sahm_Mostakhdem = dtr.Item("Sahm_Mostakhdem") 'Long 
                If Not IsDBNull(dtr.Item("Sahm_Mostakhdem_H")) Then _info._Sahm_Mostakhdem_H = dtr.Item("Sahm_Mostakhdem_H") 'String 
                If Not IsDBNull(dtr.Item("TedadGhest")) Then _info._TedadGhest = dtr.Item("TedadGhest") 'Integer 
                If Not IsDBNull(dtr.Item("Type_Bedhi")) Then _info._Type_Bedhi = CType(dtr.Item("Type_Bedhi"), ClsGlobal._TypeBedehiKosor) 'Integer 
                ' Unlike the other columns, a null execution date is set to 0 explicitly.
                If Not IsDBNull(dtr.Item("DtEjra_TbHBedehiKosor")) Then
                    _info._DtEjra_TbHBedehiKosor = dtr.Item("DtEjra_TbHBedehiKosor") 'String 
                Else
                    _info._DtEjra_TbHBedehiKosor = 0
                End If

                ' Send mode keeps the source row's own ID, stamps the send-side person and inserts
                ' into the transfer file; _Insert returns the new ID, or -1 on failure.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then

                    If Not IsDBNull(dtr.Item("ID_TbHBedehiKosor")) Then _info._ID_TbHBedehiKosor = dtr.Item("ID_TbHBedehiKosor") 'Long 
                    If Not IsDBNull(dtr.Item("ID_TbHokms")) Then _info._ID_TbHokms = dtr.Item("ID_TbHokms") 'Integer

                    _Var_ID_Send = _info._ID_TbHBedehiKosor

                    _info._ID_TBPrs = _Var_NSerial_Prs_Send

                    _Var_NSerial_Receive = (New ClsTbHBedehiKosorAccess)._Insert(_info, ClsGlobal._TypeDataBase.Send, _StrPath)

                    _var_Success = (_Var_NSerial_Receive <> -1)

                Else

                    ' When receiving, the source ID is stored as the transfer ID, which lets a
                    ' later receive of the same data find the row it created earlier.
                    If Not IsDBNull(dtr.Item("ID_TbHBedehiKosor")) Then _info._ID_TbHBedehiKosor_Transfer = dtr.Item("ID_TbHBedehiKosor") 'Long 

                    _info._ID_TBPrs = _Var_NSerial_Prs_Receive

                    _Var_ID_Send = _info._ID_TbHBedehiKosor_Transfer

                    Dim _InfoAlter As New ClsTbHBedehiKosorData.infoTable
                    _InfoAlter._ID_TBPrs = _info._ID_TBPrs
                    _InfoAlter._ID_TbHBedehiKosor_Transfer = _info._ID_TbHBedehiKosor_Transfer
                    ' Looks in the local database for a row with the same person and transfer ID.
                    ' For example, the first import finds 0 rows and inserts, and a second import
                    ' of the same file finds 1 row and updates it, keeping its local ID. Two or
                    ' more matches also lead to an insert.
                    Dim _TbHBedehiKosorDataNess As ClsTbHBedehiKosorData = (New ClsTbHBedehiKosorAccess)._Search(_InfoAlter, ClsGlobal._TypeDataBase.None, "")
                    If _TbHBedehiKosorDataNess.Rows.Count = 1 Then
                        _info._ID_TbHBedehiKosor = _TbHBedehiKosorDataNess.Rows(0).Item("ID_TbHBedehiKosor")

                        _Var_NSerial_Receive = _info._ID_TbHBedehiKosor
                        _var_Success = (New ClsTbHBedehiKosorAccess)._Update(_info, ClsGlobal._TypeDataBase.None, "")

                    Else
                        _Var_NSerial_Receive = (New ClsTbHBedehiKosorAccess)._Insert(_info, ClsGlobal._TypeDataBase.None, "")
                        _var_Success = (_Var_NSerial_Receive <> -1)
                    End If

                End If

                ' Child tables are copied only when the header succeeded. Each receives the source
                ' header ID, used to read the children, and the new header ID, used to attach
                ' them. The IIf keeps a failure already recorded and never turns it back to True.
                If _var_Success Then
                    _var_Success = IIf(_Modify_TbDBedehiKosor(_Var_ID_Send, _Var_NSerial_Receive) = False, False, _var_Success)

                    _var_Success = IIf(_Modify_TbHokms(_Var_NSerial_Prs_Send, _Var_NSerial_Prs_Receive, _Var_ID_Send, _Var_NSerial_Receive) = False, False, _var_Success)


                End If

                If Not _var_Success Then _var_AllSuccess = False

                _Current_Table += 1

                ' Reports the finished header count out of _Max_Table.
                bgwMain.ReportProgress(_Current_Table, _Max_Table)

            Next
        Else
            ' With no person to copy, a single step is reported, and the IIf keeps the reported
            ' value from being 0.
            _Current_Table += 1
            bgwMain.ReportProgress(IIf(_Current_Table = 0, 1, _Current_Table), 1)
        End If

        ' The stage counter advances once per call, whichever branch ran.
        _Current_Stage += 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)

        Return _var_AllSuccess

    End Function

    ''' <summary>
    ''' Copies the detail rows of one header and returns False if any row, or any of its child rows,
    ''' failed. It is called once per header, with that header's source ID and new ID.
    ''' </summary>
    Public Function _Modify_TbDBedehiKosor(ByVal _var_NSerial_TbHBedehiKosor_Send As Long, ByVal _var_NSerial_TbHBedehiKosor_Receive As Long) As Boolean
        Dim _success As Boolean = True
        Dim _AllSuccess As Boolean = True
        ' _Var_ID is never assigned and is passed to _Modify_TbFiBedehiKosor as -1.
        Dim _Var_ID As Long = -1

        Dim _Var_ID_DTbHBedehiKosor As Long = -1

        ' Both IDs equal to -1 means the header was not available, so only a single progress step
        ' is reported.
        If _var_NSerial_TbHBedehiKosor_Send <> -1 Or _var_NSerial_TbHBedehiKosor_Receive <> -1 Then
            Dim info As New ClsTbDBedehiKosorData.infoTable
            info._ID_TbHBedehiKosor = _var_NSerial_TbHBedehiKosor_Send
            ' The filter uses the send-side header ID. The source database is chosen by the same
            ' rule as for the headers.
            Dim _TbDBedehiKosorData As ClsTbDBedehiKosorData = (New ClsTbDBedehiKosorAccess)._Search(info, Nothing, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))

            _Current_SubTable = 0
            _Max_subTable = _TbDBedehiKosorData.Rows.Count

            For Each dtr As DataRow In _TbDBedehiKosorData.Rows

                _Current_Record = 0

                info = New ClsTbDBedehiKosorData.infoTable

                If Not IsDBNull(dtr.Item("Dt_Register")) Then info._Dt_Register = dtr.Item("Dt_Register") 'String 
                If Not IsDBNull(dtr.Item("Dt_Sodor_Govahi")) Then info._Dt_Sodor_Govahi = dtr.Item("Dt_Sodor_Govahi") 'String 
                If Not IsDBNull(dtr.Item("DtEnd")) Then info._DtEnd = dtr.Item("DtEnd") 'String 
                If Not IsDBNull(dtr.Item("DtStart")) Then info._DtStart = dtr.Item("DtStart") 'String 
                If Not IsDBNull(dtr.Item("ID_Log_TbDBedehiKosor")) Then info._ID_Log_TbDBedehiKosor = dtr.Item("ID_Log_TbDBedehiKosor") 'Long 
                If Not IsDBNull(dtr.Item("ID_TbUser")) Then info._ID_TbUser = dtr.Item("ID_TbUser") 'Long 
                If Not IsDBNull(dtr.Item("mah_TbDBedehiKosor")) Then info._mah_TbDBedehiKosor = dtr.Item("mah_TbDBedehiKosor") 'Integer 
                If Not IsDBNull(dtr.Item("roz_TbDBedehiKosor")) Then info._roz_TbDBedehiKosor = dtr.Item("roz_TbDBedehiKosor") 'Integer 
                If Not IsDBNull(dtr.Item("sal_TbDBedehiKosor")) Then info._sal_TbDBedehiKosor = dtr.Item("sal_TbDBedehiKosor") 'Integer 
                If Not IsDBNull(dtr.Item("Sharhe")) Then info._Sharhe = dtr.Item("Sharhe") 'String 
                If Not IsDBNull(dtr.Item("Sn_Govahi")) Then info._Sn_Govahi = dtr.Item("Sn_Govahi") 'String 
                If Not IsDBNull(dtr.Item("Type")) Then info._Type = dtr.Item("Type")

                ' Send mode keeps both the detail ID and the header ID from the source row, so the
                ' detail row stays linked to the source header key inside the transfer file.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then

                    If Not IsDBNull(dtr.Item("ID_TbDBedehiKosor")) Then info._ID_TbDBedehiKosor = dtr.Item("ID_TbDBedehiKosor") 'Long 

                    If Not IsDBNull(dtr.Item("ID_TbHBedehiKosor")) Then info._ID_TbHBedehiKosor = dtr.Item("ID_TbHBedehiKosor") 'Long 

                    _Var_ID_DTbHBedehiKosor = (New ClsTbDBedehiKosorAccess)._Insert(info, ClsGlobal._TypeDataBase.Send, _StrPath)

                    _success = _Var_ID_DTbHBedehiKosor <> -1

                Else
                    ' When receiving, the source detail ID becomes the transfer ID, and the header
                    ' ID is replaced by the new local header ID, so each detail attaches to the
                    ' header the caller just inserted or updated.
                    If Not IsDBNull(dtr.Item("ID_TbDBedehiKosor")) Then info._ID_TbDBedehiKosor_Transfer = dtr.Item("ID_TbDBedehiKosor") 'Long 
                    info._ID_TbHBedehiKosor = _var_NSerial_TbHBedehiKosor_Receive

                    Dim _InfoAlter As New ClsTbDBedehiKosorData.infoTable
                    _InfoAlter._ID_TbHBedehiKosor = info._ID_TbHBedehiKosor
                    _InfoAlter._ID_TbDBedehiKosor_Transfer = info._ID_TbDBedehiKosor_Transfer

                    ' An existing detail matches on both the local header and the transfer ID;
                    ' exactly one match is updated, and any other count leads to an insert.
                    Dim _TbDBedehiKosorDataNew As ClsTbDBedehiKosorData = (New ClsTbDBedehiKosorAccess)._Search(_InfoAlter, Nothing, ClsGlobal._TypeDataBase.None, "")
                    If _TbDBedehiKosorDataNew.Rows.Count = 1 Then
                        info._ID_TbDBedehiKosor = _TbDBedehiKosorDataNew.Rows(0).Item("ID_TbDBedehiKosor")
                        _Var_ID_DTbHBedehiKosor = info._ID_TbDBedehiKosor

                        _success = (New ClsTbDBedehiKosorAccess)._Update(info)

                    Else
                        _Var_ID_DTbHBedehiKosor = (New ClsTbDBedehiKosorAccess)._Insert(info, ClsGlobal._TypeDataBase.None, "")
                        _success = _Var_ID_DTbHBedehiKosor <> -1

                    End If
                End If

                If _success Then

                    ' Rows under this detail are copied only after the detail succeeded, using
                    ' both header IDs and the new detail ID.
                    _success = IIf(_Modify_TbFiBedehiKosor(_var_NSerial_TbHBedehiKosor_Send, _var_NSerial_TbHBedehiKosor_Receive, _Var_ID, _Var_ID_DTbHBedehiKosor) = False, False, _success)

                End If

                If Not _success Then _AllSuccess = False

                _Current_SubTable += 1

                ' Reports detail progress out of _Max_subTable, which was set from this header's
                ' row count.
                bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
            Next
        Else
            ' _Max_subTable is forced to 1 so the single skipped step shows as complete.
            _Current_SubTable += 1
            _Max_subTable = 1
            bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
        End If
        ' A final report with a maximum of 1 closes the sub-table progress, and the IIf keeps the
        ' reported value from being 0.
        bgwMain.ReportProgress(IIf(_Current_SubTable = 0, 1, _Current_SubTable), 1)
        Return _AllSuccess
    End Function


#End Region


End Class
