' Both methods copy one person's rows of a header table and a detail table between the current
' database and a transfer store named by _StrPath, with _Type_DataTrasfer choosing the direction.
' On Send, rows read from the current database are inserted into the store. For any other type,
' rows read from the store are merged into the current database: each is matched on a key and then
' updated or inserted. The methods share the form's progress counters (_Current_Table, _Max_Table,
' _Current_Stage, _Max_Stage) and report through bgwMain, so they are meant to run inside that
' worker with progress reporting enabled.
Imports System.Windows.Forms.Application
Partial Public Class FrmSendDataToCenter


#Region "Modify functions"

    ''' <summary>
    ''' تغییر وضعیت رکوردها
    ''' </summary>
    Public Function _Modify_TbInputHeaderAllHokm(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean
        ' Sends or receives the decree header rows of one person. The result is False if any row
        ' fails, and it is True when no rows exist.
        Dim _Ok As Boolean = True

        Dim _Row As DataRow
        Dim _Info As ClsTbInputHeaderAllHokmData.InfoTable
        Dim _InfoDt As ClsTbInputHeaderAllHokmData

        ' _Infosearch and _InfoDtsearch are used only on receive, to look up an existing local row
        ' that matches the incoming one.
        Dim _Infosearch As ClsTbInputHeaderAllHokmData.InfoTable
        Dim _InfoDtsearch As ClsTbInputHeaderAllHokmData

        ' When both serials are -1 no database call is made and only a single progress step is
        ' reported; either serial being set is enough to enter.
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then

            _Info = New ClsTbInputHeaderAllHokmData.InfoTable
            ' Source rows are always filtered by the send-side serial, in both directions; the
            ' receive serial is used only later, as the owner of rows written locally.
            _Info._ID_TbPrs = _Var_NSerial_Prs_Send
            Dim _Access As New ClsTbInputHeaderAllHokmAccess
            ' On Send the rows come from the current database (None with an empty path); otherwise
            ' they come from the store at _StrPath, with the transfer type itself passed as the
            ' source kind.
            _InfoDt = _Access._Search(_Info, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, Me._StrPath))
            Me._Current_Table = 0
            ' _Max_Table becomes the row count, so with 3 rows the per-row reports run 1/3, 2/3,
            ' 3/3.
            Me._Max_Table = _InfoDt.Rows.Count

            For Each _Row In _InfoDt.Rows

                ' A fresh InfoTable per row keeps values of the previous row out of columns that
                ' are null in this one; a null column leaves the property at its default.
                _Info = New ClsTbInputHeaderAllHokmData.InfoTable

                If Not IsDBNull(_Row.Item("ChildNo")) Then _Info._ChildNo = _Row.Item("ChildNo")

                If Not IsDBNull(_Row.Item("YearGov")) Then _Info._YearGov = _Row.Item("YearGov")

                If Not IsDBNull(_Row.Item("MonthGov")) Then _Info._MonthGov = _Row.Item("MonthGov")

                If Not IsDBNull(_Row.Item("DayGov")) Then _Info._DayGov = _Row.Item("DayGov")

                If Not IsDBNull(_Row.Item("YearErfaghi")) Then _Info._YearErfaghi = _Row.Item("YearErfaghi")

                If Not IsDBNull(_Row.Item("MonthErfaghi")) Then _Info._MonthErfaghi = _Row.Item("MonthErfaghi")

                If Not IsDBNull(_Row.Item("DayErfaghi")) Then _Info._DayErfaghi = _Row.Item("DayErfaghi")

                If Not IsDBNull(_Row.Item("Yearbaz")) Then _Info._Yearbaz = _Row.Item("Yearbaz")

                If Not IsDBNull(_Row.Item("Monthbaz")) Then _Info._Monthbaz = _Row.Item("Monthbaz")

                If Not IsDBNull(_Row.Item("Daybaz")) Then _Info._Daybaz = _Row.Item("Daybaz")

                If Not IsDBNull(_Row.Item("Code")) Then _Info._Code = _Row.Item("Code")

                If Not IsDBNull(_Row.Item("Course")) Then _Info._Course = _Row.Item("Course")

                If Not IsDBNull(_Row.Item("DtEjra")) Then _Info._DtEjra = _Row.Item("DtEjra")

                If Not IsDBNull(_Row.Item("DtSodor")) Then _Info._DtSodor = _Row.Item("DtSodor")

                If Not IsDBNull(_Row.Item("DtTimeModified_TbInputHeaderAllHokm")) Then _Info._DtTimeModified_TbInputHeaderAllHokm = _Row.Item("DtTimeModified_TbInputHeaderAllHokm")

                If Not IsDBNull(_Row.Item("EventCode")) Then _Info._EventCode = _Row.Item("EventCode")

                If Not IsDBNull(_Row.Item("GradeRotbe")) Then _Info._GradeRotbe = _Row.Item("GradeRotbe")

                If Not IsDBNull(_Row.Item("Madrak")) Then _Info._Madrak = _Row.Item("Madrak")

                If Not IsDBNull(_Row.Item("NoSodor")) Then _Info._NoSodor = _Row.Item("NoSodor")

                If Not IsDBNull(_Row.Item("Post")) Then _Info._Post = _Row.Item("Post")

                If Not IsDBNull(_Row.Item("Rank")) Then _Info._Rank = _Row.Item("Rank")

                If Not IsDBNull(_Row.Item("Raste_TbInputHeaderAllHokm")) Then _Info._Raste_TbInputHeaderAllHokm = _Row.Item("Raste_TbInputHeaderAllHokm")

                If Not IsDBNull(_Row.Item("ReshteMadrak")) Then _Info._ReshteMadrak = _Row.Item("ReshteMadrak")

                If Not IsDBNull(_Row.Item("CodePost")) Then _Info._CodePost = _Row.Item("CodePost")

                If Not IsDBNull(_Row.Item("ReshteShoghli")) Then _Info._ReshteShoghli = _Row.Item("ReshteShoghli")

                If Not IsDBNull(_Row.Item("StatusTaahol")) Then _Info._StatusTaahol = _Row.Item("StatusTaahol")

                ' The column and property names differ here: column RotbeHerfei feeds
                ' _RotbeHerfei_TbInputHeaderAllHokm.
                If Not IsDBNull(_Row.Item("RotbeHerfei")) Then _Info._RotbeHerfei_TbInputHeaderAllHokm = _Row.Item("RotbeHerfei")

                If Not IsDBNull(_Row.Item("RotbehShoghli")) Then _Info._RotbehShoghli = _Row.Item("RotbehShoghli")

                If Not IsDBNull(_Row.Item("PerfectTalent")) Then _Info._PerfectTalent = _Row.Item("PerfectTalent")

                If Not IsDBNull(_Row.Item("Serial")) Then _Info._Serial = _Row.Item("Serial")

                If Not IsDBNull(_Row.Item("Tabaghe")) Then _Info._Tabaghe = _Row.Item("Tabaghe")

                If Not IsDBNull(_Row.Item("TypeEstekhdam_TbInputHeaderAllHokm")) Then _Info._TypeEstekhdam_TbInputHeaderAllHokm = _Row.Item("TypeEstekhdam_TbInputHeaderAllHokm")

                If Not IsDBNull(_Row.Item("TypeIsar_TbInputHeaderAllHokm")) Then _Info._TypeIsar_TbInputHeaderAllHokm = _Row.Item("TypeIsar_TbInputHeaderAllHokm")

                If Not IsDBNull(_Row.Item("Type_TbInputHeaderAllHokm")) Then _Info._Type_TbInputHeaderAllHokm = _Row.Item("Type_TbInputHeaderAllHokm")

                If Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then

                    ' On Send the row keeps its own ID_TbPrs, so the store gets the same person
                    ' key as the current database.
                    If Not IsDBNull(_Row.Item("ID_TbPrs")) Then _Info._ID_TbPrs = _Row.Item("ID_TbPrs")

                    Dim _Access1 As New ClsTbInputHeaderAllHokmAccess
                    ' VB And does not short-circuit and the insert is on the left, so every
                    ' remaining row is still inserted after an earlier failure; a return of -1
                    ' from _Insert counts as a failure.
                    _Ok = (_Access1._Insert(_Info, ClsGlobal._TypeDataBase.Send, Me._StrPath) <> -1) And _Ok

                Else
                    ' On receive the row is given the local person serial, replacing whatever
                    ' person key the source row carried.
                    _Info._ID_TbPrs = _Var_NSerial_Prs_Receive


                    _Infosearch = New ClsTbInputHeaderAllHokmData.InfoTable
                    ' The match key is person, Serial and Type_TbInputHeaderAllHokm, searched in
                    ' the current database.
                    _Infosearch._ID_TbPrs = _Info._ID_TbPrs
                    _Infosearch._Serial = _Info._Serial
                    _Infosearch._Type_TbInputHeaderAllHokm = _Info._Type_TbInputHeaderAllHokm
                    Dim _Access1 As New ClsTbInputHeaderAllHokmAccess
                    _InfoDtsearch = _Access1._Search(_Infosearch, ClsGlobal._TypeDataBase.None, "")
                    If _InfoDtsearch.Rows.Count = 1 Then
                        ' With exactly one match its ID_TbInputHeaderAllHokm is copied in, so
                        ' _Update overwrites that row instead of adding a second one.
                        _Info._ID_TbInputHeaderAllHokm = _InfoDtsearch.Rows(0).Item("ID_TbInputHeaderAllHokm")

                        Dim _Access2 As New ClsTbInputHeaderAllHokmAccess
                        ' Network and Local_SqlExperss databases are written with None; any other
                        ' current database is written with FromTemp.
                        _Ok = _Access2._Update(_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") And _Ok

                    ElseIf _InfoDtsearch.Rows.Count = 0 Then
                        ' No match means the row is new to this database, so it is inserted with
                        ' the same target choice as the update.
                        Dim _Access2 As New ClsTbInputHeaderAllHokmAccess
                        _Ok = (_Access2._Insert(_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") <> -1) And _Ok
                    Else
                        ' More than one local row with the same key is ambiguous, so this row is
                        ' neither updated nor inserted and the method returns False, while later
                        ' rows are still processed.
                        _Ok = False
                    End If
                End If

                Me._Current_Table += 1
                ' _Current_Table goes in as the progress argument and _Max_Table as the user
                ' state, so the ProgressChanged handler gets the row total separately from the
                ' count.
                bgwMain.ReportProgress(Me._Current_Table, Me._Max_Table)

            Next

        Else
            ' _Current_Table is not reset on this path, so the reported value is one more than
            ' whatever the previous table left, with 1 as the maximum.
            Me._Current_Table += 1
            bgwMain.ReportProgress(Me._Current_Table, 1)
        End If

        ' The stage counter advances once per call, whether or not rows existed, so each call
        ' counts as one stage of _Max_Stage.
        Me._Current_Stage += 1
        bgwMain.ReportProgress(Me._Current_Stage, Me._Max_Stage)
        Return _Ok
    End Function


    ''' <summary>
    ''' تغییر وضعیت رکوردها
    ''' </summary>
    Public Function _Modify_TbInputDetailAllHokm(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean
        ' Mirrors the header method for the detail rows; it returns True when no rows exist or
        ' every row succeeds.
        Dim _Ok As Boolean = True
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then


            Dim _Row As DataRow
            Dim _Info As ClsTbInputDetailAllHokmData.InfoTable
            Dim _InfoDt As ClsTbInputDetailAllHokmData

            Dim _Infosearch As ClsTbInputDetailAllHokmData.InfoTable
            Dim _InfoDtsearch As ClsTbInputDetailAllHokmData


            _Info = New ClsTbInputDetailAllHokmData.InfoTable
            _Info._ID_TbPrs = _Var_NSerial_Prs_Send
            Dim _Access As New ClsTbInputDetailAllHokmAccess
            ' The source choice matches the header method: the current database on Send, otherwise
            ' the store at _StrPath.
            _InfoDt = _Access._Search(_Info, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, Me._StrPath))
            Me._Current_Table = 0
            Me._Max_Table = _InfoDt.Rows.Count


            For Each _Row In _InfoDt.Rows

                _Info = New ClsTbInputDetailAllHokmData.InfoTable

                If Not IsDBNull(_Row.Item("Code")) Then _Info._Code = _Row.Item("Code")

                If Not IsDBNull(_Row.Item("CodePardakht")) Then _Info._CodePardakht = _Row.Item("CodePardakht")

                ' The source column here is DtTimeModified, not the suffixed name used by the
                ' property.
                If Not IsDBNull(_Row.Item("DtTimeModified")) Then _Info._DtTimeModified_TbInputDetailAllHokm = _Row.Item("DtTimeModified")

                If Not IsDBNull(_Row.Item("Fi")) Then _Info._Fi = _Row.Item("Fi")

                If Not IsDBNull(_Row.Item("Score")) Then _Info._Score = _Row.Item("Score")

                If Not IsDBNull(_Row.Item("Serial")) Then _Info._Serial = _Row.Item("Serial")

                If Not IsDBNull(_Row.Item("Type_TbInputDetailAllHokm")) Then _Info._Type_TbInputDetailAllHokm = _Row.Item("Type_TbInputDetailAllHokm")


                If Me._Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then

                    If Not IsDBNull(_Row.Item("ID_TbPrs")) Then _Info._ID_TbPrs = _Row.Item("ID_TbPrs")

                    Dim _Access1 As New ClsTbInputDetailAllHokmAccess
                    _Ok = (_Access1._Insert(_Info, ClsGlobal._TypeDataBase.Send, Me._StrPath) <> -1) And _Ok

                Else
                    _Info._ID_TbPrs = _Var_NSerial_Prs_Receive


                    ' The detail key adds CodePardakht to person, Serial and Type, so rows that
                    ' differ only in CodePardakht stay separate.
                    _Infosearch = New ClsTbInputDetailAllHokmData.InfoTable
                    _Infosearch._ID_TbPrs = _Info._ID_TbPrs
                    _Infosearch._Serial = _Info._Serial
                    _Infosearch._CodePardakht = _Info._CodePardakht
                    _Infosearch._Type_TbInputDetailAllHokm = _Info._Type_TbInputDetailAllHokm
                    Dim _Access1 As New ClsTbInputDetailAllHokmAccess
                    _InfoDtsearch = _Access1._Search(_Infosearch, ClsGlobal._TypeDataBase.None, "")
                    If _InfoDtsearch.Rows.Count = 1 Then
                        ' With exactly one match its ID_TbInputDetailAllHokm is reused, so the
                        ' update overwrites that row.
                        _Info._ID_TbInputDetailAllHokm = _InfoDtsearch.Rows(0).Item("ID_TbInputDetailAllHokm")

                        Dim _Access2 As New ClsTbInputDetailAllHokmAccess
                        _Ok = _Access2._Update(_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") And _Ok

                    Else
                        ' Unlike the header method, both zero matches and several matches lead to
                        ' an insert, so a duplicate key never makes this method return False.
                        Dim _Access2 As New ClsTbInputDetailAllHokmAccess
                        _Ok = (_Access2._Insert(_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") <> -1) And _Ok

                    End If
                End If

                Me._Current_Table += 1
                bgwMain.ReportProgress(Me._Current_Table, Me._Max_Table)

            Next

        End If
        ' One more report with a maximum of 1 follows the loop. An empty table gives 1, and five
        ' processed rows give 5. When both serials were -1, the leftover _Current_Table is
        ' reported, or 1 if it is zero. Unlike the header method, this one does not advance
        ' _Current_Stage.
        bgwMain.ReportProgress(IIf(Me._Current_Table = 0, 1, Me._Current_Table), 1)

        Return _Ok
    End Function

#End Region

End Class
