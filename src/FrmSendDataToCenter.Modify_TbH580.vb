' Copies one person's form records between the local database and a transfer file, and then
' carries their child tables along. The direction comes from the form-level transfer type. In send
' mode, rows are read locally and inserted into the file at _StrPath. In receive mode, rows are
' read from that file and then updated or inserted locally, matched by the sender's record key.
' For each copied row, the old and new record keys are handed to the TbOne, TbTwo, TbThree,
' TbFour, Hokm and TbVares steps so the child rows follow their parent, while form-level table,
' record and stage counters drive bgwMain.ReportProgress.
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

#Region "Definition"
#End Region

#Region "Sub & Function"


    ''' <summary>
    ''' Takes the person's serial in the source and the serial that person has in the target; either
    ''' may be -1. Returns False if any row or any child step failed. Returns True when neither
    ''' serial is set or the source holds no matching rows.
    ''' </summary>
    Public Function _Modify_TbH580(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean
        Dim _Success As Boolean
        ' _Success holds only the outcome of the current row and is overwritten on each pass, so
        ' _All_Success is what latches a failure from an earlier row.
        Dim _All_Success As Boolean = True
        Dim _ID_Insert_TbH580_Receive As Long
        Dim _ID_TbH580_Send As Long
        Dim _oStruct As ClsTbH580Data.InfoTable
        Dim _oDb_TbH580 As ClsTbH580Data
        Dim _oRow_TbH580 As DataRow
        Dim _oStruct_TbH580 As ClsTbH580Data.InfoTable
        Dim _oDb_TbH580_2 As ClsTbH580Data
        Dim _oRow_Count As Integer

        _Success = True
        ' -1 means "no key yet", the same value the code treats as a failed insert further down.
        _ID_TbH580_Send = -1 'Default Value
        _ID_Insert_TbH580_Receive = -1 'Default Value
        ' The copy runs when at least one serial is set. The search below is keyed by the send
        ' serial only, so a call with just a receive serial looks up person -1.
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then
            _oStruct = New ClsTbH580Data.InfoTable
            _oStruct._ID_TbPrs = _Var_NSerial_Prs_Send
            With New ClsTbH580Access
                ' In send mode the source is the local database (None type, empty path). Otherwise
                ' the source is the file of the current transfer type found at _StrPath.
                _oDb_TbH580 = ._Search(_oStruct, Nothing, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))
            End With

            'Modiriat Max_Table Barname
            _Current_Table = 0
            ' The row count is the progress total. With zero rows the loop is skipped, no per-row
            ' progress is reported, and the method returns True after the stage step.
            _Max_Table = _oDb_TbH580.Rows.Count

            For Each _oRow_TbH580 In _oDb_TbH580.Rows
                'this field used from send and recieve file ==> Move
                _Current_SubTable = 0
                ' Both nested counters are reset at the start of every parent row, before that
                ' row's child steps run.
                _Current_Record = 0
                ' A fresh struct per row keeps values from the previous row out of columns that
                ' are null in this one; a null column simply leaves the struct's default.
                _oStruct = New ClsTbH580Data.InfoTable

                ' Each column is read only when it is not DBNull, because assigning DBNull to a
                ' typed struct field would fail.
                If Not IsDBNull(_oRow_TbH580("Rank")) Then
                    _oStruct._Rank = _oRow_TbH580("Rank")
                End If
                If Not IsDBNull(_oRow_TbH580("GradeRotbe")) Then
                    _oStruct._GradeRotbe = _oRow_TbH580("GradeRotbe")
                End If
                If Not IsDBNull(_oRow_TbH580("Address")) Then
                    ' Column and field names differ in a few places (Address to _Adress,
                    ' Modiriat_TbH580 to _SabegheModiriat_TbH580, RotbeShoghli to _Rotbe, Dt_Form,
                    ' Sn_Form, Tedad). Renaming either side must keep these pairs in step.
                    _oStruct._Adress = _oRow_TbH580("Address")
                End If
                If Not IsDBNull(_oRow_TbH580("Ave_TbH580")) Then
                    _oStruct._Ave_TbH580 = _oRow_TbH580("Ave_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("Bimeh")) Then
                    _oStruct._Bimeh = _oRow_TbH580("Bimeh")
                End If
                If Not IsDBNull(_oRow_TbH580("CMeli")) Then
                    _oStruct._CMeli = _oRow_TbH580("CMeli")
                End If
                If Not IsDBNull(_oRow_TbH580("Cshobe")) Then
                    _oStruct._Cshobe = _oRow_TbH580("Cshobe")
                End If
                If Not IsDBNull(_oRow_TbH580("Day")) Then
                    _oStruct._Day = _oRow_TbH580("Day")
                End If
                If Not IsDBNull(_oRow_TbH580("DtBargharari")) Then
                    _oStruct._DtBargharari = _oRow_TbH580("DtBargharari")
                End If
                If Not IsDBNull(_oRow_TbH580("DtBorn")) Then
                    _oStruct._DtBorn = _oRow_TbH580("DtBorn")
                End If
                If Not IsDBNull(_oRow_TbH580("dtEjra")) Then
                    _oStruct._dtEjra = _oRow_TbH580("dtEjra")
                End If
                If Not IsDBNull(_oRow_TbH580("dtEstekhdam")) Then
                    _oStruct._dtEstekhdam = _oRow_TbH580("dtEstekhdam")
                End If
                If Not IsDBNull(_oRow_TbH580("Dt_Form")) Then
                    _oStruct._DtForm = _oRow_TbH580("Dt_Form")
                End If
                If Not IsDBNull(_oRow_TbH580("DtMadrak")) Then
                    _oStruct._DtMadrak = _oRow_TbH580("DtMadrak")
                End If
                If Not IsDBNull(_oRow_TbH580("DtRegister_TbH580")) Then
                    _oStruct._DtRegister_TbH580 = _oRow_TbH580("DtRegister_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("Family")) Then
                    _oStruct._Family = _oRow_TbH580("Family")
                End If
                If Not IsDBNull(_oRow_TbH580("GorohErfaghi")) Then
                    _oStruct._GorohErfaghi = _oRow_TbH580("GorohErfaghi")
                End If
                If Not IsDBNull(_oRow_TbH580("GorohTashvighi")) Then
                    _oStruct._GorohTashvighi = _oRow_TbH580("GorohTashvighi")
                End If
                If Not IsDBNull(_oRow_TbH580("Hogh_TbH580")) Then
                    _oStruct._Hogh_TbH580 = _oRow_TbH580("Hogh_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("ID_Log_TbH580")) Then
                    _oStruct._ID_Log_TbH580 = _oRow_TbH580("ID_Log_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("ID_TbUser")) Then
                    _oStruct._ID_TbUser = _oRow_TbH580("ID_TbUser")
                End If
                If Not IsDBNull(_oRow_TbH580("Isar")) Then
                    _oStruct._Isar = _oRow_TbH580("Isar")
                End If
                If Not IsDBNull(_oRow_TbH580("Jensiat")) Then
                    _oStruct._Jensiat = _oRow_TbH580("Jensiat")
                End If
                If Not IsDBNull(_oRow_TbH580("kPosti")) Then
                    _oStruct._kPosti = _oRow_TbH580("kPosti")
                End If
                If Not IsDBNull(_oRow_TbH580("madrak")) Then
                    _oStruct._madrak = _oRow_TbH580("madrak")
                End If
                If Not IsDBNull(_oRow_TbH580("Mah_Tajil_TbH580")) Then
                    _oStruct._Mah_Tajil_TbH580 = _oRow_TbH580("Mah_Tajil_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("mBargharariHoghogh")) Then
                    _oStruct._mBargharariHoghogh = _oRow_TbH580("mBargharariHoghogh")
                End If
                If Not IsDBNull(_oRow_TbH580("Mborn")) Then
                    _oStruct._MBorn = _oRow_TbH580("Mborn")
                End If
                If Not IsDBNull(_oRow_TbH580("Mob")) Then
                    _oStruct._Mob = _oRow_TbH580("Mob")
                End If
                If Not IsDBNull(_oRow_TbH580("Modiriat_TbH580")) Then
                    _oStruct._SabegheModiriat_TbH580 = _oRow_TbH580("Modiriat_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("Month")) Then
                    _oStruct._Month = _oRow_TbH580("Month")
                End If
                If Not IsDBNull(_oRow_TbH580("MsBargharari")) Then
                    _oStruct._MsBargharari = _oRow_TbH580("MsBargharari")
                End If
                If Not IsDBNull(_oRow_TbH580("MSodor")) Then
                    _oStruct._MSodor = _oRow_TbH580("MSodor")
                End If
                If Not IsDBNull(_oRow_TbH580("Name")) Then
                    _oStruct._Name = _oRow_TbH580("Name")
                End If
                If Not IsDBNull(_oRow_TbH580("Nbank")) Then
                    _oStruct._Nbank = _oRow_TbH580("Nbank")
                End If
                If Not IsDBNull(_oRow_TbH580("NFather")) Then
                    _oStruct._NFather = _oRow_TbH580("NFather")
                End If
                If Not IsDBNull(_oRow_TbH580("Nshobe")) Then
                    _oStruct._Nshobe = _oRow_TbH580("Nshobe")
                End If
                If Not IsDBNull(_oRow_TbH580("ID_TbPost")) Then
                    _oStruct._ID_TbPost = _oRow_TbH580("ID_TbPost")
                End If
                If Not IsDBNull(_oRow_TbH580("Post")) Then
                    _oStruct._Post = _oRow_TbH580("Post")
                End If
                If Not IsDBNull(_oRow_TbH580("CodePost_Calrorio")) Then
                    _oStruct._CodePost_Calrorio = _oRow_TbH580("CodePost_Calrorio")
                End If
                If Not IsDBNull(_oRow_TbH580("CodeDastgah_Calrorio")) Then
                    _oStruct._CodeDastgah_Calrorio = _oRow_TbH580("CodeDastgah_Calrorio")
                End If
                If Not IsDBNull(_oRow_TbH580("CodeShahresatanMahalKhedmat_Calrorio")) Then
                    _oStruct._CodeShahresatanMahalKhedmat_Calrorio = _oRow_TbH580("CodeShahresatanMahalKhedmat_Calrorio")
                End If
                If Not IsDBNull(_oRow_TbH580("CodeMSodor_Calrorio")) Then
                    _oStruct._CodeMSodor_Calrorio = _oRow_TbH580("CodeMSodor_Calrorio")
                End If
                If Not IsDBNull(_oRow_TbH580("CodeMadrak_Calrorio")) Then
                    _oStruct._CodeMadrak_Calrorio = _oRow_TbH580("CodeMadrak_Calrorio")
                End If
                If Not IsDBNull(_oRow_TbH580("CodeReshtehMadrak_Calrorio")) Then
                    _oStruct._CodeReshtehMadrak_Calrorio = _oRow_TbH580("CodeReshtehMadrak_Calrorio")
                End If
                If Not IsDBNull(_oRow_TbH580("Raste")) Then
                    _oStruct._Raste = _oRow_TbH580("Raste")
                End If
                If Not IsDBNull(_oRow_TbH580("ReshteMadrak")) Then
                    _oStruct._ReshteMadrak = _oRow_TbH580("ReshteMadrak")
                End If
                If Not IsDBNull(_oRow_TbH580("RotbeShoghli")) Then
                    _oStruct._Rotbe = _oRow_TbH580("RotbeShoghli")
                End If
                If Not IsDBNull(_oRow_TbH580("PerfectTalent")) Then
                    _oStruct._PerfectTalent = _oRow_TbH580("PerfectTalent")
                End If
                If Not IsDBNull(_oRow_TbH580("Roz_Tajil_TbH580")) Then
                    _oStruct._Roz_Tajil_TbH580 = _oRow_TbH580("Roz_Tajil_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("Sabghe")) Then
                    _oStruct._Sabghe = _oRow_TbH580("Sabghe")
                End If
                If Not IsDBNull(_oRow_TbH580("Sal_Tajil_TbH580")) Then
                    _oStruct._Sal_Tajil_TbH580 = _oRow_TbH580("Sal_Tajil_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("Serial_TbH580")) Then
                    _oStruct._Serial_TbH580 = _oRow_TbH580("Serial_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("serialSh")) Then
                    _oStruct._serialSh = _oRow_TbH580("serialSh")
                End If
                If Not IsDBNull(_oRow_TbH580("SeriHarf")) Then
                    _oStruct._SeriHarf = _oRow_TbH580("SeriHarf")
                End If
                If Not IsDBNull(_oRow_TbH580("SeriNumber")) Then
                    _oStruct._SeriNumber = _oRow_TbH580("SeriNumber")
                End If
                If Not IsDBNull(_oRow_TbH580("ShHesab")) Then
                    _oStruct._ShHesab = _oRow_TbH580("ShHesab")
                End If
                If Not IsDBNull(_oRow_TbH580("ShMostakhdem")) Then
                    _oStruct._ShMostakhdem = _oRow_TbH580("ShMostakhdem")
                End If
                If Not IsDBNull(_oRow_TbH580("ShSh")) Then
                    _oStruct._ShSh = _oRow_TbH580("ShSh")
                End If
                If Not IsDBNull(_oRow_TbH580("SnDaftarKol")) Then
                    _oStruct._SnDaftarKol = _oRow_TbH580("SnDaftarKol")
                End If
                If Not IsDBNull(_oRow_TbH580("Sn_Form")) Then
                    _oStruct._SnForm = _oRow_TbH580("Sn_Form")
                End If
                If Not IsDBNull(_oRow_TbH580("Status_TbH580")) Then
                    _oStruct._Status_TbH580 = _oRow_TbH580("Status_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("Tabaghe")) Then
                    _oStruct._Tabaghe = _oRow_TbH580("Tabaghe")
                End If
                If Not IsDBNull(_oRow_TbH580("TabagheTashvighi")) Then
                    _oStruct._TabagheTashvighi = _oRow_TbH580("TabagheTashvighi")
                End If
                If Not IsDBNull(_oRow_TbH580("Tedad")) Then
                    _oStruct._tedad = _oRow_TbH580("Tedad")
                End If
                If Not IsDBNull(_oRow_TbH580("Tel")) Then
                    _oStruct._Tel = _oRow_TbH580("Tel")
                End If
                If Not IsDBNull(_oRow_TbH580("TimeRegister_TbH580")) Then
                    _oStruct._TimeRegister_TbH580 = _oRow_TbH580("TimeRegister_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("Type_TbH580")) Then
                    _oStruct._Type_TbH580 = _oRow_TbH580("Type_TbH580")
                End If
                If Not IsDBNull(_oRow_TbH580("TypeEstekhdam")) Then
                    _oStruct._TypeEstekhdam = _oRow_TbH580("TypeEstekhdam")
                End If
                If Not IsDBNull(_oRow_TbH580("TypeSandoughBazneshastegi")) Then
                    _oStruct._TypeSandoughBazneshastegi = _oRow_TbH580("TypeSandoughBazneshastegi")
                End If
                If Not IsDBNull(_oRow_TbH580("User_Modified")) Then
                    _oStruct._User_Modified = _oRow_TbH580("User_Modified")
                End If
                If Not IsDBNull(_oRow_TbH580("Calculated_Parameter_TbH580")) Then
                    _oStruct._Calculated_Parameter_TbH580 = _oRow_TbH580("Calculated_Parameter_TbH580")
                End If

                ' The keys, region and parameter snapshot are handled differently per direction.
                ' When sending, the calculation parameters are rebuilt from the current Form580
                ' calculator options rather than taken from the stored row.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                    'this field used from send file ==> (now its recieve file)
                    _oStruct._Current_Parameter_TbH580 = FrmMain._Write_Parameter_Calculate(String.Empty, ClsParameter._Selection._Form580_Options_Calculator)
                    'this field used from send file ==> (now its recieve file)
                    If Not IsDBNull(_oRow_TbH580("ID_TbH580")) Then
                        ' The local key travels in the file so the receiver can store it as the
                        ' transfer key and recognise the same record on a later import.
                        _oStruct._ID_TbH580 = _oRow_TbH580("ID_TbH580")
                    End If
                    If Not IsDBNull(_oRow_TbH580("ID_TbPrs")) Then
                        _oStruct._ID_TbPrs = _oRow_TbH580("ID_TbPrs")
                    End If
                    If Not IsDBNull(_oRow_TbH580("ID_Mantaghe_Sodor")) Then
                        _oStruct._ID_Mantaghe_Sodor = _oRow_TbH580("ID_Mantaghe_Sodor")
                    End If
                    'Lock Bug ID_Mantaghe From MPorsenel
                    If IsDBNull(_oRow_TbH580("ID_Mantaghe")) Then
                        ' A null region is replaced with the current region, so the receiver's
                        ' match on region and transfer key always has a value to compare.
                        _oStruct._ID_Mantaghe = ClsGlobal._CurrentMantaghe
                    Else
                        _oStruct._ID_Mantaghe = _oRow_TbH580("ID_Mantaghe")
                    End If
                    'End Lock Bug ID_Mantaghe From MPorsenel

                    'File Send
                    'Id TbH580 Send
                    _ID_TbH580_Send = _oStruct._ID_TbH580
                    'Insert TbH580 Send
                    With New ClsTbH580Access
                        ' The local key is kept in _ID_TbH580_Send, and the key returned for the
                        ' new row in the file becomes the "receive" key passed to the child steps.
                        ' A return of -1 marks the row as failed.
                        _ID_Insert_TbH580_Receive = ._Insert(_oStruct, ClsGlobal._TypeDataBase.Send, _StrPath)
                    End With
                    'record seccessFull
                    _Success = IIf(_ID_Insert_TbH580_Receive <> -1, True, False)
                Else
                    'this field used from recieve file ==> (now its Send file)
                    If Not IsDBNull(_oRow_TbH580("Current_Parameter_TbH580")) Then
                        ' When receiving, the parameter snapshot and ChildNo are taken from the
                        ' file as sent, not recalculated.
                        _oStruct._Current_Parameter_TbH580 = _oRow_TbH580("Current_Parameter_TbH580")
                    End If
                    If Not IsDBNull(_oRow_TbH580("ChildNo")) Then
                        _oStruct._ChildNo = _oRow_TbH580("ChildNo")
                    End If
                    'this field used from recieve file ==> (now its Send file)
                    If Not IsDBNull(_oRow_TbH580("ID_Mantaghe")) Then
                        ' Region is copied only when present. Unlike send mode there is no
                        ' fallback here, so a null leaves the struct default, and the lookup below
                        ' compares against that default.
                        _oStruct._ID_Mantaghe = _oRow_TbH580("ID_Mantaghe")
                    End If
                    If Not IsDBNull(_oRow_TbH580("ID_Mantaghe_Sodor")) Then
                        _oStruct._ID_Mantaghe_Sodor = _oRow_TbH580("ID_Mantaghe_Sodor")
                    End If

                    If Not IsDBNull(_oRow_TbH580("ID_TbH580")) Then
                        ' The sender's key becomes the transfer key. Together with region and the
                        ' receiving person, it identifies this record locally across repeated
                        ' imports.
                        _oStruct._ID_TbH580_Transfer = _oRow_TbH580("ID_TbH580")
                    End If
                    'this field used from recieve and send file
                    If Not IsDBNull(_oRow_TbH580("ID_TbH580")) Then
                        ' The same sender key is passed to the child steps as the old parent key,
                        ' so they can pick the child rows that belonged to it in the file.
                        _ID_TbH580_Send = _oRow_TbH580("ID_TbH580")
                    End If
                    'this field used from recieve file
                    _oStruct._ID_TbPrs = _Var_NSerial_Prs_Receive

                    '#Search TbH580 Receive 
                    _oStruct_TbH580 = New ClsTbH580Data.InfoTable
                    ' The lookup key is transfer key, region and the receiving person's serial.
                    ' For example, importing the same file twice finds no row the first time and
                    ' inserts, then finds exactly one row and updates it, so no duplicate appears.
                    _oStruct_TbH580._ID_TbH580_Transfer = _oStruct._ID_TbH580_Transfer
                    _oStruct_TbH580._ID_Mantaghe = _oStruct._ID_Mantaghe
                    _oStruct_TbH580._ID_TbPrs = _Var_NSerial_Prs_Receive

                    With New ClsTbH580Access
                        ' This search runs against the local database (None type, empty path), not
                        ' the file.
                        _oDb_TbH580_2 = ._Search(_oStruct_TbH580, Nothing, ClsGlobal._TypeDataBase.None, String.Empty)
                    End With
                    ' The match count decides the action: 1 means update, 0 means insert, and
                    ' anything else fails the row.
                    _oRow_Count = _oDb_TbH580_2.Rows.Count

                    If _oRow_Count = 1 Then
                        'Record exist see TbH580 Receive
                        'Update
                        _ID_Insert_TbH580_Receive = _oDb_TbH580_2.Rows(0)("ID_TbH580")
                        ' The struct takes the existing local key so the update targets that row
                        ' instead of the sender's key.
                        _oStruct._ID_TbH580 = _ID_Insert_TbH580_Receive
                        With New ClsTbH580Access
                            _Success = ._Update(_oStruct)
                        End With
                    ElseIf _oRow_Count = 0 Then
                        'record not exist in TbH580 Receive
                        'Insert
                        With New ClsTbH580Access
                            ' The row is inserted locally, and its new key becomes the parent key
                            ' for the child steps. -1 again marks failure.
                            _ID_Insert_TbH580_Receive = ._Insert(_oStruct, ClsGlobal._TypeDataBase.None, String.Empty)
                        End With
                        _Success = IIf(_ID_Insert_TbH580_Receive <> -1, True, False)
                    Else
                        ' More than one match is ambiguous, so the row counts as failed and its
                        ' child tables are not copied.
                        _Success = False
                    End If
                End If

                'Insert and Update record after TbH580 suceessFull
                If _Success Then
                    'Modify TbOne
                    _Success = IIf(_Modify_TbOne(_Var_NSerial_Prs_Send, _Var_NSerial_Prs_Receive, _ID_TbH580_Send, _ID_Insert_TbH580_Receive) = False, False, _Success)

                    'Modify TbTwo
                    _Success = IIf(_Modify_TbTwo(_Var_NSerial_Prs_Send, _Var_NSerial_Prs_Receive, _ID_TbH580_Send, _ID_Insert_TbH580_Receive) = False, False, _Success)

                    'Modify TbThree
                    _Success = IIf(_Modify_TbThree(_Var_NSerial_Prs_Send, _Var_NSerial_Prs_Receive, _ID_TbH580_Send, _ID_Insert_TbH580_Receive) = False, False, _Success)

                    'Modify TbFour
                    _Success = IIf(_Modify_TbFour(_Var_NSerial_Prs_Send, _Var_NSerial_Prs_Receive, _ID_TbH580_Send, _ID_Insert_TbH580_Receive) = False, False, _Success)

                    'Modify Hokm and Saying Hokm
                    _Success = IIf(_Modify_Hokm(_Var_NSerial_Prs_Send, _Var_NSerial_Prs_Receive, _ID_TbH580_Send, _ID_Insert_TbH580_Receive) = False, False, _Success)

                    'Modify TbVares
                    _Success = IIf(_Modify_TbVares(_Var_NSerial_Prs_Send, _Var_NSerial_Prs_Receive, _ID_TbH580_Send, _ID_Insert_TbH580_Receive) = False, False, _Success)
                End If

                ' The six child steps above run only after the parent row succeeded. Each step is
                ' called even if an earlier one failed; any False turns _Success False, and a True
                ' never restores it. This line then carries a failed row into _All_Success before
                ' the next row overwrites _Success.
                If Not _Success Then _All_Success = False

                'Modiriat Current_Table Barname , SetProgressBarMain
                _Current_Table = _Current_Table + 1
                ' Reports the number of rows done so far, with the row total as the second
                ' argument; for example, 2 and 5 after the second of five rows.
                bgwMain.ReportProgress(_Current_Table, _Max_Table)
            Next
        Else
            'Modiriat Current_Table Barname 
            _Current_Table = _Current_Table + 1
            ' With no serial to copy, the table step still advances by one against a total of 1,
            ' so progress moves past this table.
            bgwMain.ReportProgress(_Current_Table, 1)
        End If

        'Modiriat Current_Stage Barname 
        _Current_Stage = _Current_Stage + 1
        ' The stage counter advances exactly once per call, whether rows were copied, none were
        ' found, or the copy was skipped.
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)

        ' For example, rows that succeed, fail and succeed leave _Success True but _All_Success
        ' False, so the result is False.
        Return _Success AndAlso _All_Success
    End Function


#End Region

End Class
