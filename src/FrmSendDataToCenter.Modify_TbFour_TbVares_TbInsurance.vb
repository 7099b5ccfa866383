' Copies the rows of three tables for one person between the local database and the database file
' at _StrPath, in the direction set by _Type_DataTrasfer. In Send mode each method reads local
' rows and inserts them into the Send database at _StrPath. In any other mode it reads rows from
' the _StrPath database and, using the source row ID stored as a transfer ID, updates the matching
' local row or inserts a new one. All three methods share the form's progress counters and report
' through bgwMain, and only _Modify_TbInsurance advances the stage counter. Each method folds
' every write result into one Boolean.
Imports System.Data.SqlServerCe

Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the TbFour rows of one person. The send-side serials select the source rows. In
    ''' Receive mode, the receive-side serials replace the person and H580 IDs of the rows written
    ''' locally.
    ''' </summary>
    Public Function _Modify_TbFour(ByVal _Var_NSerial_Prs_Send As Long, _
                                   ByVal _Var_NSerial_Prs_Receive As Long, _
                                   ByVal _Var_NSerial_TbH580_Send As Long, _
                                   ByVal _Var_NSerial_TbH580_Receive As Long) As Boolean
        Dim _Success As Boolean
        _Success = True
        ' An exception thrown anywhere below is caught by the empty Catch. The function then
        ' reaches its end without a Return, so it yields False.
        Try

            ' The block is skipped only when the send-side H580 serial is -1 and the receive-side
            ' one is 0. When it is skipped, the closing progress report still runs with whatever
            ' _Current_SubTable holds from earlier work.
            If _Var_NSerial_TbH580_Send <> -1 Or _Var_NSerial_TbH580_Receive <> 0 Then
                ' Search filter: the person ID is the send-side serial. The H580 ID is the
                ' send-side serial only in Receive mode and 0 otherwise.
                Dim _Obj_TbFour As ClsTbFour.InfoTable = New ClsTbFour.InfoTable()
                '---------------------------------------------------------------
                _Obj_TbFour._Id_TbPrs = _Var_NSerial_Prs_Send
                '---------------------------------------------------------------
                _Obj_TbFour._ID_TbH580 = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Receive, _
                                             _Var_NSerial_TbH580_Send, _
                                             0)
                '---------------------------------------------------------------
                _Obj_TbFour._Selection = ClsGlobal._Selection._By_Header
                '---------------------------------------------------------------
                Dim _Obj_TbFourAccess As ClsTbFourAccess = New ClsTbFourAccess()
                '---------------------------------------------------------------
                Dim _Type_Table As ClsGlobal._TypeDataBase
                Dim _pathFile As String

                ' Send mode reads from the local database (type None, empty path). Any other mode
                ' reads from the database of that type in the file at _StrPath; for example,
                ' Receive searches Receive at _StrPath.
                _Type_Table = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer)
                _pathFile = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath)

                Dim _Dt_TbFour As ClsTbFour = _Obj_TbFourAccess._Search(_Obj_TbFour, Nothing, _Type_Table, _pathFile)
                '---------------------------------------------------------------
                _Current_SubTable = 0
                ' The sub-table counters are shared form fields. They are reset here so this
                ' table's progress runs from 1 up to its own row count.
                _Max_subTable = _Dt_TbFour.Rows.Count
                For Each _DataRow As DataRow In _Dt_TbFour.Rows
                    '-----------------------------------------------------------
                    '--STEP 1--' >>>TbFourInfo<<<
                    _Obj_TbFour = New ClsTbFour.InfoTable()
                    '-----------------------------------------------------------
                    If IsDBNull(_DataRow("bedhi_TbFour")) = False Then
                        ' Each column is copied only when it is not DBNull, so a null column
                        ' leaves that property as a new InfoTable has it.
                        _Obj_TbFour._Bedhi = CLng(_DataRow("bedhi_TbFour"))
                    End If
                    If IsDBNull(_DataRow("Day_TbFour")) = False Then
                        _Obj_TbFour._Days = CInt(_DataRow("Day_TbFour"))
                    End If
                    If IsDBNull(_DataRow("DayToDay_TbFour")) = False Then
                        _Obj_TbFour._DayToDay = CInt(_DataRow("DayToDay_TbFour"))
                    End If
                    If IsDBNull(_DataRow("DtMadrak_TbFour")) = False Then
                        _Obj_TbFour._DtMadrak = CStr(_DataRow("DtMadrak_TbFour"))
                    End If
                    If IsDBNull(_DataRow("DtVariz_TbFour")) = False Then
                        _Obj_TbFour._DtVariz = CStr(_DataRow("DtVariz_TbFour"))
                    End If
                    If IsDBNull(_DataRow("DtEnd_TbFour")) = False Then
                        _Obj_TbFour._EndDate = CStr(_DataRow("DtEnd_TbFour"))
                    End If
                    If IsDBNull(_DataRow("ID_TbFour")) = False Then
                        _Obj_TbFour._ID_TbFour = CLng(_DataRow("ID_TbFour"))
                    End If
                    If IsDBNull(_DataRow("ID_TbH580")) = False Then
                        _Obj_TbFour._ID_TbH580 = CLng(_DataRow("ID_TbH580"))
                    End If
                    If IsDBNull(_DataRow("Id_TbPrs_TbFour")) = False Then
                        _Obj_TbFour._Id_TbPrs = CLng(_DataRow("Id_TbPrs_TbFour"))
                    End If
                    If IsDBNull(_DataRow("ID_TbUser")) = False Then
                        _Obj_TbFour._ID_TbUser = CLng(_DataRow("ID_TbUser"))
                    End If
                    If IsDBNull(_DataRow("MabKsr_TbFour")) = False Then
                        _Obj_TbFour._MabKsr = CStr(_DataRow("MabKsr_TbFour"))
                    End If
                    If IsDBNull(_DataRow("Month_TbFour")) = False Then
                        _Obj_TbFour._Months = CInt(_DataRow("Month_TbFour"))
                    End If
                    If IsDBNull(_DataRow("Sharh_TbFour")) = False Then
                        _Obj_TbFour._Sharhe = CStr(_DataRow("Sharh_TbFour"))
                    End If
                    If IsDBNull(_DataRow("SnMadrak_TbFour")) = False Then
                        _Obj_TbFour._SnMadrak = CStr(_DataRow("SnMadrak_TbFour"))
                    End If
                    If IsDBNull(_DataRow("DtStart_TbFour")) = False Then
                        _Obj_TbFour._StartDate = CStr(_DataRow("DtStart_TbFour"))
                    End If
                    If IsDBNull(_DataRow("Tozih_TbFour")) = False Then
                        _Obj_TbFour._Tozih = CStr(_DataRow("Tozih_TbFour"))
                    End If
                    If IsDBNull(_DataRow("Year_TbFour")) = False Then
                        _Obj_TbFour._Years = CInt(_DataRow("Year_TbFour"))
                    End If

                    ' In Send mode the row keeps its local ID_TbFour and ID_TbH580 and takes the
                    ' send-side person serial. It is then inserted into the Send database at
                    ' _StrPath.
                    If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                        If IsDBNull(_DataRow("ID_TbFour")) = False Then
                            _Obj_TbFour._ID_TbFour = CLng(_DataRow("ID_TbFour"))
                        End If
                        If IsDBNull(_DataRow("ID_TbH580")) = False Then
                            _Obj_TbFour._ID_TbH580 = CLng(_DataRow("ID_TbH580"))
                        End If
                        _Obj_TbFour._Id_TbPrs = _Var_NSerial_Prs_Send
                        Dim _Cls_TbFourAccess As New ClsTbFourAccess()

                        ' Not applies after the comparison, so this reads Not (Insert = -1). And,
                        ' unlike AndAlso, still runs the insert after an earlier failure, so later
                        ' rows are still written and the result stays False.
                        _Success = _Success And Not _Cls_TbFourAccess._Insert(_Obj_TbFour, ClsGlobal._TypeDataBase.Send, _StrPath) = -1
                    Else
                        If IsDBNull(_DataRow("ID_TbFour")) = False Then
                            ' In the other mode the source row's ID becomes the transfer ID, the
                            ' link back to the remote row. _ID_TbFour keeps the source ID unless a
                            ' local match replaces it below.
                            _Obj_TbFour._ID_TbFour_Transfer = CLng(_DataRow("ID_TbFour"))
                        End If
                        ' The person and H580 IDs switch to the receive-side serials, so the row
                        ' is written against the local records.
                        _Obj_TbFour._Id_TbPrs = _Var_NSerial_Prs_Receive
                        _Obj_TbFour._ID_TbH580 = _Var_NSerial_TbH580_Receive
                        ' The local lookup key is the receive-side H580 and person IDs plus the
                        ' transfer ID, searched By_Header in the local database.
                        Dim _Obj_TbFourInfo As New ClsTbFour.InfoTable()

                        _Obj_TbFourInfo._ID_TbH580 = _Obj_TbFour._ID_TbH580
                        _Obj_TbFourInfo._Id_TbPrs = _Obj_TbFour._Id_TbPrs
                        _Obj_TbFourInfo._ID_TbFour_Transfer = _Obj_TbFour._ID_TbFour_Transfer

                        _Obj_TbFourInfo._Selection = ClsGlobal._Selection._By_Header
                        Dim _Cls_TbFourAccess As New ClsTbFourAccess()

                        Dim _dtTbFourInfo As ClsTbFour = _Cls_TbFourAccess._Search(_Obj_TbFourInfo, Nothing, ClsGlobal._TypeDataBase.None, "")

                        ' Exactly one local match means the row arrived before: it takes that
                        ' row's local ID and is updated in place. Zero matches, and also two or
                        ' more, lead to an insert.
                        If _dtTbFourInfo.Rows.Count = 1 Then
                            _Obj_TbFour._ID_TbFour = CLng(_dtTbFourInfo.Rows(0)("ID_TbFour"))
                            Dim _Cls_TbFourAccess1 As New ClsTbFourAccess()

                            _Success = _Success And _Cls_TbFourAccess1._Update(_Obj_TbFour)
                        Else
                            Dim _Cls_TbFourAccess2 As New ClsTbFourAccess()
                            _Success = _Success And Not _Cls_TbFourAccess2._Insert(_Obj_TbFour, ClsGlobal._TypeDataBase.None, "") = -1
                        End If
                    End If
                    ' Each row reports the count so far as the progress value and the table's row
                    ' count as user state. For example, 3 rows give (1, 3), (2, 3), (3, 3).
                    _Current_SubTable += 1
                    bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
                Next
            End If

            ' Closing report with user state 1. After 3 rows it sends (3, 1); with no rows it
            ' sends (1, 1), so the value is never 0.
            bgwMain.ReportProgress(IIf(_Current_SubTable = 0, 1, _Current_SubTable), 1)

            Return _Success
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Copies the TbVares rows of one person with the same flow as _Modify_TbFour. Both the source
    ''' search and the local lookup use ClsHokm.Selection.LastHokm as the selection. There is no
    ''' Try, so an exception from the data access reaches the caller.
    ''' </summary>
    Public Function _Modify_TbVares(ByVal _Var_NSerial_Prs_Send As Long, _
                                    ByVal _Var_NSerial_Prs_Receive As Long, _
                                    ByVal _Var_NSerial_TbH580_Send As Long, _
                                    ByVal _Var_NSerial_TbH580_Receive As Long) As Boolean
       
        Dim _Success As Boolean = True

        ' The block is skipped only when the send-side H580 serial is -1 and the receive-side one
        ' is 0. Skipping still leads to the closing report below with the earlier
        ' _Current_SubTable value.
        If _Var_NSerial_TbH580_Send <> -1 Or _Var_NSerial_TbH580_Receive <> 0 Then
            Dim _Obj_TbVares As ClsTbVares.InfoTable = New ClsTbVares.InfoTable()
            ' The person filter is always the send-side serial. The H580 filter is the send-side
            ' serial in Receive mode and 0 otherwise.
            _Obj_TbVares._Id_TbPrs = _Var_NSerial_Prs_Send
            _Obj_TbVares._ID_TbH580 = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Receive, _
                                          _Var_NSerial_TbH580_Send, _
                                          0)
            _Obj_TbVares._Selection = ClsHokm.Selection.LastHokm
            Dim _Obj_TbVaresAccess As ClsTbVaresAccess = New ClsTbVaresAccess()

            Dim _Type_Table As ClsGlobal._TypeDataBase
            Dim _pathFile As String

            ' Send reads the local database (None, empty path); any other mode reads the _StrPath
            ' database of the transfer type.
            _Type_Table = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer)
            _pathFile = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath)

            Dim _dtTbVares As ClsTbVares = _Obj_TbVaresAccess._Search(_Obj_TbVares, Nothing, _Type_Table, _pathFile)

            ' The shared sub-table counters restart for this table, so progress runs from 1 to the
            ' TbVares row count.
            _Current_SubTable = 0
            _Max_subTable = _dtTbVares.Rows.Count

            For Each _DataRow As DataRow In _dtTbVares.Rows
                '>>>TbVaresInfo<<<
                _Obj_TbVares = New ClsTbVares.InfoTable()

                ' DBNull columns are skipped, leaving that property as a new InfoTable has it.
                If IsDBNull(_DataRow("Bandg_TbVares")) = False Then
                    _Obj_TbVares._Bandg = CInt(_DataRow("Bandg_TbVares"))
                End If
                If IsDBNull(_DataRow("Code_TbVares")) = False Then
                    _Obj_TbVares._Code = CStr(_DataRow("Code_TbVares"))
                End If
                If IsDBNull(_DataRow("CShobe_TbVares")) = False Then
                    _Obj_TbVares._CShobe = CStr(_DataRow("CShobe_TbVares"))
                End If
                If IsDBNull(_DataRow("Danesh_TbVares")) = False Then
                    _Obj_TbVares._Danesh = CInt(_DataRow("Danesh_TbVares"))
                End If
                If IsDBNull(_DataRow("DtBorn_TbVares")) = False Then
                    _Obj_TbVares._DtBorn = CStr(_DataRow("DtBorn_TbVares"))
                End If
                If IsDBNull(_DataRow("Family_TbVares")) = False Then
                    _Obj_TbVares._Family = CStr(_DataRow("Family_TbVares"))
                End If
                If IsDBNull(_DataRow("ID_TbH580")) = False Then
                    _Obj_TbVares._ID_TbH580 = CLng(_DataRow("ID_TbH580"))
                End If
                If IsDBNull(_DataRow("ID_TbPrs_TbVares")) = False Then
                    _Obj_TbVares._Id_TbPrs = CLng(_DataRow("ID_TbPrs_TbVares"))
                End If
                If IsDBNull(_DataRow("ID_TbUser")) = False Then
                    _Obj_TbVares._ID_TbUser = CLng(_DataRow("ID_TbUser"))
                End If
                If IsDBNull(_DataRow("ID_TbVares")) = False Then
                    _Obj_TbVares._ID_TbVares = CLng(_DataRow("ID_TbVares"))
                End If
                If IsDBNull(_DataRow("Jens_TbVares")) = False Then
                    _Obj_TbVares._Jensiat = CInt(_DataRow("Jens_TbVares"))
                End If
                If IsDBNull(_DataRow("Malol_TbVares")) = False Then
                    _Obj_TbVares._Malol_TbVares = CInt(_DataRow("Malol_TbVares"))
                End If
                If IsDBNull(_DataRow("Msodor_TbVares")) = False Then
                    _Obj_TbVares._MSodor = CStr(_DataRow("Msodor_TbVares"))
                End If
                If IsDBNull(_DataRow("Name_TbVares")) = False Then
                    _Obj_TbVares._Name = CStr(_DataRow("Name_TbVares"))
                End If
                If IsDBNull(_DataRow("Nbank_TbVares")) = False Then
                    _Obj_TbVares._Nbank = CStr(_DataRow("Nbank_TbVares"))
                End If
                If IsDBNull(_DataRow("Nesbat_TbVares")) = False Then
                    _Obj_TbVares._Nesbat = CInt(_DataRow("Nesbat_TbVares"))
                End If
                If IsDBNull(_DataRow("NFather_TbVares")) = False Then
                    _Obj_TbVares._NFather = CStr(_DataRow("NFather_TbVares"))
                End If
                If IsDBNull(_DataRow("Sahm_TbVares")) = False Then
                    _Obj_TbVares._Sahm = CLng(_DataRow("Sahm_TbVares"))
                End If
                If IsDBNull(_DataRow("Shahrestan_TbVares")) = False Then
                    _Obj_TbVares._Shahrestan = CStr(_DataRow("Shahrestan_TbVares"))
                End If
                If IsDBNull(_DataRow("ShHesab_TbVares")) = False Then
                    _Obj_TbVares._ShHesab = CStr(_DataRow("ShHesab_TbVares"))
                End If
                If IsDBNull(_DataRow("Shobe_TbVares")) = False Then
                    _Obj_TbVares._Shobe = CStr(_DataRow("Shobe_TbVares"))
                End If
                If IsDBNull(_DataRow("ShSh_TbVares")) = False Then
                    _Obj_TbVares._ShSh = CStr(_DataRow("ShSh_TbVares"))
                End If
                ' Send mode keeps the local ID_TbVares and ID_TbH580, sets the send-side person
                ' serial, and inserts into the Send database at _StrPath.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                    If IsDBNull(_DataRow("ID_TbVares")) = False Then
                        _Obj_TbVares._ID_TbVares = CLng(_DataRow("ID_TbVares"))
                    End If
                    If IsDBNull(_DataRow("ID_TbH580")) = False Then
                        _Obj_TbVares._ID_TbH580 = CLng(_DataRow("ID_TbH580"))
                    End If
                    _Obj_TbVares._Id_TbPrs = _Var_NSerial_Prs_Send

                    Dim _Obj_TbVaresAccess1 As ClsTbVaresAccess = New ClsTbVaresAccess()
                    ' This reads _Success And Not (Insert = -1). And evaluates the insert even
                    ' after an earlier failure, so one -1 keeps the result False while later rows
                    ' are still written.
                    _Success = _Success And Not _Obj_TbVaresAccess1._Insert(_Obj_TbVares, ClsGlobal._TypeDataBase.Send, _StrPath) = -1
                Else
                    ' In the other mode the source ID is kept as the transfer ID, and the person
                    ' and H580 IDs switch to the receive-side serials.
                    If IsDBNull(_DataRow("ID_TbVares")) = False Then
                        _Obj_TbVares._ID_TbVares_Transfer = CLng(_DataRow("ID_TbVares"))
                    End If
                    _Obj_TbVares._Id_TbPrs = _Var_NSerial_Prs_Receive
                    _Obj_TbVares._ID_TbH580 = _Var_NSerial_TbH580_Receive
                    ' The lookup key for the local row is H580 ID, person ID and transfer ID, with
                    ' the LastHokm selection.
                    Dim _Obj_TbVaresInfo As New ClsTbVares.InfoTable()

                    _Obj_TbVaresInfo._ID_TbH580 = _Obj_TbVares._ID_TbH580
                    _Obj_TbVaresInfo._Id_TbPrs = _Obj_TbVares._Id_TbPrs
                    _Obj_TbVaresInfo._ID_TbVares_Transfer = _Obj_TbVares._ID_TbVares_Transfer
                    _Obj_TbVaresInfo._Selection = ClsHokm.Selection.LastHokm

                    Dim _Obj_TbVaresAccess1 As ClsTbVaresAccess = New ClsTbVaresAccess()
                    Dim _dtTbVaresInfo As ClsTbVares = _Obj_TbVaresAccess1._Search(_Obj_TbVaresInfo, Nothing, ClsGlobal._TypeDataBase.None, "")

                    ' One match: the row takes the local ID_TbVares and is updated. Zero or
                    ' several matches: it is inserted as a new local row.
                    If _dtTbVaresInfo.Rows.Count = 1 Then
                        _Obj_TbVares._ID_TbVares = CLng(_dtTbVaresInfo.Rows(0)("ID_TbVares"))
                        Dim _Obj_TbVaresAccess2 As ClsTbVaresAccess = New ClsTbVaresAccess()
                        _Success = _Success And _Obj_TbVaresAccess2._Update(_Obj_TbVares)
                    Else
                        Dim _Obj_TbVaresAccess2 As ClsTbVaresAccess = New ClsTbVaresAccess()
                        _Success = _Success And Not _Obj_TbVaresAccess2._Insert(_Obj_TbVares, ClsGlobal._TypeDataBase.None, "") = -1
                    End If
                End If
                ' Reports rows done with the row count as user state, e.g. (2, 5) after the second
                ' of 5 rows.
                _Current_SubTable += 1
                bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
            Next
        End If

        ' Closing report with user state 1, using 1 instead of 0 when no row was handled.
        bgwMain.ReportProgress(IIf(_Current_SubTable = 0, 1, _Current_SubTable), 1)

        ' False if any insert returned -1 or any update returned False.
        Return _Success

    End Function
    ''' <summary>
    ''' Copies the insurance rows of one person, keyed only on person IDs. It uses the table
    ''' counters _Current_Table and _Max_Table rather than the sub-table ones. It treats two or more
    ''' local matches as a failure and always ends by advancing the stage counter.
    ''' </summary>
    Public Function _Modify_TbInsurance( _
                                    ByVal _Var_NSerial_Prs_Send As Long, _
                                    ByVal _Var_NSerial_Prs_Receive As Long _
                                    ) As Boolean
        Dim _Success As Boolean = True

        ' The block runs unless both person serials are -1. Here the receive-side serial is tested
        ' against -1, not 0 as the H580 serial is in the other methods.
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then
            Dim _Obj_TbInsurance As ClsTbInsuranceData.InfoTable = New ClsTbInsuranceData.InfoTable()


            ' The only search filter is the send-side person serial; no H580 ID takes part.
            _Obj_TbInsurance._ID_TbPrs = _Var_NSerial_Prs_Send

            Dim _Obj_TbInsuranceAccess As ClsTbInsuranceAccess = New ClsTbInsuranceAccess()

            ' The two IIf calls pick the source as in the other methods: the local database for
            ' Send, otherwise the _StrPath database of the transfer type.
            Dim _dtTbInsuranceData As ClsTbInsuranceData = _Obj_TbInsuranceAccess.Search_ClsTbInsuranceData(_Obj_TbInsurance, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))

            ' These are the table-level counters, reset so progress runs from 1 to the insurance
            ' row count.
            _Current_Table = 0
            _Max_Table = _dtTbInsuranceData.Rows.Count

            For Each _DataRow As DataRow In _dtTbInsuranceData.Rows
                '>>>TbInsuranceInfo<<<
                _Obj_TbInsurance = New ClsTbInsuranceData.InfoTable()
                ' Every column is copied only when it is not DBNull, including
                ' DtModified_TbInsurance, which is read as a Long.
                If IsDBNull(_DataRow("DtModified_TbInsurance")) = False Then
                    _Obj_TbInsurance._DtModified_TbInsurance = CLng(_DataRow("DtModified_TbInsurance"))
                End If
                If IsDBNull(_DataRow("ID_Log_TbInsurance")) = False Then
                    _Obj_TbInsurance._ID_Log_TbInsurance = CLng(_DataRow("ID_Log_TbInsurance"))
                End If
                If IsDBNull(_DataRow("ID_TbInsurance")) = False Then
                    _Obj_TbInsurance._ID_TbInsurance = CLng(_DataRow("ID_TbInsurance"))
                End If
                If IsDBNull(_DataRow("ID_TbPrs")) = False Then
                    _Obj_TbInsurance._ID_TbPrs = CLng(_DataRow("ID_TbPrs"))
                End If
                If IsDBNull(_DataRow("ID_TbUser")) = False Then
                    _Obj_TbInsurance._ID_TbUser = CLng(_DataRow("ID_TbUser"))
                End If
                If IsDBNull(_DataRow("One_TbInsurance")) = False Then
                    _Obj_TbInsurance._One_TbInsurance = CLng(_DataRow("One_TbInsurance"))
                End If
                If IsDBNull(_DataRow("Primary_TbInsurance")) = False Then
                    _Obj_TbInsurance._Primary_TbInsurance = CLng(_DataRow("Primary_TbInsurance"))
                End If
                If IsDBNull(_DataRow("Three_TbInsurance")) = False Then
                    _Obj_TbInsurance._Three_TbInsurance = CLng(_DataRow("Three_TbInsurance"))
                End If
                If IsDBNull(_DataRow("Two_TbInsurance")) = False Then
                    _Obj_TbInsurance._Two_TbInsurance = CLng(_DataRow("Two_TbInsurance"))
                End If
                ' Send mode keeps the local ID_TbInsurance and ID_TbPrs read from the row and
                ' inserts it into the Send database at _StrPath.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                    If IsDBNull(_DataRow("ID_TbInsurance")) = False Then
                        _Obj_TbInsurance._ID_TbInsurance = CLng(_DataRow("ID_TbInsurance"))
                    End If
                    If IsDBNull(_DataRow("ID_TbPrs")) = False Then
                        _Obj_TbInsurance._ID_TbPrs = CLng(_DataRow("ID_TbPrs"))
                    End If
                    Dim _Obj_TbInsuranceAccess1 As ClsTbInsuranceAccess = New ClsTbInsuranceAccess()
                    ' Not (Insert = -1) is joined with And, so the insert runs for every row and
                    ' one -1 leaves the result False.
                    _Success = _Success And Not _Obj_TbInsuranceAccess1.Insert(_Obj_TbInsurance, ClsGlobal._TypeDataBase.Send, _StrPath) = -1
                Else
                    ' In the other mode the source ID becomes the transfer ID, and the person ID
                    ' switches to the receive-side serial.
                    If IsDBNull(_DataRow("ID_TbInsurance")) = False Then
                        _Obj_TbInsurance._ID_TbInsurance_Transfer = CLng(_DataRow("ID_TbInsurance"))
                    End If
                    _Obj_TbInsurance._ID_TbPrs = _Var_NSerial_Prs_Receive
                    ' The local lookup key is just the transfer ID and the receive-side person
                    ' serial.
                    Dim _Obj_TbInsuranceInfo As New ClsTbInsuranceData.InfoTable()
                    _Obj_TbInsuranceInfo._ID_TbInsurance_Transfer = _Obj_TbInsurance._ID_TbInsurance_Transfer
                    _Obj_TbInsuranceInfo._ID_TbPrs = _Var_NSerial_Prs_Receive
                    Dim _Obj_TbInsuranceAccess3 As ClsTbInsuranceAccess = New ClsTbInsuranceAccess()
                    Dim _dtTbInsuranceDataDetail As ClsTbInsuranceData = _Obj_TbInsuranceAccess3.Search_ClsTbInsuranceData(_Obj_TbInsuranceInfo, ClsGlobal._TypeDataBase.None, "")
                    ' One match: the row takes the local ID_TbInsurance and is updated. No match:
                    ' it is inserted locally. Two or more: nothing is written for this row, the
                    ' result becomes False, and the loop goes on.
                    If _dtTbInsuranceDataDetail.Rows.Count = 1 Then
                        _Obj_TbInsurance._ID_TbInsurance = CLng(_dtTbInsuranceDataDetail.Rows(0)("ID_TbInsurance"))
                        Dim _Obj_TbInsuranceAccess2 As ClsTbInsuranceAccess = New ClsTbInsuranceAccess()
                        _Success = _Success And _Obj_TbInsuranceAccess2.Update(_Obj_TbInsurance)
                    ElseIf _dtTbInsuranceDataDetail.Rows.Count = 0 Then
                        Dim _Obj_TbInsuranceAccess2 As ClsTbInsuranceAccess = New ClsTbInsuranceAccess()
                        _Success = _Success And Not _Obj_TbInsuranceAccess2.Insert(_Obj_TbInsurance, ClsGlobal._TypeDataBase.None, "") = -1
                    Else
                        _Success = False
                    End If


                End If
                ' Reports rows done against the row count, e.g. (1, 4) after the first of 4 rows.
                _Current_Table += 1
                bgwMain.ReportProgress(_Current_Table, _Max_Table)
            Next


        Else
            ' When the block is skipped, one step is still counted on the table counter and
            ' reported with user state 1, so progress moves.
            _Current_Table += 1
            bgwMain.ReportProgress(_Current_Table, 1)
        End If

        ' Every call, skipped or not, closes one stage and reports it against _Max_Stage; the two
        ' other methods leave the stage counter unchanged.
        _Current_Stage += 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)


        ' False if any insert returned -1, any update returned False, or any lookup matched more
        ' than one local row.
        Return _Success

    End Function

End Class
