' Copies the dependent (Takafol) rows of one person from a source store to a target store, either
' sending local rows out to the transfer store at _StrPath or receiving rows from that store into
' the local database. In receive mode each row is re-owned by the receiving person and matched to
' an existing local row by code, then updated, inserted or rejected. Progress goes through bgwMain
' using the form's shared counters _Current_Table, _Max_Table, _Current_Stage and _Max_Stage.
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every row's insert or update succeeds. A failing row sets the result
    ''' to False, but the loop still processes the remaining rows. Work is skipped only when both
    ''' serials are -1.
    ''' </summary>
    Public Function _Modify_TbTakafol(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean
        Dim _Return_Result As Boolean = True
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then

            Dim _Info_Table As New ClsTbTakafolData.InfoTable
            '''شرط بر اساس شخص
            _Info_Table._Id_TbPrs = _Var_NSerial_Prs_Send


            Dim _Access_Table As New ClsTbTakafolAccess
            ' In Send mode rows are read from the local database (None, no path) and written to
            ' the store at _StrPath. Otherwise they are read from the _Type_DataTrasfer store at
            ' _StrPath and written locally.
            Dim _Info_Data As ClsTbTakafolData = _Access_Table._Search(_Info_Table, False, Nothing, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))


            _Current_Table = 0
            ' Per-row progress in the loop below is measured against this row count.
            _Max_Table = _Info_Data.Rows.Count

            For Each _Itm_Dr As DataRow In _Info_Data.Rows
                _Info_Table = New ClsTbTakafolData.InfoTable


                If Not IsDBNull(_Itm_Dr.Item("Code_TbTakafol")) Then _Info_Table._Code_TbTakafol = _Itm_Dr.Item("Code_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("DateModified_TbTakafol")) Then _Info_Table._DateModified_TbTakafol = _Itm_Dr.Item("DateModified_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("DtBorn_TbTakafol")) Then _Info_Table._DtBorn_TbTakafol = _Itm_Dr.Item("DtBorn_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("Family_TbTakafol")) Then _Info_Table._Family_TbTakafol = _Itm_Dr.Item("Family_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("ID_Log_TbTakafol")) Then _Info_Table._ID_Log_TbTakafol = _Itm_Dr.Item("ID_Log_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("ID_TbPrs")) Then _Info_Table._Id_TbPrs = _Itm_Dr.Item("ID_TbPrs")
                If Not IsDBNull(_Itm_Dr.Item("ID_TbTakafol")) Then _Info_Table._ID_TbTakafol = _Itm_Dr.Item("ID_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("ID_TbUser")) Then _Info_Table._ID_TbUser = _Itm_Dr.Item("ID_TbUser")
                If Not IsDBNull(_Itm_Dr.Item("Jensiat_TbTakafol")) Then _Info_Table._Jensiat_TbTakafol = _Itm_Dr.Item("Jensiat_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("Name_TbTakafol")) Then _Info_Table._Name_TbTakafol = _Itm_Dr.Item("Name_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("Nesbat_TbTakafol")) Then _Info_Table._Nesbat_TbTakafol = _Itm_Dr.Item("Nesbat_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("NFather_TbTakafol")) Then _Info_Table._NFather_TbTakafol = _Itm_Dr.Item("NFather_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("OccupationState_TbTakafol")) Then _Info_Table._OccupationState_TbTakafol = _Itm_Dr.Item("OccupationState_TbTakafol")
                If Not IsDBNull(_Itm_Dr.Item("Status_Taahol_TbTakafol")) Then _Info_Table._Status_Taahol_TbTakafol = _Itm_Dr.Item("Status_Taahol_TbTakafol")

                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then

                    If Not IsDBNull(_Itm_Dr.Item("ID_TbTakafol")) Then _Info_Table._ID_TbTakafol = _Itm_Dr.Item("ID_TbTakafol")
                    If Not IsDBNull(_Itm_Dr.Item("ID_TbPrs")) Then _Info_Table._Id_TbPrs = _Itm_Dr.Item("ID_TbPrs")

                    Dim _Access_Send_Insert As New ClsTbTakafolAccess
                    _Return_Result = _Return_Result And Not (_Access_Send_Insert._Insert(_Info_Table, ClsGlobal._TypeDataBase.Send, _StrPath) = -1)
                Else
                    ' The source row's ID is kept in _ID_TbTakafol_Transfer, while the record is
                    ' re-owned by the receiving person.
                    If Not IsDBNull(_Itm_Dr.Item("ID_TbTakafol")) Then _Info_Table._ID_TbTakafol_Transfer = _Itm_Dr.Item("ID_TbTakafol")
                    _Info_Table._Id_TbPrs = _Var_NSerial_Prs_Receive

                    Dim _Info_Table_Prs_Receive As New ClsTbTakafolData.InfoTable

                    _Info_Table_Prs_Receive._Id_TbPrs = _Var_NSerial_Prs_Receive
                    _Info_Table_Prs_Receive._Code_TbTakafol = _Info_Table._Code_TbTakafol

                    Dim _Access_Prs_Receive As New ClsTbTakafolAccess
                    ' Looks up an existing local row with the receiving person and the same code,
                    ' so that receiving again updates that row instead of adding a duplicate.
                    Dim _Info_Data_Prs_Receive As ClsTbTakafolData = _Access_Prs_Receive._Search(_Info_Table_Prs_Receive, False, Nothing, ClsGlobal._TypeDataBase.None, "")

                    If _Info_Data_Prs_Receive.Rows.Count = 1 Then
                        ' With exactly one match, its local ID is reused so that the update
                        ' targets that row.
                        _Info_Table._ID_TbTakafol = _Info_Data_Prs_Receive.Rows(0).Item("ID_TbTakafol")

                        Dim _Access_Prs_Receive_Update As New ClsTbTakafolAccess
                        _Return_Result = _Return_Result And _Access_Prs_Receive_Update._Update(_Info_Table)
                    ElseIf _Info_Data_Prs_Receive.Rows.Count = 0 Then
                        Dim _Access_Prs_Receive_Insert As New ClsTbTakafolAccess
                        _Return_Result = _Return_Result And Not (_Access_Prs_Receive_Insert._Insert(_Info_Table, ClsGlobal._TypeDataBase.None, "") = -1)
                    Else
                        ' More than one match is ambiguous, so the row is neither inserted nor
                        ' updated and the result becomes False.
                        _Return_Result = False
                    End If
                End If


                _Current_Table += 1
                bgwMain.ReportProgress(_Current_Table, _Max_Table)
            Next
        Else
            _Current_Table += 1
            ' With no person, one step is still reported, for example progress 1 of 1, so the bar
            ' still moves.
            bgwMain.ReportProgress(_Current_Table, 1)
        End If

        ' The stage counter advances once per call on both paths, which keeps it in step with
        ' _Max_Stage.
        _Current_Stage += 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)
        Return _Return_Result
    End Function
End Class
