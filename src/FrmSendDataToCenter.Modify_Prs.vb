' Copies employee records and their linked tables between the local store and a transfer source,
' in either direction, inside a background worker. _Modify_Prs reads the employee rows, builds a
' ClsPrs.InfoTable from each, and then either inserts it at the send target or inserts or updates
' it locally. After each employee is written it calls eleven linked-table methods, each with the
' source employee ID and the new or matched target ID. Form-level fields carry state between
' calls: _Type_DataTrasfer and _StrPath choose the direction and location, and the _Current_*
' counters and _Max_Prs hold progress for bgwMain.
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

    '*****2-Modify Prs

    Public Function _Modify_Prs() As Boolean

        ' Holds the target-side employee ID that the linked-table steps write under. -1 marks a
        ' failed insert and is checked after each write.
        Dim _ID_BackUpTb_Prs As Long = -1
        ' A serial of -1 becomes 0. The source ID is therefore never -1 from here on. Each
        ' linked-table step receives the source ID of the employee being copied.
        Dim _ID_Prs_RegSource As Long = IIf(_NSerial_Prs = -1, 0, _NSerial_Prs)
        ' Each employee row overwrites this through its insert or update. The linked-table steps
        ' can then only turn it False, so the value returned is the state left by the final row.
        Dim _result As Boolean = True

        Dim _InfoSearch As New ClsPrs.InfoTable
        ' The search filter is the source employee ID held in _NSerial_Prs, after the -1-to-0
        ' mapping above.
        _InfoSearch._ID_TbPrs = IIf(_ID_Prs_RegSource = -1, 0, _ID_Prs_RegSource)

        Dim ObjDirSearch As New ClsPrsAccess
        ' The read and write sides mirror each other. In Send mode this read uses type None with
        ' an empty path, and the insert below writes to Send at _StrPath. In any other mode the
        ' read comes from the current transfer type at _StrPath, and writes go through None with
        ' an empty path.
        Dim dt As ClsPrs = ObjDirSearch._Search(_InfoSearch, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send,
                                                                 ClsGlobal._TypeDataBase.None, _Type_DataTrasfer),
                                                IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, "", _StrPath))
        ' _Max_Prs keeps the row count for the final progress report after the loop.
        _Current_Stage = 0
        _Max_Prs = dt.Rows.Count
        Dim i As Integer = 0
        For Each rowT As DataRow In dt.Rows
            ' These shared stage and record counters go back to zero at the start of each employee
            ' row.
            _Current_Stage = 0
            _Current_Table = 0
            _Current_SubTable = 0
            _Current_Record = 0

            Dim InfoNewPrs As New ClsPrs.InfoTable

            ' Each column is copied only when it is not DBNull, so a null column leaves the
            ' matching InfoTable field at its default. Status_Taahol is cast to the
            ' ClsGlobal._Taahol enum.
            If Not IsDBNull(rowT.Item("Status_Taahol")) Then InfoNewPrs._Status_Taahol = CType(rowT.Item("Status_Taahol"), ClsGlobal._Taahol)
            If Not IsDBNull(rowT.Item("StatusWife_TbPrs")) Then InfoNewPrs._StatusWife_TbPrs = rowT.Item("StatusWife_TbPrs")

            ' Column names and field names do not always match: Address fills _Adress, Dt_Form
            ' fills _DtForm, RotbeShoghli fills _Rotbe and Sn_Form fills _SnForm.
            If Not IsDBNull(rowT.Item("Address")) Then InfoNewPrs._Adress = rowT.Item("Address")
            If Not IsDBNull(rowT.Item("Bimeh")) Then InfoNewPrs._Bimeh = rowT.Item("Bimeh")
            If Not IsDBNull(rowT.Item("CMeli")) Then InfoNewPrs._CMeli = rowT.Item("CMeli")
            If Not IsDBNull(rowT.Item("Code")) Then InfoNewPrs._Code = rowT.Item("Code")

            If Not IsDBNull(rowT.Item("Cshobe")) Then InfoNewPrs._Cshobe = rowT.Item("Cshobe")
            If Not IsDBNull(rowT.Item("Day")) Then InfoNewPrs._Day = rowT.Item("Day")
            If Not IsDBNull(rowT.Item("Dt_Ejra")) Then InfoNewPrs._Dt_Ejra = rowT.Item("Dt_Ejra")
            If Not IsDBNull(rowT.Item("DtBargharari")) Then InfoNewPrs._DtBargharari = rowT.Item("DtBargharari")

            If Not IsDBNull(rowT.Item("dtBazneshastegi")) Then InfoNewPrs._dtBazneshastegi = rowT.Item("dtBazneshastegi")
            If Not IsDBNull(rowT.Item("DtBorn")) Then InfoNewPrs._DtBorn = rowT.Item("DtBorn")
            If Not IsDBNull(rowT.Item("dtEstekhdam")) Then InfoNewPrs._dtEstekhdam = rowT.Item("dtEstekhdam")
            If Not IsDBNull(rowT.Item("Dt_Form")) Then InfoNewPrs._DtForm = rowT.Item("Dt_Form")

            If Not IsDBNull(rowT.Item("DtFot")) Then InfoNewPrs._DtFot = rowT.Item("DtFot")
            If Not IsDBNull(rowT.Item("DtMadrak")) Then InfoNewPrs._DtMadrak = rowT.Item("DtMadrak")
            If Not IsDBNull(rowT.Item("Family")) Then InfoNewPrs._Family = rowT.Item("Family")
            If Not IsDBNull(rowT.Item("GorohErfaghi")) Then InfoNewPrs._GorohErfaghi = rowT.Item("GorohErfaghi")

            If Not IsDBNull(rowT.Item("GorohTashvighi")) Then InfoNewPrs._GorohTashvighi = rowT.Item("GorohTashvighi")
            If Not IsDBNull(rowT.Item("InsuranceOmr_TbPrs")) Then InfoNewPrs._InsuranceOmr_TbPrs = rowT.Item("InsuranceOmr_TbPrs")
            If Not IsDBNull(rowT.Item("Isar")) Then InfoNewPrs._Isar = rowT.Item("Isar")
            If Not IsDBNull(rowT.Item("Jensiat")) Then InfoNewPrs._Jensiat = rowT.Item("Jensiat")

            If Not IsDBNull(rowT.Item("kPosti")) Then InfoNewPrs._kPosti = rowT.Item("kPosti")
            If Not IsDBNull(rowT.Item("madrak")) Then InfoNewPrs._madrak = rowT.Item("madrak")
            If Not IsDBNull(rowT.Item("MahTagrobe")) Then InfoNewPrs._MahTagrobe = rowT.Item("MahTagrobe")
            If Not IsDBNull(rowT.Item("mBargharariHoghogh")) Then InfoNewPrs._mBargharariHoghogh = rowT.Item("mBargharariHoghogh")

            If Not IsDBNull(rowT.Item("Mborn")) Then InfoNewPrs._MBorn = rowT.Item("Mborn")
            If Not IsDBNull(rowT.Item("Mob")) Then InfoNewPrs._Mob = rowT.Item("Mob")
            If Not IsDBNull(rowT.Item("Month")) Then InfoNewPrs._Month = rowT.Item("Month")
            If Not IsDBNull(rowT.Item("MsBargharari")) Then InfoNewPrs._MsBargharari = rowT.Item("MsBargharari")

            If Not IsDBNull(rowT.Item("MSodor")) Then InfoNewPrs._MSodor = rowT.Item("MSodor")
            If Not IsDBNull(rowT.Item("Name")) Then InfoNewPrs._Name = rowT.Item("Name")
            If Not IsDBNull(rowT.Item("Nbank")) Then InfoNewPrs._Nbank = rowT.Item("Nbank")
            If Not IsDBNull(rowT.Item("NFather")) Then InfoNewPrs._NFather = rowT.Item("NFather")

            If Not IsDBNull(rowT.Item("Nshobe")) Then InfoNewPrs._Nshobe = rowT.Item("Nshobe")
            If Not IsDBNull(rowT.Item("Post")) Then InfoNewPrs._Post = rowT.Item("Post")
            If Not IsDBNull(rowT.Item("Raste")) Then InfoNewPrs._Raste = rowT.Item("Raste")
            If Not IsDBNull(rowT.Item("RegionShahrdari_TbPrs")) Then InfoNewPrs._RegionShahrdari_TbPrs = rowT.Item("RegionShahrdari_TbPrs")

            If Not IsDBNull(rowT.Item("ReshteMadrak")) Then InfoNewPrs._ReshteMadrak = rowT.Item("ReshteMadrak")
            If Not IsDBNull(rowT.Item("RotbeShoghli")) Then InfoNewPrs._Rotbe = rowT.Item("RotbeShoghli")
            If Not IsDBNull(rowT.Item("PerfectTalent")) Then InfoNewPrs._PerfectTalent = rowT.Item("PerfectTalent")
            If Not IsDBNull(rowT.Item("Rank")) Then InfoNewPrs._Rank = rowT.Item("Rank")

            If Not IsDBNull(rowT.Item("GradeRotbe")) Then InfoNewPrs._GradeRotbe = rowT.Item("GradeRotbe")
            If Not IsDBNull(rowT.Item("RozTagrobe")) Then InfoNewPrs._RozTagrobe = rowT.Item("RozTagrobe")
            If Not IsDBNull(rowT.Item("Sabghe")) Then InfoNewPrs._Sabghe = rowT.Item("Sabghe")
            If Not IsDBNull(rowT.Item("SalTagrobe")) Then InfoNewPrs._SalTagrobe = rowT.Item("SalTagrobe")

            If Not IsDBNull(rowT.Item("serialSh")) Then InfoNewPrs._SerialSh = rowT.Item("serialSh")
            If Not IsDBNull(rowT.Item("SeriHarf")) Then InfoNewPrs._SeriHarf = rowT.Item("SeriHarf")
            If Not IsDBNull(rowT.Item("SeriNumber")) Then InfoNewPrs._SeriNumber = rowT.Item("SeriNumber")
            If Not IsDBNull(rowT.Item("ShHesab")) Then InfoNewPrs._ShHesab = rowT.Item("ShHesab")

            If Not IsDBNull(rowT.Item("ShMostakhdem")) Then InfoNewPrs._ShMostakhdem = rowT.Item("ShMostakhdem")
            If Not IsDBNull(rowT.Item("ShSh")) Then InfoNewPrs._ShSh = rowT.Item("ShSh")
            If Not IsDBNull(rowT.Item("SnDaftarKol")) Then InfoNewPrs._SnDaftarKol = rowT.Item("SnDaftarKol")
            If Not IsDBNull(rowT.Item("Sn_Form")) Then InfoNewPrs._SnForm = rowT.Item("Sn_Form")

            If Not IsDBNull(rowT.Item("StateBaz")) Then InfoNewPrs._StateBaz = rowT.Item("StateBaz")
            If Not IsDBNull(rowT.Item("Status_Taahol")) Then InfoNewPrs._Status_Taahol = CType(rowT.Item("Status_Taahol"), ClsGlobal._Taahol)
            If Not IsDBNull(rowT.Item("StatusWife_TbPrs")) Then InfoNewPrs._StatusWife_TbPrs = rowT.Item("StatusWife_TbPrs")
            If Not IsDBNull(rowT.Item("Tabaghe")) Then InfoNewPrs._Tabaghe = rowT.Item("Tabaghe")

            If Not IsDBNull(rowT.Item("TabagheTashvighi")) Then InfoNewPrs._TabagheTashvighi = rowT.Item("TabagheTashvighi")
            If Not IsDBNull(rowT.Item("Tedad")) Then InfoNewPrs._tedad = rowT.Item("Tedad")
            If Not IsDBNull(rowT.Item("Tel")) Then InfoNewPrs._Tel = rowT.Item("Tel")
            If Not IsDBNull(rowT.Item("TypeEstekhdam")) Then InfoNewPrs._TypeEstekhdam = rowT.Item("TypeEstekhdam")

            If Not IsDBNull(rowT.Item("TypeSandoughBazneshastegi")) Then InfoNewPrs._TypeSandoughBazneshastegi = rowT.Item("TypeSandoughBazneshastegi")

            ' When sending, the record is tagged with the current region from
            ' ClsGlobal._CurrentMantaghe rather than the region stored in the row.
            If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                'InsertPrs
                InfoNewPrs._ID_Mantaghe = ClsGlobal._CurrentMantaghe

                ' In Send mode the source key goes into _ID_TbPrs. In the other branch it goes
                ' into _ID_TbPrs_Transfer, and _ID_TbPrs is set only when an existing record is
                ' matched.
                If Not IsDBNull(rowT.Item("ID_TbPrs")) Then InfoNewPrs._ID_TbPrs = rowT.Item("ID_TbPrs")

                Dim ObjInsert As New ClsPrsAccess
                _ID_BackUpTb_Prs = ObjInsert._Insert(InfoNewPrs, ClsGlobal._TypeDataBase.Send, _StrPath)

                ' _Insert returns the new key, or -1 on failure, so a -1 here makes this row's
                ' result False.
                _result = Not (_ID_BackUpTb_Prs = -1)
            Else

                If Not IsDBNull(rowT.Item("ID_Mantaghe")) Then InfoNewPrs._ID_Mantaghe = rowT.Item("ID_Mantaghe")
                ' The incoming key is kept in a separate transfer field so that it is not treated
                ' as the local primary key.
                If Not IsDBNull(rowT.Item("ID_TbPrs")) Then InfoNewPrs._ID_TbPrs_Transfer = rowT.Item("ID_TbPrs")

                'Search by (Code-ID_Mantaghe)
                Dim _InfoSearch_Exist As New ClsPrs.InfoTable
                ' An existing employee is matched by personnel code and region together, not by
                ' ID. The same code in two regions therefore gives two separate records.
                _InfoSearch_Exist._Code = InfoNewPrs._Code
                _InfoSearch_Exist._ID_Mantaghe = InfoNewPrs._ID_Mantaghe

                Dim ObjDirSearch_Exist As New ClsPrsAccess
                ' The existence check always runs against type None with an empty path, the same
                ' store that the update and insert below write to.
                Dim _Dt_VPrs_Exist As ClsPrs = ObjDirSearch_Exist._Search(_InfoSearch_Exist, ClsGlobal._TypeDataBase.None, "")

                ' Only an exact single match triggers an update. With zero matches, or with two or
                ' more (for example two rows sharing the code and region), a new record is
                ' inserted instead.
                If _Dt_VPrs_Exist.Rows.Count = 1 Then
                    'Update
                    _ID_BackUpTb_Prs = _Dt_VPrs_Exist(0)("ID_TbPrs")
                    InfoNewPrs._ID_TbPrs = _ID_BackUpTb_Prs

                    Dim ObjExe As New ClsPrsAccess
                    _result = ObjExe._Update(InfoNewPrs)

                Else
                    'Insert
                    Dim ObjExe As New ClsPrsAccess
                    ' The insert returns the new local key, which the linked-table steps then use
                    ' as the target ID.
                    _ID_BackUpTb_Prs = ObjExe._Insert(InfoNewPrs, ClsGlobal._TypeDataBase.None, "")

                    _result = Not (_ID_BackUpTb_Prs = -1)

                End If

            End If

            ' The linked-table steps run only when the employee write succeeded. Each of the
            ' eleven calls is still made even after an earlier one returns False, and any False
            ' leaves the result False for this row. The header hokm step runs before the detail
            ' step, and the Temp tables come last.
            If _result = True Then
                ' The source ID is read again from the current row so that each linked-table step
                ' gets this employee's own key. CLng raises an exception if ID_TbPrs is DBNull.
                _ID_Prs_RegSource = CLng(rowT.Item("ID_TbPrs"))
                '2-Modify TbH580
                _result = IIf(_Modify_TbH580(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TbInsurance
                _result = IIf(_Modify_TbInsurance(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TbTakafol
                _result = IIf(_Modify_TbTakafol(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TbHBedehiKosor
                _result = IIf(_Modify_TbHBedehiKosor(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TbHokmBazneshastegiConfirmedData
                _result = IIf(_Modify_TbHokmBazneshastegiConfirmedData(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp All TbInputHokm=0
                _result = IIf(_Modify_TbInputHeaderAllHokm(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'TbInputDetailAllHokm_PW
                _result = IIf(_Modify_TbInputDetailAllHokm(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TbInputHokm=1
                _result = IIf(_Modify_TbInputRowHokm_ForForm580(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TbSavabegh502
                _result = IIf(_Modify_TbSavabegh502(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TempInsurance
                _result = IIf(_Modify_TempInsurance(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)

                'BackUp TempTakafol
                _result = IIf(_Modify_TempTakafol(_ID_Prs_RegSource, _ID_BackUpTb_Prs) = False, False, _result)
            End If

            ' _Current_Prs is not reset in this method, so it keeps counting from whatever value
            ' it held before the call.
            _Current_Prs += 1
            ' The first argument is passed as the worker's percent value and the total row count
            ' as user state. ReportProgress throws unless bgwMain has WorkerReportsProgress
            ' enabled.
            bgwMain.ReportProgress(_Current_Prs, dt.Rows.Count)
        Next

        ' This report also runs when the search returns no rows. In that case it sends the
        ' unchanged counter with a maximum of 0, and the method returns True.
        bgwMain.ReportProgress(_Current_Prs, _Max_Prs)

        Return _result
    End Function
End Class
