''' <summary>
''' Copies employees and the data that hangs off them from a transfer database file into the current
''' database, running the copy on a background worker while the form shows progress. On load the
''' form opens FrmUpdateDataBase with the same path and database type, and starts the worker only
''' when that dialog returns OK. The worker calls Convert, which takes each transfer employee in
''' turn. For each one it inserts, updates or deduplicates the matching current row, copies decree
''' headers with six child tables, relinks header logs, copies debt headers with three child tables,
''' and relinks their logs. Convert reports each employee through ReportProgress as a
''' slash-separated string that the progress handler splits into four fields for the labels and bar,
''' and a finished run closes the form with OK.
''' </summary>
Public Class FrmConvert
#Region " Variable Declaration"
    ''' <summary>
    ''' This is the path of the transfer database, passed to every transfer-side search. The caller
    ''' sets it before the form loads.
    ''' </summary>
    Public _StrPath As String = String.Empty
    ''' <summary>
    ''' This is passed on to FrmUpdateDataBase; Convert does not read it.
    ''' </summary>
    Public _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None
#End Region
#Region " SubRutines "

    ''' <summary>
    ''' Copies each employee from the transfer database into the current one. Then it copies the
    ''' decree headers with their child tables, relinks header logs, copies debt headers with their
    ''' children, and relinks their logs. The employee id must exist before any child row is
    ''' written, and logs are relinked only after all headers are in.
    ''' </summary>
    Private Sub Convert()


        ' This reads every employee in the transfer database at _StrPath, and the loop handles
        ' them in the order returned.
        Dim _tb4 As ClsPrs = New ClsPrsAccess()._Search(New ClsPrs.InfoTable, ClsGlobal._TypeDataBase.Transfer, _StrPath)
        Dim _index As Integer = 0
        ' _index is always 0, so every transfer row is processed.
        For index As Integer = _index To _tb4.Rows.Count - 1
            ' Each transfer row is read by position. Its ID_TbPrs stays the transfer-side key for
            ' every child lookup below, while its Code is what ties it to an employee in the
            ' current database.
            Dim DRRow As DataRow = _tb4.Rows(index)
            ' The percent is (index + 1) / count * 100, rounded by CInt: 3 of 8 gives 37.5,
            ' reported as 38. The user state is "index/count/code/name family" and must split into
            ' exactly four parts for the form to show it.
            bgwmain.ReportProgress(CInt((((index + 1) / _tb4.Rows.Count) * 100)), CStr(index + 1) + "/" + CStr(_tb4.Rows.Count) + "/" + DRRow("Code") + "/" + DRRow("Name") + " " + DRRow("Family"))
            ' A fresh InfoTable per employee keeps values from the previous employee out of this
            ' one's search and write, since the field copy below only assigns non-null columns.
            Dim _infotabeprs As ClsPrs.InfoTable = New ClsPrs.InfoTable
            ' Code is the only key used to match an employee across the two databases; the
            ' transfer-side ID_TbPrs is never compared with current-side ids.
            _infotabeprs._Code = DRRow("Code")
            ' The current database is searched by Code alone, because the other fields are filled
            ' only after this call.
            Dim dt As DataTable = New ClsPrsAccess()._Search(_infotabeprs, ClsGlobal._TypeDataBase.None, "")
            ' Null columns are skipped, so those fields keep the values a new InfoTable starts
            ' with.
            If Not IsDBNull(DRRow("Address")) Then _infotabeprs._Adress = DRRow("Address")
            ' The copy maps columns onto InfoTable fields one by one. Most names match, but some
            ' differ, such as Address to _Adress, Dt_Form to _DtForm and Sn_Form to _SnForm, so a
            ' renamed column must be changed on both sides of its line.
            If Not IsDBNull(DRRow("Bimeh")) Then _infotabeprs._Bimeh = DRRow("Bimeh")
            If Not IsDBNull(DRRow("CMeli")) Then _infotabeprs._CMeli = DRRow("CMeli")
            If Not IsDBNull(DRRow("Code")) Then _infotabeprs._Code = DRRow("Code")
            If Not IsDBNull(DRRow("Cshobe")) Then _infotabeprs._Cshobe = DRRow("Cshobe")
            If Not IsDBNull(DRRow("Day")) Then _infotabeprs._Day = DRRow("Day")
            If Not IsDBNull(DRRow("DtBargharari")) Then _infotabeprs._DtBargharari = DRRow("DtBargharari")
            If Not IsDBNull(DRRow("dtBazneshastegi")) Then _infotabeprs._dtBazneshastegi = DRRow("dtBazneshastegi")
            If Not IsDBNull(DRRow("DtBorn")) Then _infotabeprs._DtBorn = DRRow("DtBorn")
            If Not IsDBNull(DRRow("dtEstekhdam")) Then _infotabeprs._dtEstekhdam = DRRow("dtEstekhdam")
            If Not IsDBNull(DRRow("Dt_Form")) Then _infotabeprs._DtForm = DRRow("Dt_Form")
            If Not IsDBNull(DRRow("DtFot")) Then _infotabeprs._DtFot = DRRow("DtFot")
            If Not IsDBNull(DRRow("DtMadrak")) Then _infotabeprs._DtMadrak = DRRow("DtMadrak")
            If Not IsDBNull(DRRow("TypeSandoughBazneshastegi")) Then _infotabeprs._TypeSandoughBazneshastegi = DRRow("TypeSandoughBazneshastegi")
            If Not IsDBNull(DRRow("Family")) Then _infotabeprs._Family = DRRow("Family")
            If Not IsDBNull(DRRow("GorohErfaghi")) Then _infotabeprs._GorohErfaghi = DRRow("GorohErfaghi")
            If Not IsDBNull(DRRow("ChildNo")) Then _infotabeprs._ChildNo = DRRow("ChildNo")
            If Not IsDBNull(DRRow("GorohTashvighi")) Then _infotabeprs._GorohTashvighi = DRRow("GorohTashvighi")
            If Not IsDBNull(DRRow("ID_Mantaghe")) Then _infotabeprs._ID_Mantaghe = DRRow("ID_Mantaghe")
            If Not IsDBNull(DRRow("Isar")) Then _infotabeprs._Isar = DRRow("Isar")
            If Not IsDBNull(DRRow("Jensiat")) Then _infotabeprs._Jensiat = DRRow("Jensiat")
            If Not IsDBNull(DRRow("kPosti")) Then _infotabeprs._kPosti = DRRow("kPosti")
            If Not IsDBNull(DRRow("madrak")) Then _infotabeprs._madrak = DRRow("madrak")
            If Not IsDBNull(DRRow("MahTagrobe")) Then _infotabeprs._MahTagrobe = DRRow("MahTagrobe")
            If Not IsDBNull(DRRow("mBargharariHoghogh")) Then _infotabeprs._mBargharariHoghogh = DRRow("mBargharariHoghogh")
            If Not IsDBNull(DRRow("Mborn")) Then _infotabeprs._MBorn = DRRow("Mborn")
            If Not IsDBNull(DRRow("Mob")) Then _infotabeprs._Mob = DRRow("Mob")
            If Not IsDBNull(DRRow("Month")) Then _infotabeprs._Month = DRRow("Month")
            If Not IsDBNull(DRRow("MsBargharari")) Then _infotabeprs._MsBargharari = DRRow("MsBargharari")
            If Not IsDBNull(DRRow("MSodor")) Then _infotabeprs._MSodor = DRRow("MSodor")
            If Not IsDBNull(DRRow("Name")) Then _infotabeprs._Name = DRRow("Name")
            If Not IsDBNull(DRRow("Nbank")) Then _infotabeprs._Nbank = DRRow("Nbank")
            If Not IsDBNull(DRRow("NFather")) Then _infotabeprs._NFather = DRRow("NFather")
            If Not IsDBNull(DRRow("Nshobe")) Then _infotabeprs._Nshobe = DRRow("Nshobe")
            If Not IsDBNull(DRRow("Post")) Then _infotabeprs._Post = DRRow("Post")
            If Not IsDBNull(DRRow("ID_TbPost")) Then _infotabeprs._ID_TbPost = DRRow("ID_TbPost")
            If Not IsDBNull(DRRow("Raste")) Then _infotabeprs._Raste = DRRow("Raste")
            If Not IsDBNull(DRRow("ReshteMadrak")) Then _infotabeprs._ReshteMadrak = DRRow("ReshteMadrak")
            ' The column RotbeShoghli lands in the field _Rotbe, unlike its neighbours, whose
            ' field names follow their column names.
            If Not IsDBNull(DRRow("RotbeShoghli")) Then _infotabeprs._Rotbe = DRRow("RotbeShoghli")
            If Not IsDBNull(DRRow("PerfectTalent")) Then _infotabeprs._PerfectTalent = DRRow("PerfectTalent")
            If Not IsDBNull(DRRow("Rank")) Then _infotabeprs._Rank = DRRow("Rank")
            If Not IsDBNull(DRRow("GradeRotbe")) Then _infotabeprs._GradeRotbe = DRRow("GradeRotbe")
            If Not IsDBNull(DRRow("RozTagrobe")) Then _infotabeprs._RozTagrobe = DRRow("RozTagrobe")
            If Not IsDBNull(DRRow("Sabghe")) Then _infotabeprs._Sabghe = DRRow("Sabghe")
            If Not IsDBNull(DRRow("SalTagrobe")) Then _infotabeprs._SalTagrobe = DRRow("SalTagrobe")
            If Not IsDBNull(DRRow("serialSh")) Then _infotabeprs._SerialSh = DRRow("serialSh")
            If Not IsDBNull(DRRow("SeriHarf")) Then _infotabeprs._SeriHarf = DRRow("SeriHarf")
            If Not IsDBNull(DRRow("SeriNumber")) Then _infotabeprs._SeriNumber = DRRow("SeriNumber")
            If Not IsDBNull(DRRow("ShHesab")) Then _infotabeprs._ShHesab = DRRow("ShHesab")
            If Not IsDBNull(DRRow("ShMostakhdem")) Then _infotabeprs._ShMostakhdem = DRRow("ShMostakhdem")
            If Not IsDBNull(DRRow("ShSh")) Then _infotabeprs._ShSh = DRRow("ShSh")
            If Not IsDBNull(DRRow("SnDaftarKol")) Then _infotabeprs._SnDaftarKol = DRRow("SnDaftarKol")
            If Not IsDBNull(DRRow("Sn_Form")) Then _infotabeprs._SnForm = DRRow("Sn_Form")
            If Not IsDBNull(DRRow("StateBaz")) Then _infotabeprs._StateBaz = DRRow("StateBaz")
            If Not IsDBNull(DRRow("Tabaghe")) Then _infotabeprs._Tabaghe = DRRow("Tabaghe")
            If Not IsDBNull(DRRow("Tedad")) Then _infotabeprs._tedad = DRRow("Tedad")
            If Not IsDBNull(DRRow("Tel")) Then _infotabeprs._Tel = DRRow("Tel")
            If Not IsDBNull(DRRow("TypeEstekhdam")) Then _infotabeprs._TypeEstekhdam = DRRow("TypeEstekhdam")
            If Not IsDBNull(DRRow("ID_Mantaghe")) Then _infotabeprs._ID_Mantaghe = DRRow("ID_Mantaghe")


            ' The number of current rows sharing this Code decides the action. None inserts, one
            ' updates, and more than one deletes the extras.
            If dt.Rows.Count = 0 Then 'INSERT
                ' The region is always set to the current one, which overrides the ID_Mantaghe
                ' copied from the transfer row.
                _infotabeprs._ID_Mantaghe = ClsGlobal._CurrentMantaghe
                ' The id returned by _Insert is stored as _ID_TbPrs and becomes the parent id for
                ' every decree and debt row of this employee. Only the value -1 stops the child
                ' copy further down.
                _infotabeprs._ID_TbPrs = New ClsPrsAccess()._Insert(_infotabeprs, ClsGlobal._TypeDataBase.None, "")
            ElseIf dt.Rows.Count = 1 Then 'UPDATE
                ' The existing row's id is set before _Update, so the update targets that row and
                ' the transfer values overwrite it.
                _infotabeprs._ID_TbPrs = dt.Rows(0)("ID_TbPrs")
                ' The region override applies to updates as well, so an updated employee also ends
                ' up in the current region.
                _infotabeprs._ID_Mantaghe = ClsGlobal._CurrentMantaghe
                If Not New ClsPrsAccess()._Update(_infotabeprs) Then
                    _infotabeprs._ID_TbPrs = -1
                End If
            Else 'REMOVE
                ' _trans starts True. When it ends False, _ID_TbPrs keeps the value the new
                ' InfoTable started with, and the check against -1 further down decides whether
                ' child rows are still copied.
                Dim _trans As Boolean = True
                ' The loop starts at 1 so the first match is kept. With 3 matches, rows 1 and 2
                ' are deleted and row 0 stays.
                For _indexdublicate As Integer = 1 To dt.Rows.Count - 1
                    ' Any failed delete clears _trans.
                    If Not New ClsPrsAccess()._Delete(dt.Rows(_indexdublicate)("ID_TbPrs")) Then
                        _trans = False
                    End If
                Next
                ' The kept row's id is taken only if every delete succeeded. In this branch the
                ' kept row is not updated with the transfer values.
                If _trans Then
                    ' Example: with two matches and a successful delete of row 1, _ID_TbPrs
                    ' becomes row 0's id, and the decree and debt data of this transfer employee
                    ' are attached to that kept row.
                    _infotabeprs._ID_TbPrs = dt.Rows(0)("ID_TbPrs")
                End If
            End If
            ' -1 marks a failed update. In that case all decree headers, service periods, heirs
            ' and debt records of this person are skipped.
            If _infotabeprs._ID_TbPrs <> -1 Then
                ' This InfoTable first serves as the transfer-side search filter and holds only
                ' the transfer employee id. Inside the loop it is replaced by a fresh instance for
                ' each header.
                Dim _tb580 As New ClsTbH580Data.InfoTable
                ' Transfer-side lookups use the employee id as it stands in the transfer database.
                ' Every row written to the current database gets _infotabeprs._ID_TbPrs instead.
                ' Swapping the two would attach rows to the wrong person.
                _tb580._ID_TbPrs = DRRow("ID_TbPrs")

                ' The transfer-side search returns the decree headers of this employee in the
                ' transfer file, including any without a serial, which are filtered out just
                ' below.
                Dim _tempdbPr580 As DataTable = New ClsTbH580Access()._Search(_tb580, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                ' Each header is processed together with all its child tables before the next
                ' header starts.
                For Each _drpr580 As DataRow In _tempdbPr580.Rows
                    ' Headers without a serial are skipped together with all their child rows,
                    ' since the serial is part of the key used to find them on the current side.
                    If Not IsDBNull(_drpr580("Serial_TbH580")) Then
                        ' A new InfoTable per header keeps a value set for one header's non-null
                        ' column from carrying over into the next header.
                        _tb580 = New ClsTbH580Data.InfoTable
                        ' The current-side employee id is used here, so the search below looks
                        ' only among headers already attached to the employee written above.
                        _tb580._ID_TbPrs = _infotabeprs._ID_TbPrs
                        ' The serial and the source header id together identify the header on the
                        ' current side.
                        _tb580._Serial_TbH580 = _drpr580("Serial_TbH580")
                        _tb580._ID_TbH580_Transfer = _drpr580("ID_TbH580")
                        ' The search runs before the fields are copied, so its criteria are the
                        ' employee id, the serial and the source id.
                        Dim dtprs As DataTable = New ClsTbH580Access()._Search(_tb580, Nothing, ClsGlobal._TypeDataBase.None, "")
                        ' From here the transfer values are copied into the same InfoTable that
                        ' was just used as the search filter, so it now becomes the payload for
                        ' the insert or update.
                        If Not IsDBNull(_drpr580("Address")) Then _tb580._Adress = _drpr580("Address")
                        If Not IsDBNull(_drpr580("Ave_TbH580")) Then _tb580._Ave_TbH580 = _drpr580("Ave_TbH580")
                        If Not IsDBNull(_drpr580("Bimeh")) Then _tb580._Bimeh = _drpr580("Bimeh")
                        If Not IsDBNull(_drpr580("CMeli")) Then _tb580._CMeli = _drpr580("CMeli")
                        If Not IsDBNull(_drpr580("Cshobe")) Then _tb580._Cshobe = _drpr580("Cshobe")
                        If Not IsDBNull(_drpr580("Day")) Then _tb580._Day = _drpr580("Day")
                        If Not IsDBNull(_drpr580("DtBargharari")) Then _tb580._DtBargharari = _drpr580("DtBargharari")
                        If Not IsDBNull(_drpr580("DtBorn")) Then _tb580._DtBorn = _drpr580("DtBorn")
                        If Not IsDBNull(_drpr580("dtEjra")) Then _tb580._dtEjra = _drpr580("dtEjra")
                        If Not IsDBNull(_drpr580("dtEstekhdam")) Then _tb580._dtEstekhdam = _drpr580("dtEstekhdam")
                        If Not IsDBNull(_drpr580("Dt_Form")) Then _tb580._DtForm = _drpr580("Dt_Form")
                        If Not IsDBNull(_drpr580("DtMadrak")) Then _tb580._DtMadrak = _drpr580("DtMadrak")
                        If Not IsDBNull(_drpr580("DtRegister_TbH580")) Then _tb580._DtRegister_TbH580 = _drpr580("DtRegister_TbH580")
                        If Not IsDBNull(_drpr580("Family")) Then _tb580._Family = _drpr580("Family")
                        If Not IsDBNull(_drpr580("GorohErfaghi")) Then _tb580._GorohErfaghi = _drpr580("GorohErfaghi")
                        If Not IsDBNull(_drpr580("GorohTashvighi")) Then _tb580._GorohTashvighi = _drpr580("GorohTashvighi")
                        If Not IsDBNull(_drpr580("Hogh_TbH580")) Then _tb580._Hogh_TbH580 = _drpr580("Hogh_TbH580")
                        ' ID_Mantaghe is copied from the header row as it stands; unlike the
                        ' employee record, headers are not forced to the current region.
                        If Not IsDBNull(_drpr580("ID_Mantaghe")) Then _tb580._ID_Mantaghe = _drpr580("ID_Mantaghe")
                        If Not IsDBNull(_drpr580("ID_Mantaghe_Sodor")) Then _tb580._ID_Mantaghe_Sodor = _drpr580("ID_Mantaghe_Sodor")
                        ' The employee id is never taken from the source row; it is replaced by
                        ' the current-side id.
                        If Not IsDBNull(_drpr580("ID_TbPrs")) Then _tb580._ID_TbPrs = _infotabeprs._ID_TbPrs
                        ' User ids such as ID_TbUser are copied across unchanged, so they hold the
                        ' values stored in the transfer database.
                        If Not IsDBNull(_drpr580("ID_TbUser")) Then _tb580._ID_TbUser = _drpr580("ID_TbUser")
                        If Not IsDBNull(_drpr580("Isar")) Then _tb580._Isar = _drpr580("Isar")
                        If Not IsDBNull(_drpr580("Jensiat")) Then _tb580._Jensiat = _drpr580("Jensiat")
                        If Not IsDBNull(_drpr580("kPosti")) Then _tb580._kPosti = _drpr580("kPosti")
                        If Not IsDBNull(_drpr580("madrak")) Then _tb580._madrak = _drpr580("madrak")
                        If Not IsDBNull(_drpr580("Mah_Tajil_TbH580")) Then _tb580._Mah_Tajil_TbH580 = _drpr580("Mah_Tajil_TbH580")
                        If Not IsDBNull(_drpr580("mBargharariHoghogh")) Then _tb580._mBargharariHoghogh = _drpr580("mBargharariHoghogh")
                        If Not IsDBNull(_drpr580("Mborn")) Then _tb580._MBorn = _drpr580("Mborn")
                        If Not IsDBNull(_drpr580("Mob")) Then _tb580._Mob = _drpr580("Mob")
                        ' Column Modiriat_TbH580 fills the field _SabegheModiriat_TbH580. The
                        ' names differ, so a search for either name alone finds only half of this
                        ' mapping.
                        If Not IsDBNull(_drpr580("Modiriat_TbH580")) Then _tb580._SabegheModiriat_TbH580 = _drpr580("Modiriat_TbH580")
                        If Not IsDBNull(_drpr580("Month")) Then _tb580._Month = _drpr580("Month")
                        If Not IsDBNull(_drpr580("MsBargharari")) Then _tb580._MsBargharari = _drpr580("MsBargharari")
                        If Not IsDBNull(_drpr580("MSodor")) Then _tb580._MSodor = _drpr580("MSodor")
                        If Not IsDBNull(_drpr580("Name")) Then _tb580._Name = _drpr580("Name")
                        If Not IsDBNull(_drpr580("Nbank")) Then _tb580._Nbank = _drpr580("Nbank")
                        If Not IsDBNull(_drpr580("NFather")) Then _tb580._NFather = _drpr580("NFather")
                        If Not IsDBNull(_drpr580("Nshobe")) Then _tb580._Nshobe = _drpr580("Nshobe")
                        If Not IsDBNull(_drpr580("Post")) Then _tb580._Post = _drpr580("Post")
                        If Not IsDBNull(_drpr580("ID_TbPost")) Then _tb580._ID_TbPost = _drpr580("ID_TbPost")
                        If Not IsDBNull(_drpr580("Raste")) Then _tb580._Raste = _drpr580("Raste")
                        If Not IsDBNull(_drpr580("ReshteMadrak")) Then _tb580._ReshteMadrak = _drpr580("ReshteMadrak")
                        If Not IsDBNull(_drpr580("RotbeShoghli")) Then _tb580._Rotbe = _drpr580("RotbeShoghli")
                        If Not IsDBNull(_drpr580("PerfectTalent")) Then _tb580._PerfectTalent = _drpr580("PerfectTalent")
                        If Not IsDBNull(_drpr580("Roz_Tajil_TbH580")) Then _tb580._Roz_Tajil_TbH580 = _drpr580("Roz_Tajil_TbH580")
                        If Not IsDBNull(_drpr580("Sabghe")) Then _tb580._Sabghe = _drpr580("Sabghe")
                        If Not IsDBNull(_drpr580("Sal_Tajil_TbH580")) Then _tb580._Sal_Tajil_TbH580 = _drpr580("Sal_Tajil_TbH580")
                        ' The serial is assigned again with the same value it received as a search
                        ' key. The null check always passes here, because headers with a null
                        ' serial never reach this point.
                        If Not IsDBNull(_drpr580("Serial_TbH580")) Then _tb580._Serial_TbH580 = _drpr580("Serial_TbH580")
                        ' This flag is set on every header whatever the source row holds.
                        _tb580._Update_Serial_TbH580 = ClsGlobal._Updated._Yes
                        If Not IsDBNull(_drpr580("serialSh")) Then _tb580._serialSh = _drpr580("serialSh")
                        If Not IsDBNull(_drpr580("SeriHarf")) Then _tb580._SeriHarf = _drpr580("SeriHarf")
                        If Not IsDBNull(_drpr580("SeriNumber")) Then _tb580._SeriNumber = _drpr580("SeriNumber")
                        If Not IsDBNull(_drpr580("ShHesab")) Then _tb580._ShHesab = _drpr580("ShHesab")
                        If Not IsDBNull(_drpr580("ShMostakhdem")) Then _tb580._ShMostakhdem = _drpr580("ShMostakhdem")
                        If Not IsDBNull(_drpr580("ShSh")) Then _tb580._ShSh = _drpr580("ShSh")
                        If Not IsDBNull(_drpr580("SnDaftarKol")) Then _tb580._SnDaftarKol = _drpr580("SnDaftarKol")
                        If Not IsDBNull(_drpr580("Sn_Form")) Then _tb580._SnForm = _drpr580("Sn_Form")
                        If Not IsDBNull(_drpr580("Status_TbH580")) Then _tb580._Status_TbH580 = _drpr580("Status_TbH580")
                        If Not IsDBNull(_drpr580("Tabaghe")) Then _tb580._Tabaghe = _drpr580("Tabaghe")
                        If Not IsDBNull(_drpr580("TabagheTashvighi")) Then _tb580._TabagheTashvighi = _drpr580("TabagheTashvighi")
                        If Not IsDBNull(_drpr580("Tedad")) Then _tb580._tedad = _drpr580("Tedad")
                        If Not IsDBNull(_drpr580("Tel")) Then _tb580._Tel = _drpr580("Tel")
                        If Not IsDBNull(_drpr580("TimeRegister_TbH580")) Then _tb580._TimeRegister_TbH580 = _drpr580("TimeRegister_TbH580")
                        If Not IsDBNull(_drpr580("Type_TbH580")) Then _tb580._Type_TbH580 = _drpr580("Type_TbH580")
                        If Not IsDBNull(_drpr580("TypeEstekhdam")) Then _tb580._TypeEstekhdam = _drpr580("TypeEstekhdam")
                        If Not IsDBNull(_drpr580("TypeSandoughBazneshastegi")) Then _tb580._TypeSandoughBazneshastegi = _drpr580("TypeSandoughBazneshastegi")
                        If Not IsDBNull(_drpr580("User_Modified")) Then _tb580._User_Modified = _drpr580("User_Modified")
                        ' The source header id is written once more after the field copy, with the
                        ' same value that was used as a search key above.
                        _tb580._ID_TbH580_Transfer = _drpr580("ID_TbH580")
                        ' When more than one current row matches, neither branch runs and
                        ' _ID_TbH580 is left as the new InfoTable set it.
                        If dtprs.Rows.Count = 0 Then
                            ' A new header's id comes from _Insert and becomes the parent id for
                            ' all six child tables copied below.
                            _tb580._ID_TbH580 = New ClsTbH580Access()._Insert(_tb580, ClsGlobal._TypeDataBase.None, "")
                        ElseIf dtprs.Rows.Count = 1 Then
                            ' With exactly one match the existing id is reused and that row is
                            ' overwritten with the transfer values, so a repeated run refreshes
                            ' headers instead of adding new ones.
                            _tb580._ID_TbH580 = dtprs.Rows(0)("ID_TbH580")
                            If Not New ClsTbH580Access()._Update(_tb580) Then
                                _tb580._ID_TbH580 = -1
                            End If
                        End If

                        ' Child tables are copied only under a header that was written or found
                        ' above; -1 marks a failed update.
                        If _tb580._ID_TbH580 <> -1 Then
#Region " Hokm "
                            ' This first InfoTable is only the transfer-side filter. It pairs the
                            ' source header id with the source employee id, never the current
                            ' ones.
                            Dim _hokm As New ClsHokm.InfoTable
                            ' Transfer-side child rows are found by the source header id and the
                            ' source employee id.
                            _hokm._ID_TbH580 = _drpr580("ID_TbH580")
                            ' DRRow's ID_TbPrs is used, not _tb580._ID_TbPrs, because the latter
                            ' already holds the current-side id, which has no meaning in the
                            ' transfer file.
                            _hokm._Id_TbPrs = DRRow("ID_TbPrs")
                            ' The same _By_Header selection is set on the transfer filter and on
                            ' every current-side filter below, so both searches run in the same
                            ' mode.
                            _hokm._selected = ClsGlobal._Selection._By_Header
                            Dim dtHokm As DataTable = New ClsHokmAccess()._Search(_hokm, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                            For Each _drHokm As DataRow In dtHokm.Rows
                                ' A new InfoTable per decree row is needed because fields are only
                                ' set for non-null columns and would otherwise keep the previous
                                ' row's values.
                                _hokm = New ClsHokm.InfoTable
                                ' Before any field is copied, this filter holds only the current
                                ' employee id, the current header id, the selection and the source
                                ' row id, so only those values can affect the match.
                                _hokm._Id_TbPrs = _tb580._ID_TbPrs
                                _hokm._ID_TbH580 = _tb580._ID_TbH580
                                _hokm._selected = ClsGlobal._Selection._By_Header
                                ' The source Id_TbHokm is part of the current-side search, so a
                                ' row copied by an earlier run is found again and updated instead
                                ' of inserted twice.
                                _hokm._ID_TbHokm_Transfer = _drHokm("Id_TbHokm")
                                ' This search runs before the field copy, so none of the transfer
                                ' values below take part in matching.
                                Dim _dt As DataTable = New ClsHokmAccess()._Search(_hokm, Nothing, ClsGlobal._TypeDataBase.None, "")

                                ' Columns come in groups: a base value, its Score_ counterpart,
                                ' and _Hokm variants of each. Each maps to the field of the same
                                ' name, apart from a few such as RotbeShoghli to _Rotbe and Show
                                ' to _Show_None_Calc.
                                If Not IsDBNull(_drHokm("Barjestegi")) Then _hokm._Barjestegi = _drHokm("Barjestegi")
                                If Not IsDBNull(_drHokm("DtEnd")) Then _hokm._DtEnd = _drHokm("DtEnd")
                                If Not IsDBNull(_drHokm("Dtstart")) Then _hokm._DtStart = _drHokm("Dtstart")
                                If Not IsDBNull(_drHokm("Score_FogholadeSakhtiKar")) Then _hokm._Score_FogholadeSakhtiKar = _drHokm("Score_FogholadeSakhtiKar")
                                If Not IsDBNull(_drHokm("FogholadeSakhtiKar")) Then _hokm._FogholadeSakhtiKar = _drHokm("FogholadeSakhtiKar")
                                If Not IsDBNull(_drHokm("Score_FogholadeShoghl")) Then _hokm._Score_FogholadeShoghl = _drHokm("Score_FogholadeShoghl")
                                If Not IsDBNull(_drHokm("FogholadeShoghl")) Then _hokm._FogholadeShoghl = _drHokm("FogholadeShoghl")
                                If Not IsDBNull(_drHokm("ID_TbUser")) Then _hokm._ID_TbUser = _drHokm("ID_TbUser")
                                If Not IsDBNull(_drHokm("Score_FogholadeIsarGari")) Then _hokm._Score_FogholadeIsargari = _drHokm("Score_FogholadeIsarGari")
                                If Not IsDBNull(_drHokm("FogholadeIsarGari")) Then _hokm._FogholadeIsargari = _drHokm("FogholadeIsarGari")
                                If Not IsDBNull(_drHokm("Score_KhGang")) Then _hokm._Score_KhGang = _drHokm("Score_KhGang")
                                If Not IsDBNull(_drHokm("KhGang")) Then _hokm._KhGang = _drHokm("KhGang")
                                If Not IsDBNull(_drHokm("Score_FogholadeModiriat")) Then _hokm._Score_FogholadeModiriat = _drHokm("Score_FogholadeModiriat")
                                If Not IsDBNull(_drHokm("FogholadeModiriat")) Then _hokm._FogholadeModiriat = _drHokm("FogholadeModiriat")
                                If Not IsDBNull(_drHokm("MSum")) Then _hokm._MSum = _drHokm("MSum")
                                If Not IsDBNull(_drHokm("Per")) Then _hokm._Per = _drHokm("Per")
                                If Not IsDBNull(_drHokm("Post")) Then _hokm._Post = _drHokm("Post")
                                If Not IsDBNull(_drHokm("ID_TbPost")) Then _hokm._ID_TbPost = _drHokm("ID_TbPost")
                                If Not IsDBNull(_drHokm("Raste")) Then _hokm._Raste = _drHokm("Raste")
                                If Not IsDBNull(_drHokm("RotbeHerfei")) Then _hokm._RotbeHerfei = _drHokm("RotbeHerfei")
                                If Not IsDBNull(_drHokm("RotbeShoghli")) Then _hokm._Rotbe = _drHokm("RotbeShoghli")
                                If Not IsDBNull(_drHokm("PerfectTalent")) Then _hokm._PerfectTalent = _drHokm("PerfectTalent")
                                If Not IsDBNull(_drHokm("Rank")) Then _hokm._Rank = _drHokm("Rank")
                                If Not IsDBNull(_drHokm("Rank_Hokm")) Then _hokm._Rank_Hokm = _drHokm("Rank_Hokm")
                                If Not IsDBNull(_drHokm("Score_Tarmim")) Then _hokm._Score_Tarmim = _drHokm("Score_Tarmim")
                                If Not IsDBNull(_drHokm("Tarmim")) Then _hokm._Tarmim = _drHokm("Tarmim")
                                If Not IsDBNull(_drHokm("Score_Tarmim_Hokm")) Then _hokm._Score_Tarmim_Hokm = _drHokm("Score_Tarmim_Hokm")
                                If Not IsDBNull(_drHokm("Tarmim_Hokm")) Then _hokm._Tarmim_Hokm = _drHokm("Tarmim_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeTakhassosi")) Then _hokm._Score_FogholadeTakhassosi = _drHokm("Score_FogholadeTakhassosi")
                                If Not IsDBNull(_drHokm("FogholadeTakhassosi")) Then _hokm._FogholadeTakhassosi = _drHokm("FogholadeTakhassosi")
                                If Not IsDBNull(_drHokm("Score_FogholadeTakhassosi_Hokm")) Then _hokm._Score_FogholadeTakhassosi_Hokm = _drHokm("Score_FogholadeTakhassosi_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeTakhassosi_Hokm")) Then _hokm._FogholadeTakhassosi_Hokm = _drHokm("FogholadeTakhassosi_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeKhas")) Then _hokm._Score_FogholadeKhas = _drHokm("Score_FogholadeKhas")
                                If Not IsDBNull(_drHokm("FogholadeKhas")) Then _hokm._FogholadeKhas = _drHokm("FogholadeKhas")
                                If Not IsDBNull(_drHokm("Score_FogholadeKhas_Hokm")) Then _hokm._Score_FogholadeKhas_Hokm = _drHokm("Score_FogholadeKhas_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeKhas_Hokm")) Then _hokm._FogholadeKhas_Hokm = _drHokm("FogholadeKhas_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeMashaghelKhadamati")) Then _hokm._Score_FogholadeMashaghelKhadamati = _drHokm("Score_FogholadeMashaghelKhadamati")
                                If Not IsDBNull(_drHokm("FogholadeMashaghelKhadamati")) Then _hokm._FogholadeMashaghelKhadamati = _drHokm("FogholadeMashaghelKhadamati")
                                If Not IsDBNull(_drHokm("Score_FogholadeMashaghelKhadamati_Hokm")) Then _hokm._Score_FogholadeMashaghelKhadamati_Hokm = _drHokm("Score_FogholadeMashaghelKhadamati_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeMashaghelKhadamati_Hokm")) Then _hokm._FogholadeMashaghelKhadamati_Hokm = _drHokm("FogholadeMashaghelKhadamati_Hokm")
                                If Not IsDBNull(_drHokm("Sal")) Then _hokm._Sal = _drHokm("Sal")
                                If Not IsDBNull(_drHokm("FogholadeIsarGari51")) Then _hokm._FogholadeIsargari51 = _drHokm("FogholadeIsarGari51")
                                If Not IsDBNull(_drHokm("MabeoTefavoteT2BandZM87Isaragran")) Then _hokm._MabeoTefavoteT2BandZM87Isaragran = _drHokm("MabeoTefavoteT2BandZM87Isaragran")
                                If Not IsDBNull(_drHokm("Score_Shaghel")) Then _hokm._Score_Shaghel = _drHokm("Score_Shaghel")
                                If Not IsDBNull(_drHokm("Shaghel")) Then _hokm._Shaghel = _drHokm("Shaghel")
                                If Not IsDBNull(_drHokm("Score_Shoghl")) Then _hokm._Score_Shoghl = _drHokm("Score_Shoghl")
                                If Not IsDBNull(_drHokm("Shoghl")) Then _hokm._Shoghl = _drHokm("Shoghl")
                                If Not IsDBNull(_drHokm("Raste")) Then _hokm._Raste = _drHokm("Raste")
                                If Not IsDBNull(_drHokm("Tabaghe")) Then _hokm._Tabaghe = _drHokm("Tabaghe")
                                If Not IsDBNull(_drHokm("Score_Tadil")) Then _hokm._Score_Tadil = _drHokm("Score_Tadil")
                                If Not IsDBNull(_drHokm("Tadil")) Then _hokm._Tadil = _drHokm("Tadil")
                                If Not IsDBNull(_drHokm("Score_Tadil_Hokm")) Then _hokm._Score_Tadil_Hokm = _drHokm("Score_Tadil_Hokm")
                                If Not IsDBNull(_drHokm("Tadil_Hokm")) Then _hokm._Tadil_Hokm = _drHokm("Tadil_Hokm")
                                If Not IsDBNull(_drHokm("TafavotTatbigh")) Then _hokm._TafavotTatbigh = _drHokm("TafavotTatbigh")
                                If Not IsDBNull(_drHokm("TafavotTatbigh_Hokm")) Then _hokm._TafavotTatbigh_Hokm = _drHokm("TafavotTatbigh_Hokm")
                                If Not IsDBNull(_drHokm("TafavotTatbigh_Maghamat")) Then _hokm._TafavotTatbigh_Maghamat = _drHokm("TafavotTatbigh_Maghamat")
                                If Not IsDBNull(_drHokm("TafavotTatbigh_Maghamat_Hokm")) Then _hokm._TafavotTatbigh_Maghamat_Hokm = _drHokm("TafavotTatbigh_Maghamat_Hokm")
                                If Not IsDBNull(_drHokm("Post_Maghamat")) Then _hokm._Post_Maghamat = _drHokm("Post_Maghamat")
                                If Not IsDBNull(_drHokm("Type")) Then _hokm._Type = _drHokm("Type")
                                If Not IsDBNull(_drHokm("TypeEstekhdam_Hokm")) Then _hokm._TypeEstekhdam_Hokm = _drHokm("TypeEstekhdam_Hokm")
                                If Not IsDBNull(_drHokm("TypeIsar_Hokm")) Then _hokm._TypeIsar_Hokm = _drHokm("TypeIsar_Hokm")
                                If Not IsDBNull(_drHokm("Vige")) Then _hokm._Vige = _drHokm("Vige")
                                If Not IsDBNull(_drHokm("Score_Vige")) Then _hokm._Score_Vige = _drHokm("Score_Vige")
                                If Not IsDBNull(_drHokm("Vige_Hokm")) Then _hokm._Vige_Hokm = _drHokm("Vige_Hokm")
                                If Not IsDBNull(_drHokm("Score_Vige_Hokm")) Then _hokm._Score_Vige_Hokm = _drHokm("Score_Vige_Hokm")
                                If Not IsDBNull(_drHokm("Tabaghe_Hokm")) Then _hokm._Tabaghe_Hokm = _drHokm("Tabaghe_Hokm")
                                If Not IsDBNull(_drHokm("Rotbe_Hokm")) Then _hokm._Rotbe_Hokm = _drHokm("Rotbe_Hokm")
                                If Not IsDBNull(_drHokm("PerfectTalent_Hokm")) Then _hokm._PerfectTalent_Hokm = _drHokm("PerfectTalent_Hokm")
                                If Not IsDBNull(_drHokm("Score_Shoghl_Hokm")) Then _hokm._Score_Shoghl_Hokm = _drHokm("Score_Shoghl_Hokm")
                                If Not IsDBNull(_drHokm("Shoghl_Hokm")) Then _hokm._Shoghl_Hokm = _drHokm("Shoghl_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeModiriat_Hokm")) Then _hokm._Score_FogholadeModiriat_Hokm = _drHokm("Score_FogholadeModiriat_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeModiriat_Hokm")) Then _hokm._FogholadeModiriat_Hokm = _drHokm("FogholadeModiriat_Hokm")
                                If Not IsDBNull(_drHokm("Score_Shaghel_Hokm")) Then _hokm._Score_Shaghel_Hokm = _drHokm("Score_Shaghel_Hokm")
                                If Not IsDBNull(_drHokm("Shaghel_Hokm")) Then _hokm._Shaghel_Hokm = _drHokm("Shaghel_Hokm")
                                If Not IsDBNull(_drHokm("TafavotTatbigh_Hokm")) Then _hokm._TafavotTatbigh_Hokm = _drHokm("TafavotTatbigh_Hokm")
                                If Not IsDBNull(_drHokm("TafavotTatbigh_Maghamat_Hokm")) Then _hokm._TafavotTatbigh_Maghamat_Hokm = _drHokm("TafavotTatbigh_Maghamat_Hokm")
                                If Not IsDBNull(_drHokm("Post_Maghamat_Hokm")) Then _hokm._Post_Maghamat_Hokm = _drHokm("Post_Maghamat_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeIsarGari_Hokm")) Then _hokm._Score_FogholadeIsargari_Hokm = _drHokm("Score_FogholadeIsarGari_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeIsarGari_Hokm")) Then _hokm._FogholadeIsargari_Hokm = _drHokm("FogholadeIsarGari_Hokm")
                                If Not IsDBNull(_drHokm("Score_KhGang_Hokm")) Then _hokm._Score_KhGang_Hokm = _drHokm("Score_KhGang_Hokm")
                                If Not IsDBNull(_drHokm("KhGang_Hokm")) Then _hokm._KhGang_Hokm = _drHokm("KhGang_Hokm")
                                If Not IsDBNull(_drHokm("Barjestegi_Hokm")) Then _hokm._Barjestegi_Hokm = _drHokm("Barjestegi_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeShoghl_Hokm")) Then _hokm._FogholadeShoghl_Hokm = _drHokm("FogholadeShoghl_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeShoghl_Hokm")) Then _hokm._Score_FogholadeShoghl_Hokm = _drHokm("Score_FogholadeShoghl_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeSakhtiKar_Hokm")) Then _hokm._FogholadeSakhtiKar_Hokm = _drHokm("FogholadeSakhtiKar_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeIsarGari51_Hokm")) Then _hokm._FogholadeIsargari51_Hokm = _drHokm("FogholadeIsarGari51_Hokm")
                                If Not IsDBNull(_drHokm("MabeoTefavoteT2BandZM87Isaragran_Hokm")) Then _hokm._MabeoTefavoteT2BandZM87Isaragran_Hokm = _drHokm("MabeoTefavoteT2BandZM87Isaragran_Hokm")
                                If Not IsDBNull(_drHokm("Score_Vige_Hokm")) Then _hokm._Score_Vige_Hokm = _drHokm("Score_Vige_Hokm")
                                If Not IsDBNull(_drHokm("Vige_Hokm")) Then _hokm._Vige_Hokm = _drHokm("Vige_Hokm")
                                If Not IsDBNull(_drHokm("RotbeHerfei_Hokm")) Then _hokm._RotbeHerfei_Hokm = _drHokm("RotbeHerfei_Hokm")
                                If Not IsDBNull(_drHokm("GradeRotbe_Hokm")) Then _hokm._GradeRotbe_Hokm = _drHokm("GradeRotbe_Hokm")
                                If Not IsDBNull(_drHokm("HadeaghlDaryafti_Hokm")) Then _hokm._HadeaghlDaryafti_Hokm = _drHokm("HadeaghlDaryafti_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholAdeNeshanhaiDolai")) Then _hokm._Score_FogholAdeNeshanhaiDolai = _drHokm("Score_FogholAdeNeshanhaiDolai")
                                If Not IsDBNull(_drHokm("FogholAdeNeshanhaiDolai")) Then _hokm._FogholAdeNeshanhaiDolai = _drHokm("FogholAdeNeshanhaiDolai")
                                If Not IsDBNull(_drHokm("Score_FogholAdeNeshanhaiDolai_Hokm")) Then _hokm._Score_FogholAdeNeshanhaiDolai_Hokm = _drHokm("Score_FogholAdeNeshanhaiDolai_Hokm")
                                If Not IsDBNull(_drHokm("FogholAdeNeshanhaiDolai_Hokm")) Then _hokm._FogholAdeNeshanhaiDolai_Hokm = _drHokm("FogholAdeNeshanhaiDolai_Hokm")
                                If Not IsDBNull(_drHokm("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")) Then _hokm._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = _drHokm("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")
                                If Not IsDBNull(_drHokm("DarsadZarib")) Then _hokm._DarsadZarib = _drHokm("DarsadZarib")
                                If Not IsDBNull(_drHokm("Course_Hokm")) Then _hokm._Course_Hokm = _drHokm("Course_Hokm")
                                If Not IsDBNull(_drHokm("Raste_Hokm")) Then _hokm._Raste_Hokm = _drHokm("Raste_Hokm")
                                If Not IsDBNull(_drHokm("GradeRotbe")) Then _hokm._GradeRotbe = _drHokm("GradeRotbe")
                                If Not IsDBNull(_drHokm("GradeRotbe_Hokm")) Then _hokm._GradeRotbe_Hokm = _drHokm("GradeRotbe_Hokm")
                                If Not IsDBNull(_drHokm("Rank")) Then _hokm._Rank = _drHokm("Rank")
                                If Not IsDBNull(_drHokm("Rank_Hokm")) Then _hokm._Rank_Hokm = _drHokm("Rank_Hokm")
                                If Not IsDBNull(_drHokm("BandZ")) Then _hokm._BandZ = _drHokm("BandZ")
                                If Not IsDBNull(_drHokm("Type_For_Form_Hokm")) Then _hokm._Type_For_Form_Hokm = _drHokm("Type_For_Form_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeShoghl_BandZ")) Then _hokm._FogholadeShoghl_BandZ = _drHokm("FogholadeShoghl_BandZ")
                                If Not IsDBNull(_drHokm("FogholadeShoghl_BandZ_Hokm")) Then _hokm._FogholadeShoghl_BandZ_Hokm = _drHokm("FogholadeShoghl_BandZ_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeShoghl_BandZ")) Then _hokm._Score_FogholadeShoghl_BandZ = _drHokm("Score_FogholadeShoghl_BandZ")
                                If Not IsDBNull(_drHokm("Score_FogholadeShoghl_BandZ_Hokm")) Then _hokm._Score_FogholadeShoghl_BandZ_Hokm = _drHokm("Score_FogholadeShoghl_BandZ_Hokm")
                                If Not IsDBNull(_drHokm("FogholadeModiriat_BandZ")) Then _hokm._FogholadeModiriat_BandZ = _drHokm("FogholadeModiriat_BandZ")
                                If Not IsDBNull(_drHokm("FogholadeModiriat_BandZ_Hokm")) Then _hokm._FogholadeModiriat_BandZ_Hokm = _drHokm("FogholadeModiriat_BandZ_Hokm")
                                If Not IsDBNull(_drHokm("Score_FogholadeModiriat_BandZ")) Then _hokm._Score_FogholadeModiriat_BandZ = _drHokm("Score_FogholadeModiriat_BandZ")
                                If Not IsDBNull(_drHokm("Score_FogholadeModiriat_BandZ_Hokm")) Then _hokm._Score_FogholadeModiriat_BandZ_Hokm = _drHokm("Score_FogholadeModiriat_BandZ_Hokm")
                                If Not IsDBNull(_drHokm("Max_Score_Tadil")) Then _hokm._Max_Score_Tadil = _drHokm("Max_Score_Tadil")
                                If Not IsDBNull(_drHokm("Max_Score_Tadil_Hokm")) Then _hokm._Max_Score_Tadil_Hokm = _drHokm("Max_Score_Tadil_Hokm")
                                If Not IsDBNull(_drHokm("Max_Score_TafavotBandYe98")) Then _hokm._Max_Score_TafavotBandYe98 = _drHokm("Max_Score_TafavotBandYe98")
                                If Not IsDBNull(_drHokm("Max_Score_TafavotBandYe98_Hokm")) Then _hokm._Max_Score_TafavotBandYe98_Hokm = _drHokm("Max_Score_TafavotBandYe98_Hokm")
                                If Not IsDBNull(_drHokm("Last_Tadil_Hokm")) Then _hokm._Last_Tadil_Hokm = _drHokm("Last_Tadil_Hokm")
                                If Not IsDBNull(_drHokm("Last_TafavotBandYe98_Hokm")) Then _hokm._Last_TafavotBandYe98_Hokm = _drHokm("Last_TafavotBandYe98_Hokm")
                                ' Show is stored in _Show_None_Calc; here the field name does not
                                ' follow the column name.
                                If Not IsDBNull(_drHokm("Show")) Then _hokm._Show_None_Calc = _drHokm("Show")
                                ' The link ids are set again after the field copy. They are the
                                ' current-side ids, not the source ones.
                                _hokm._ID_TbHokm_Transfer = _drHokm("Id_TbHokm")
                                _hokm._ID_TbH580 = _tb580._ID_TbH580
                                _hokm._Id_TbPrs = _infotabeprs._ID_TbPrs
                                ' Any match count above zero updates the first matching row.
                                If _dt.Rows.Count = 0 Then
                                    _hokm._Id_TbHokm = New ClsHokmAccess()._Insert(_hokm, ClsGlobal._TypeDataBase.None, "")
                                Else
                                    ' The header step acts only on zero or one match. Decree rows,
                                    ' by contrast, take the first match even when several exist,
                                    ' and any further matches are left untouched.
                                    _hokm._Id_TbHokm = _dt.Rows(0)("Id_TbHokm")
                                    ' This _Update overload takes the database type and path,
                                    ' unlike the employee and header updates. Here it is pointed
                                    ' at the current database.
                                    If Not New ClsHokmAccess()._Update(_hokm, ClsGlobal._TypeDataBase.None, "") Then
                                        _hokm._Id_TbHokm = -1
                                    End If
                                End If
                            Next
#End Region
#Region " One "
                            ' Rows of ClsTbOne for this header are read from the transfer file by
                            ' the source header id and source employee id, the same filter pattern
                            ' as the decree rows.
                            Dim _one As New ClsTbOne.InfoTable
                            _one._ID_TbH580 = _drpr580("ID_TbH580")
                            _one._Id_TbPrs = DRRow("ID_TbPrs")
                            _one._Selection = ClsGlobal._Selection._By_Header
                            Dim dtone As DataTable = New ClsTbOneAccess()._Search(_one, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                            For Each dronetab1 As DataRow In dtone.Rows
                                _one = New ClsTbOne.InfoTable
                                _hokm._Id_TbPrs = _infotabeprs._ID_TbPrs
                                ' The current-side match for these rows rests on the current
                                ' header id, the source ID_TabOne and the selection, all set
                                ' before the search.
                                _one._ID_TbH580 = _tb580._ID_TbH580
                                _one._ID_TabOne_Transfer = dronetab1("ID_TabOne")
                                _one._Selection = ClsGlobal._Selection._By_Header
                                Dim dt1 As DataTable = New ClsTbOneAccess()._Search(_one, Nothing, ClsGlobal._TypeDataBase.None, "")
                                If Not IsDBNull(dronetab1("Days_TbOne")) Then _one._Days = dronetab1("Days_TbOne")
                                If Not IsDBNull(dronetab1("DaysBime_TbOne")) Then _one._DaysBime = dronetab1("DaysBime_TbOne")
                                If Not IsDBNull(dronetab1("EndDate_TbOne")) Then _one._EndDate = dronetab1("EndDate_TbOne")
                                ' The source column here is named _ID_TbUser, with a leading
                                ' underscore, unlike the ID_TbUser column read from the other
                                ' tables.
                                If Not IsDBNull(dronetab1("_ID_TbUser")) Then _one._ID_TBUser = dronetab1("_ID_TbUser")
                                If Not IsDBNull(dronetab1("Month_TbOne")) Then _one._Month = dronetab1("Month_TbOne")
                                If Not IsDBNull(dronetab1("MonthsBime_TbOne")) Then _one._MonthsBime = dronetab1("MonthsBime_TbOne")
                                If Not IsDBNull(dronetab1("Sharhe_TbOne")) Then _one._Sharhe = dronetab1("Sharhe_TbOne")
                                If Not IsDBNull(dronetab1("SharheBime_TbOne")) Then _one._SharheBime = dronetab1("SharheBime_TbOne")
                                If Not IsDBNull(dronetab1("StartDate_TbOne")) Then _one._StartDate = dronetab1("StartDate_TbOne")
                                If Not IsDBNull(dronetab1("Type_For_Form_TbOne")) Then _one._Type_For_Form_TbOne = dronetab1("Type_For_Form_TbOne")
                                If Not IsDBNull(dronetab1("Years_TbOne")) Then _one._Years = dronetab1("Years_TbOne")
                                If Not IsDBNull(dronetab1("YearsBime_TbOne")) Then _one._YearsBime = dronetab1("YearsBime_TbOne")
                                ' The link fields are set after the copy: the source row id, plus
                                ' the current header id and current employee id as parents.
                                _one._ID_TabOne_Transfer = dronetab1("ID_TabOne")
                                _one._ID_TbH580 = _tb580._ID_TbH580
                                _one._Id_TbPrs = _infotabeprs._ID_TbPrs
                                If dt1.Rows.Count = 0 Then
                                    _one._ID_TabOne = New ClsTbOneAccess()._Insert(_one, ClsGlobal._TypeDataBase.None, "")
                                Else
                                    ' As with decree rows, a match count above zero updates only
                                    ' the first matching row with the transfer values.
                                    _one._ID_TabOne = dt1.Rows(0)("ID_TabOne")
                                    If Not New ClsTbOneAccess()._Update(_one) Then
                                        _one._ID_TabOne = -1
                                    End If
                                End If

                            Next
#End Region
#Region " Ttwo "
                            ' ClsTbTwo rows are filtered on the transfer side by source header,
                            ' source employee and _By_Header, like the tables above.
                            Dim _two As New ClsTbTwo.InfoTable
                            _two._ID_TbH580 = _drpr580("ID_TbH580")
                            _two._Id_TbPrs = DRRow("ID_TbPrs")
                            _two._selection = ClsGlobal._Selection._By_Header
                            Dim dttwo As DataTable = New ClsTbTwoAccess()._Search(_two, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                            For Each drtwotab3 As DataRow In dttwo.Rows
                                _two = New ClsTbTwo.InfoTable
                                _hokm._Id_TbPrs = _infotabeprs._ID_TbPrs
                                _two._ID_TbH580 = _tb580._ID_TbH580
                                _two._selection = ClsGlobal._Selection._By_Header
                                _two._ID_TbTwo_Transfer = drtwotab3("ID_TbTwo")
                                Dim dt2 As DataTable = New ClsTbTwoAccess()._Search(_two, Nothing, ClsGlobal._TypeDataBase.None, "")
                                If Not IsDBNull(drtwotab3("Days_TbTwo")) Then _two._Days = drtwotab3("Days_TbTwo")
                                If Not IsDBNull(drtwotab3("EndDate_TbTwo")) Then _two._EndDate = drtwotab3("EndDate_TbTwo")
                                If Not IsDBNull(drtwotab3("ID_TbUser")) Then _two._ID_TbUser = drtwotab3("ID_TbUser")
                                If Not IsDBNull(drtwotab3("Months_TbTwo")) Then _two._Months = drtwotab3("Months_TbTwo")
                                If Not IsDBNull(drtwotab3("Sharhe_TbTwo")) Then _two._Sharhe = drtwotab3("Sharhe_TbTwo")
                                If Not IsDBNull(drtwotab3("StartDate_TbTwo")) Then _two._StartDate = drtwotab3("StartDate_TbTwo")
                                If Not IsDBNull(drtwotab3("Years_TbTwo")) Then _two._Years = drtwotab3("Years_TbTwo")
                                If Not IsDBNull(drtwotab3("AccetedInSanavat_TbTwo")) Then _two._AccetedInSanavat_TbTwo = drtwotab3("AccetedInSanavat_TbTwo")
                                If Not IsDBNull(drtwotab3("Type_For_Form_TbTwo")) Then _two._Type_For_Form_TbTwo = drtwotab3("Type_For_Form_TbTwo")
                                ' When the current database is the receiving one, the stored
                                ' transfer id is replaced by the source row's own transfer id. The
                                ' search above ran before this, so it matched on ID_TbTwo and not
                                ' on this value.
                                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Receive Then
                                    ' Example: a source row with ID_TbTwo 15 and ID_TbTwo_Transfer
                                    ' 7 is searched for as 15. On a receiving database it is
                                    ' inserted carrying 7; otherwise it is inserted carrying 15.
                                    _two._ID_TbTwo_Transfer = drtwotab3("ID_TbTwo_Transfer")
                                End If
                                _two._ID_TbH580 = _tb580._ID_TbH580
                                _two._Id_TbPrs = _infotabeprs._ID_TbPrs
                                ' Rows of this table are only inserted; a row already present on
                                ' the current side is left unchanged.
                                If dt2.Rows.Count = 0 Then
                                    _two._ID_TbTwo = New ClsTbTwoAccess()._Insert(_two, ClsGlobal._TypeDataBase.None, "")
                                End If


                            Next

#End Region
#Region " Tthree "
                            ' ClsTbThree rows follow the same read-and-insert pattern as ClsTbTwo,
                            ' but without the receiving-database branch, so ID_TbThree_Transfer
                            ' always holds the source row's own id.
                            Dim _three As New ClsTbThree.InfoTable
                            _three._ID_TbH580 = _drpr580("ID_TbH580")
                            _three._Id_TbPrs = DRRow("ID_TbPrs")
                            _three._selection = ClsGlobal._Selection._By_Header
                            Dim dtthree As DataTable = New ClsTbThreeAccess()._Search(_three, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                            For Each drtabthree As DataRow In dtthree.Rows
                                _three = New ClsTbThree.InfoTable
                                _hokm._Id_TbPrs = _infotabeprs._ID_TbPrs
                                _three._ID_TbH580 = _tb580._ID_TbH580
                                _three._ID_TbThree_Transfer = drtabthree("ID_TbThree")
                                _three._selection = ClsGlobal._Selection._By_Header
                                Dim dt3 As DataTable = New ClsTbThreeAccess()._Search(_three, Nothing, ClsGlobal._TypeDataBase.None, "")
                                If Not IsDBNull(drtabthree("Days_TbThree")) Then _three._Days = drtabthree("Days_TbThree")
                                If Not IsDBNull(drtabthree("EndDate_TbThree")) Then _three._EndDate = drtabthree("EndDate_TbThree")
                                If Not IsDBNull(drtabthree("ID_TbUser")) Then _three._ID_TbUser = drtabthree("ID_TbUser")
                                If Not IsDBNull(drtabthree("Months_TbThree")) Then _three._Months = drtabthree("Months_TbThree")
                                If Not IsDBNull(drtabthree("Sharhe_TbThree")) Then _three._Sharhe = drtabthree("Sharhe_TbThree")
                                If Not IsDBNull(drtabthree("StartDate_TbThree")) Then _three._StartDate = drtabthree("StartDate_TbThree")
                                If Not IsDBNull(drtabthree("Years_TbThree")) Then _three._Years = drtabthree("Years_TbThree")
                                If Not IsDBNull(drtabthree("Type_For_Form_TbThree")) Then _three._Type_For_Form_TbThree = drtabthree("Type_For_Form_TbThree")
                                If Not IsDBNull(drtabthree("AccetedInSanavat_TbThree")) Then _three._AccetedInSanavat_TbThree = drtabthree("AccetedInSanavat_TbThree")

                                _three._ID_TbThree_Transfer = drtabthree("ID_TbThree")
                                _three._ID_TbH580 = _tb580._ID_TbH580
                                _three._Id_TbPrs = _infotabeprs._ID_TbPrs
                                ' Rows are inserted only when no match exists; existing rows keep
                                ' their current values.
                                If dt3.Rows.Count = 0 Then
                                    _three._ID_TbThree = New ClsTbThreeAccess()._Insert(_three, ClsGlobal._TypeDataBase.None, "")
                                End If
                            Next
#End Region
#Region " Four "
                            ' ClsTbFour rows follow the insert-only pattern of the two tables
                            ' above, using the same source header and source employee filter.
                            Dim _four As New ClsTbFour.InfoTable
                            _four._ID_TbH580 = _drpr580("ID_TbH580")
                            _four._Id_TbPrs = DRRow("ID_TbPrs")
                            _four._Selection = ClsGlobal._Selection._By_Header
                            Dim dtfour As DataTable = New ClsTbFourAccess()._Search(_four, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                            For Each drtabfour As DataRow In dtfour.Rows
                                _four = New ClsTbFour.InfoTable
                                _hokm._Id_TbPrs = _infotabeprs._ID_TbPrs
                                _four._ID_TbH580 = _tb580._ID_TbH580
                                _four._ID_TbFour_Transfer = drtabfour("ID_TbFour")
                                _four._Selection = ClsGlobal._Selection._By_Header
                                Dim dttabfour As DataTable = New ClsTbFourAccess()._Search(_four, Nothing, ClsGlobal._TypeDataBase.None, "")
                                ' In this table, column and field names differ more often:
                                ' bedhi_TbFour to _Bedhi, Day_TbFour to _Days, DtEnd_TbFour to
                                ' _EndDate, DtStart_TbFour to _StartDate, Month_TbFour to _Months
                                ' and Year_TbFour to _Years.
                                If Not IsDBNull(drtabfour("bedhi_TbFour")) Then _four._Bedhi = drtabfour("bedhi_TbFour")
                                If Not IsDBNull(drtabfour("Day_TbFour")) Then _four._Days = drtabfour("Day_TbFour")
                                If Not IsDBNull(drtabfour("DayToDay_TbFour")) Then _four._DayToDay = drtabfour("DayToDay_TbFour")
                                If Not IsDBNull(drtabfour("DtMadrak_TbFour")) Then _four._DtMadrak = drtabfour("DtMadrak_TbFour")
                                If Not IsDBNull(drtabfour("DtVariz_TbFour")) Then _four._DtVariz = drtabfour("DtVariz_TbFour")
                                If Not IsDBNull(drtabfour("DtEnd_TbFour")) Then _four._EndDate = drtabfour("DtEnd_TbFour")
                                If Not IsDBNull(drtabfour("ID_TbUser")) Then _four._ID_TbUser = drtabfour("ID_TbUser")
                                If Not IsDBNull(drtabfour("MabKsr_TbFour")) Then _four._MabKsr = drtabfour("MabKsr_TbFour")
                                If Not IsDBNull(drtabfour("Month_TbFour")) Then _four._Months = drtabfour("Month_TbFour")
                                If Not IsDBNull(drtabfour("Sharh_TbFour")) Then _four._Sharhe = drtabfour("Sharh_TbFour")
                                If Not IsDBNull(drtabfour("SnMadrak_TbFour")) Then _four._SnMadrak = drtabfour("SnMadrak_TbFour")
                                If Not IsDBNull(drtabfour("DtStart_TbFour")) Then _four._StartDate = drtabfour("DtStart_TbFour")
                                If Not IsDBNull(drtabfour("Tozih_TbFour")) Then _four._Tozih = drtabfour("Tozih_TbFour")
                                If Not IsDBNull(drtabfour("Year_TbFour")) Then _four._Years = drtabfour("Year_TbFour")
                                _four._ID_TbFour_Transfer = drtabfour("ID_TbFour")
                                _four._ID_TbH580 = _tb580._ID_TbH580
                                _four._Id_TbPrs = _infotabeprs._ID_TbPrs
                                ' Rows are inserted only when no match exists; existing rows keep
                                ' their current values.
                                If dttabfour.Rows.Count = 0 Then
                                    _four._ID_TbFour = New ClsTbFourAccess()._Insert(_four, ClsGlobal._TypeDataBase.None, "")
                                End If
                            Next


#End Region
#Region " Vares "
                            ' Heir rows are read per header like the other child tables; only the
                            ' selection value set below differs.
                            Dim _vares As New ClsTbVares.InfoTable
                            _vares._ID_TbH580 = _drpr580("ID_TbH580")
                            _vares._Id_TbPrs = DRRow("ID_TbPrs")
                            ' Heirs are selected with ClsHokm.Selection.LastHokm rather than
                            ' _By_Header, on both the transfer side and the current side.
                            _vares._Selection = ClsHokm.Selection.LastHokm
                            Dim dtVares As DataTable = New ClsTbVaresAccess()._Search(_vares, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                            For Each drtabVares As DataRow In dtVares.Rows
                                _vares = New ClsTbVares.InfoTable
                                _hokm._Id_TbPrs = _infotabeprs._ID_TbPrs
                                _vares._ID_TbH580 = _tb580._ID_TbH580
                                _vares._ID_TbVares_Transfer = drtabVares("ID_TbVares")
                                _vares._Selection = ClsHokm.Selection.LastHokm
                                ' On the current side, heirs are matched by the current header id,
                                ' the source ID_TbVares and the LastHokm selection.
                                Dim dtabvares As DataTable = New ClsTbVaresAccess()._Search(_vares, Nothing, ClsGlobal._TypeDataBase.None, "")
                                ' Columns here carry a _TbVares suffix that most fields drop, for
                                ' example Name_TbVares to _Name and Jens_TbVares to _Jensiat,
                                ' while Malol_TbVares keeps the suffix in its field.
                                If Not IsDBNull(drtabVares("Bandg_TbVares")) Then _vares._Bandg = drtabVares("Bandg_TbVares")
                                If Not IsDBNull(drtabVares("Code_TbVares")) Then _vares._Code = drtabVares("Code_TbVares")
                                If Not IsDBNull(drtabVares("CShobe_TbVares")) Then _vares._CShobe = drtabVares("CShobe_TbVares")
                                If Not IsDBNull(drtabVares("Danesh_TbVares")) Then _vares._Danesh = drtabVares("Danesh_TbVares")
                                If Not IsDBNull(drtabVares("DtBorn_TbVares")) Then _vares._DtBorn = drtabVares("DtBorn_TbVares")
                                If Not IsDBNull(drtabVares("Family_TbVares")) Then _vares._Family = drtabVares("Family_TbVares")
                                If Not IsDBNull(drtabVares("ID_TbUser")) Then _vares._ID_TbUser = drtabVares("ID_TbUser")
                                If Not IsDBNull(drtabVares("Jens_TbVares")) Then _vares._Jensiat = drtabVares("Jens_TbVares")
                                If Not IsDBNull(drtabVares("Malol_TbVares")) Then _vares._Malol_TbVares = drtabVares("Malol_TbVares")
                                If Not IsDBNull(drtabVares("Msodor_TbVares")) Then _vares._MSodor = drtabVares("Msodor_TbVares")
                                If Not IsDBNull(drtabVares("Msodor_Calrorio_TbVares")) Then _vares._MSodor_Calrorio = drtabVares("Msodor_Calrorio_TbVares")
                                If Not IsDBNull(drtabVares("Name_TbVares")) Then _vares._Name = drtabVares("Name_TbVares")
                                If Not IsDBNull(drtabVares("Nbank_TbVares")) Then _vares._Nbank = drtabVares("Nbank_TbVares")
                                If Not IsDBNull(drtabVares("Nesbat_TbVares")) Then _vares._Nesbat = drtabVares("Nesbat_TbVares")
                                If Not IsDBNull(drtabVares("NFather_TbVares")) Then _vares._NFather = drtabVares("NFather_TbVares")
                                If Not IsDBNull(drtabVares("Sahm_TbVares")) Then _vares._Sahm = drtabVares("Sahm_TbVares")
                                If Not IsDBNull(drtabVares("Shahrestan_TbVares")) Then _vares._Shahrestan = drtabVares("Shahrestan_TbVares")
                                If Not IsDBNull(drtabVares("ShHesab_TbVares")) Then _vares._ShHesab = drtabVares("ShHesab_TbVares")
                                If Not IsDBNull(drtabVares("Shobe_TbVares")) Then _vares._Shobe = drtabVares("Shobe_TbVares")
                                If Not IsDBNull(drtabVares("ShSh_TbVares")) Then _vares._ShSh = drtabVares("ShSh_TbVares")
                                _vares._ID_TbVares_Transfer = drtabVares("ID_TbVares")
                                _vares._ID_TbH580 = _tb580._ID_TbH580
                                _vares._Id_TbPrs = _infotabeprs._ID_TbPrs
                                ' Heirs are inserted only when no match exists; existing rows keep
                                ' their current values.
                                If dtabvares.Rows.Count = 0 Then
                                    _vares._ID_TbVares = New ClsTbVaresAccess()._Insert(_vares, ClsGlobal._TypeDataBase.None, "")
                                End If
                            Next
#End Region
                        End If
                    End If
                Next
                ' This second pass over decree headers runs only after every header of this
                ' employee has been copied. A log link can point at a header that the loop above
                ' reaches later, so relinking inside that loop could miss its target.
                Dim _tb581 As New ClsTbH580Data.InfoTable
                ' Logged is the selection used to fetch the transfer-side headers for this pass.
                ' Only rows with a non-null ID_Log_TbH580 are acted on below.
                _tb581._Selection = ClsTbH580Data.Selection.Logged
                ' The transfer employee id is used because this search reads the transfer file.
                _tb581._ID_TbPrs = DRRow("ID_TbPrs")
                Dim dtLog As DataTable = New ClsTbH580Access()._Search(_tb581, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                For Each drlog As DataRow In dtLog.Rows
                    If Not IsDBNull(drlog("ID_Log_TbH580")) Then
                        ' A fresh InfoTable drops the Logged selection and the transfer employee
                        ' id. The current-side search therefore uses only the serial, the _Yes
                        ' flag that every copied header received, and the current employee id.
                        _tb581 = New ClsTbH580Data.InfoTable
                        _tb581._Serial_TbH580 = drlog("Serial_TbH580")
                        _tb581._Update_Serial_TbH580 = ClsGlobal._Updated._Yes
                        _tb581._ID_TbPrs = _infotabeprs._ID_TbPrs
                        Dim dtlog5802 As DataTable = New ClsTbH580Access()._Search(_tb581, Nothing, ClsGlobal._TypeDataBase.None, "")
                        ' Relinking happens only on exactly one match; zero or several matches
                        ' leave the log id as it is. This relies on Serial_TbH580 identifying one
                        ' header within one employee.
                        If dtlog5802.Rows.Count = 1 Then
                            ' This is the current-side id of the header that holds the log link;
                            ' it is the row the else branch updates.
                            Dim base580 As Int64 = dtlog5802.Rows(0)("ID_TbH580")
                            ' A header whose log points at itself gets its current-side log id set
                            ' to its own new id.
                            If drlog("ID_Log_TbH580") = drlog("ID_TbH580") Then
                                ' Example: transfer header 12 with log id 12, stored on the
                                ' current side as 40, ends up with log id 40. Both the row id and
                                ' the log id set here are that found id.
                                _tb581 = New ClsTbH580Data.InfoTable
                                _tb581._ID_TbH580 = dtlog5802.Rows(0)("ID_TbH580")
                                _tb581._ID_Log_TbH580 = dtlog5802.Rows(0)("ID_TbH580")
                                ' The result of this update does not change what happens next.
                                If New ClsTbH580Access()._Update(_tb581) Then

                                End If
                            Else
                                ' Otherwise the target header is read from the transfer database
                                ' by its old id to get its serial. The current-side header with
                                ' that serial for this employee becomes the new target. Example:
                                ' transfer header 12 (serial 5) logs to header 9 (serial 3). If
                                ' the current side holds them as 40 and 37, row 40 gets log id 37.
                                _tb581 = New ClsTbH580Data.InfoTable
                                ' The old log target id is the only filter for this transfer-side
                                ' read; exactly one returned row is needed to go on.
                                _tb581._ID_TbH580 = drlog("ID_Log_TbH580")
                                dtlog5802 = New ClsTbH580Access()._Search(_tb581, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                                ' If the target cannot be read back as exactly one row, no update
                                ' is made for this logging header.
                                If dtlog5802.Rows.Count = 1 Then
                                    _tb581 = New ClsTbH580Data.InfoTable
                                    ' Only the target's serial is carried over; its transfer-side
                                    ' id plays no part on the current side.
                                    _tb581._Serial_TbH580 = dtlog5802.Rows(0)("Serial_TbH580")
                                    _tb581._Update_Serial_TbH580 = ClsGlobal._Updated._Yes
                                    _tb581._ID_TbPrs = _infotabeprs._ID_TbPrs
                                    ' This is the same serial-and-employee search that found the
                                    ' logging header, now applied to the target's serial.
                                    dtlog5802 = New ClsTbH580Access()._Search(_tb581, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    If dtlog5802.Rows.Count = 1 Then
                                        _tb581 = New ClsTbH580Data.InfoTable
                                        ' base580 was saved before dtlog5802 was reused for the
                                        ' two later searches, and it supplies the row to update.
                                        ' Without it the logging header's id would be lost by now.
                                        _tb581._ID_TbH580 = base580
                                        _tb581._ID_Log_TbH580 = dtlog5802.Rows(0)("ID_TbH580")
                                        ' The update's result is discarded, so a failed relink
                                        ' does not stop the run.
                                        Call New ClsTbH580Access()._Update(_tb581)
                                    End If
                                End If
                            End If

                        End If

                    End If
                Next

                ' Debt headers are read from the transfer file by the transfer employee id. This
                ' first pass only fills in missing serials.
                Dim _tb9001 As New ClsTbHBedehiKosorData.infoTable
                _tb9001._ID_TBPrs = DRRow("ID_TbPrs")
                Dim _tempdbPr9001 As DataTable = New ClsTbHBedehiKosorAccess()._Search(_tb9001, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                ' An index loop is used here because the placeholder is computed from the row
                ' position.
                For _i9001 As Integer = 0 To _tempdbPr9001.Rows.Count - 1
                    ' Only rows whose Serial is DBNull get a placeholder. Rows that already have a
                    ' serial, including negative placeholders left by an earlier run, are left as
                    ' they are.
                    If IsDBNull(_tempdbPr9001.Rows(_i9001)("Serial")) Then
                        ' Debt headers with a null Serial get a negative placeholder, so that
                        ' every header can be matched by serial further down. The value is minus
                        ' the number of rows from this one to the end. With 4 rows and nulls at
                        ' indexes 0 and 2, those rows get -4 and -2. The values stay distinct
                        ' within one employee's rows.
                        _tb9001._Serial = (_tempdbPr9001.Rows.Count - _i9001) * -1
                        ' The same InfoTable is reused across iterations, so the update carries
                        ' the source employee id from the filter, the placeholder serial and this
                        ' row's id.
                        _tb9001._ID_TbHBedehiKosor = _tempdbPr9001.Rows(_i9001)("ID_TbHBedehiKosor")
                        ' This writes the placeholder into the transfer database at _StrPath, not
                        ' into the current one, so a conversion run changes the source file.
                        Call New ClsTbHBedehiKosorAccess()._Update(_tb9001, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                    End If
                Next
                ' The headers are read again so that the serials written just above are part of
                ' the rows copied below.
                _tb9001 = New ClsTbHBedehiKosorData.infoTable
                _tb9001._ID_TBPrs = DRRow("ID_TbPrs")
                _tempdbPr9001 = New ClsTbHBedehiKosorAccess()._Search(_tb9001, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                ' Each debt header gets a fresh InfoTable so that values set for one header's
                ' non-null columns do not carry into the next.
                For Each _dr9001 As DataRow In _tempdbPr9001.Rows
                    _tb9001 = New ClsTbHBedehiKosorData.infoTable
                    _tb9001._ID_TBPrs = _infotabeprs._ID_TbPrs
                    ' The current-side match uses the current employee id, the serial and the
                    ' source header id.
                    _tb9001._Serial = _dr9001("Serial")
                    _tb9001._ID_TbHBedehiKosor_Transfer = _dr9001("ID_TbHBedehiKosor")
                    Dim dt9001 As DataTable = New ClsTbHBedehiKosorAccess()._Search(_tb9001, ClsGlobal._TypeDataBase.None, "")
                    If Not IsDBNull(_dr9001("Dt_HBedehiKosor")) Then _tb9001._Dt_HBedehiKosor = _dr9001("Dt_HBedehiKosor")
                    If Not IsDBNull(_dr9001("DtSodor_HBedehiKosor")) Then _tb9001._DtSodor_HBedehiKosor = _dr9001("DtSodor_HBedehiKosor")
                    If Not IsDBNull(_dr9001("FiGhest")) Then _tb9001._FiGhest = _dr9001("FiGhest")
                    If Not IsDBNull(_dr9001("ID_TbUser")) Then _tb9001._ID_TBUser = _dr9001("ID_TbUser")
                    If Not IsDBNull(_dr9001("Mabna")) Then _tb9001._Mabna = _dr9001("Mabna")
                    If Not IsDBNull(_dr9001("mah")) Then _tb9001._mah = _dr9001("mah")
                    If Not IsDBNull(_dr9001("roz")) Then _tb9001._roz = _dr9001("roz")
                    If Not IsDBNull(_dr9001("sal")) Then _tb9001._sal = _dr9001("sal")
                    ' Serial is assigned again with the same value that served as the search key
                    ' above.
                    If Not IsDBNull(_dr9001("Serial")) Then _tb9001._Serial = _dr9001("Serial")
                    If Not IsDBNull(_dr9001("Sn_HBedehiKosor")) Then _tb9001._Sn_HBedehiKosor = _dr9001("Sn_HBedehiKosor")
                    If Not IsDBNull(_dr9001("Status")) Then _tb9001._Status = _dr9001("Status")
                    If Not IsDBNull(_dr9001("Sahm_Mostakhdem")) Then _tb9001._Sahm_Mostakhdem = _dr9001("Sahm_Mostakhdem")
                    If Not IsDBNull(_dr9001("Sahm_Mostakhdem_H")) Then _tb9001._Sahm_Mostakhdem_H = _dr9001("Sahm_Mostakhdem_H")
                    If Not IsDBNull(_dr9001("TedadGhest")) Then _tb9001._TedadGhest = _dr9001("TedadGhest")
                    If Not IsDBNull(_dr9001("Type_Bedhi")) Then _tb9001._Type_Bedhi = _dr9001("Type_Bedhi")
                    ' Employee and source ids are set again after the copy, mirroring the pattern
                    ' used for the decree tables.
                    _tb9001._ID_TBPrs = _infotabeprs._ID_TbPrs
                    _tb9001._ID_TbHBedehiKosor_Transfer = _dr9001("ID_TbHBedehiKosor")
                    ' A header found once is reused without being updated. When more than one row
                    ' matches, the id stays as the new InfoTable set it.
                    If dt9001.Rows.Count = 0 Then
                        ' A new header's id from _Insert becomes the parent id for the three child
                        ' debt tables below.
                        _tb9001._ID_TbHBedehiKosor = New ClsTbHBedehiKosorAccess()._Insert(_tb9001, ClsGlobal._TypeDataBase.None, "")
                    ElseIf dt9001.Rows.Count = 1 Then
                        _tb9001._ID_TbHBedehiKosor = dt9001.Rows(0)("ID_TbHBedehiKosor")
                    End If
                    ' Child debt rows are copied only when the header id is not -1.
                    If _tb9001._ID_TbHBedehiKosor <> -1 Then
#Region " bk hokm "
                        ' Decree rows under a debt header are read from the transfer file by the
                        ' source debt header id alone.
                        Dim _hokm9001 As New ClsTbHokms.InfoTable
                        ' Source child rows are looked up by the source header id.
                        _hokm9001._ID_TbHBedehiKosor = _dr9001("ID_TbHBedehiKosor")
                        Dim dtHokm9001 As DataTable = New ClsTbHokmsAccess()._Search(_hokm9001, ClsGlobal._TypeDataBase.Transfer, _StrPath, Nothing)
                        ' The decree rows already under the current-side header, read once before
                        ' any row is copied.
                        Dim _dt9001 As DataTable = New ClsTbHokmsAccess()._Search(New ClsTbHokms.InfoTable With {._Id_TbPrs = _infotabeprs._ID_TbPrs, ._ID_TbHBedehiKosor = _tb9001._ID_TbHBedehiKosor}, ClsGlobal._TypeDataBase.None, "", Nothing)
                        ' _dt9001 was read once before this loop, so rows inserted here do not
                        ' change its count. Example: with 3 source rows and none under the current
                        ' header, all 3 are inserted; on the next run _dt9001 finds 3 rows and
                        ' none is added.
                        For Each _drHokm9001 As DataRow In dtHokm9001.Rows
                            _hokm9001 = New ClsTbHokms.InfoTable
                            _hokm9001._Id_TbPrs = _infotabeprs._ID_TbPrs
                            _hokm9001._ID_TbHBedehiKosor = _tb9001._ID_TbHBedehiKosor
                            ' The source row id is kept as _Id_TbHokms_Transfer. It is not a
                            ' search key here, since the only current-side search is the one made
                            ' before the loop.
                            _hokm9001._Id_TbHokms_Transfer = _drHokm9001("Id_TbHokms")
                            If Not IsDBNull(_drHokm9001("Azaadegi")) Then _hokm9001._Azaadegi = _drHokm9001("Azaadegi")
                            If Not IsDBNull(_drHokm9001("DtEjra")) Then _hokm9001._DtEjra = _drHokm9001("DtEjra")
                            If Not IsDBNull(_drHokm9001("DtSodor")) Then _hokm9001._DtSodor = _drHokm9001("DtSodor")
                            If Not IsDBNull(_drHokm9001("Goroh")) Then _hokm9001._Goroh = _drHokm9001("Goroh")
                            If Not IsDBNull(_drHokm9001("Goroh_Past")) Then _hokm9001._Goroh_Past = _drHokm9001("Goroh_Past")
                            If Not IsDBNull(_drHokm9001("GorohErfaghi")) Then _hokm9001._GorohErfaghi = _drHokm9001("GorohErfaghi")
                            If Not IsDBNull(_drHokm9001("GorohTashvighi")) Then _hokm9001._GorohTashvighi = _drHokm9001("GorohTashvighi")
                            If Not IsDBNull(_drHokm9001("HozorJebhe")) Then _hokm9001._HozorJebhe = _drHokm9001("HozorJebhe")
                            If Not IsDBNull(_drHokm9001("ID_TbUser")) Then _hokm9001._Id_TbUser = _drHokm9001("ID_TbUser")
                            If Not IsDBNull(_drHokm9001("JanbAZI")) Then _hokm9001._JanbAZI = _drHokm9001("JanbAZI")
                            If Not IsDBNull(_drHokm9001("Madrak")) Then _hokm9001._Madrak = _drHokm9001("Madrak")
                            If Not IsDBNull(_drHokm9001("Maghta")) Then _hokm9001._Maghta = _drHokm9001("Maghta")
                            If Not IsDBNull(_drHokm9001("Mah")) Then _hokm9001._Mah = _drHokm9001("Mah")
                            If Not IsDBNull(_drHokm9001("Mantagheh")) Then _hokm9001._Mantagheh = _drHokm9001("Mantagheh")
                            If Not IsDBNull(_drHokm9001("olad")) Then _hokm9001._olad = _drHokm9001("olad")
                            If Not IsDBNull(_drHokm9001("Ostan")) Then _hokm9001._Ostan = _drHokm9001("Ostan")
                            If Not IsDBNull(_drHokm9001("Paye")) Then _hokm9001._Paye = _drHokm9001("Paye")
                            If Not IsDBNull(_drHokm9001("Post")) Then _hokm9001._Post = _drHokm9001("Post")
                            If Not IsDBNull(_drHokm9001("RASTEH")) Then _hokm9001._RASTEH = _drHokm9001("RASTEH")
                            If Not IsDBNull(_drHokm9001("Reshte_Madrak")) Then _hokm9001._Reshte_Madrak = _drHokm9001("Reshte_Madrak")
                            If Not IsDBNull(_drHokm9001("Reshteh_Shoghli")) Then _hokm9001._Reshteh_Shoghli = _drHokm9001("Reshteh_Shoghli")
                            ' RotbeShoghli feeds _Rotbe here too.
                            If Not IsDBNull(_drHokm9001("RotbeShoghli")) Then _hokm9001._Rotbe = _drHokm9001("RotbeShoghli")
                            If Not IsDBNull(_drHokm9001("Rank")) Then _hokm9001._Rank = _drHokm9001("Rank")
                            If Not IsDBNull(_drHokm9001("RankPast")) Then _hokm9001._RankPast = _drHokm9001("RankPast")
                            If Not IsDBNull(_drHokm9001("Roz")) Then _hokm9001._Roz = _drHokm9001("Roz")
                            If Not IsDBNull(_drHokm9001("Sal")) Then _hokm9001._Sal = _drHokm9001("Sal")
                            If Not IsDBNull(_drHokm9001("Serial")) Then _hokm9001._Serial = _drHokm9001("Serial")
                            If Not IsDBNull(_drHokm9001("Sharh")) Then _hokm9001._Sharh = _drHokm9001("Sharh")
                            If Not IsDBNull(_drHokm9001("SnHokm")) Then _hokm9001._SnHokm = _drHokm9001("SnHokm")
                            If Not IsDBNull(_drHokm9001("SnPost")) Then _hokm9001._SnPost = _drHokm9001("SnPost")
                            If Not IsDBNull(_drHokm9001("State")) Then _hokm9001._State = _drHokm9001("State")
                            If Not IsDBNull(_drHokm9001("Taahol")) Then _hokm9001._Taahol = _drHokm9001("Taahol")
                            If Not IsDBNull(_drHokm9001("TypeEstekhdam")) Then _hokm9001._TypeEstekhdam = _drHokm9001("TypeEstekhdam")
                            If Not IsDBNull(_drHokm9001("TypeHokm")) Then _hokm9001._TypeHokm = _drHokm9001("TypeHokm")
                            If Not IsDBNull(_drHokm9001("TypeIsar")) Then _hokm9001._TypeIsar = _drHokm9001("TypeIsar")
                            If Not IsDBNull(_drHokm9001("Vahed")) Then _hokm9001._Vahed = _drHokm9001("Vahed")
                            If Not IsDBNull(_drHokm9001("Zarib_Sanavati")) Then _hokm9001._Zarib_Sanavati = _drHokm9001("Zarib_Sanavati")

                            _hokm9001._Id_TbPrs = _infotabeprs._ID_TbPrs
                            _hokm9001._Id_TbHokms_Transfer = _drHokm9001("Id_TbHokms")
                            ' Decree rows under a debt are inserted only when the current-side
                            ' header had none before the copy, so a second run adds no copies.
                            If _dt9001.Rows.Count = 0 Then
                                _hokm9001._Id_TbHokms = New ClsTbHokmsAccess()._Insert(_hokm9001, ClsGlobal._TypeDataBase.None, "")
                            End If
                        Next
#End Region
#Region " bk dbk "
                        ' Detail rows of ClsTbDBedehiKosorData are read from the transfer file by
                        ' the source debt header id.
                        Dim _dbk As New ClsTbDBedehiKosorData.infoTable
                        _dbk._ID_TbHBedehiKosor = _dr9001("ID_TbHBedehiKosor")
                        Dim _DB9001 As DataTable = New ClsTbDBedehiKosorAccess()._Search(_dbk, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                        For Each _drDB9001 As DataRow In _DB9001.Rows
                            _dbk = New ClsTbDBedehiKosorData.infoTable
                            _dbk._ID_TbHBedehiKosor = _tb9001._ID_TbHBedehiKosor
                            ' The current-side match uses only the current debt header id and the
                            ' source row id, both set before the search.
                            _dbk._ID_TbDBedehiKosor_Transfer = _drDB9001("ID_TbDBedehiKosor")
                            Dim _dt9002 As DataTable = New ClsTbDBedehiKosorAccess()._Search(_dbk, Nothing, ClsGlobal._TypeDataBase.None, "")
                            If Not IsDBNull(_drDB9001("Dt_Register")) Then _dbk._Dt_Register = _drDB9001("Dt_Register")
                            If Not IsDBNull(_drDB9001("Dt_Sodor_Govahi")) Then _dbk._Dt_Sodor_Govahi = _drDB9001("Dt_Sodor_Govahi")
                            If Not IsDBNull(_drDB9001("DtEnd")) Then _dbk._DtEnd = _drDB9001("DtEnd")
                            If Not IsDBNull(_drDB9001("DtStart")) Then _dbk._DtStart = _drDB9001("DtStart")
                            ' The log id is copied as it stands in the transfer database; no
                            ' relinking pass follows for these rows.
                            If Not IsDBNull(_drDB9001("ID_Log_TbDBedehiKosor")) Then _dbk._ID_Log_TbDBedehiKosor = _drDB9001("ID_Log_TbDBedehiKosor")
                            If Not IsDBNull(_drDB9001("ID_TbUser")) Then _dbk._ID_TbUser = _drDB9001("ID_TbUser")
                            If Not IsDBNull(_drDB9001("mah_TbDBedehiKosor")) Then _dbk._mah_TbDBedehiKosor = _drDB9001("mah_TbDBedehiKosor")
                            If Not IsDBNull(_drDB9001("roz_TbDBedehiKosor")) Then _dbk._roz_TbDBedehiKosor = _drDB9001("roz_TbDBedehiKosor")
                            If Not IsDBNull(_drDB9001("sal_TbDBedehiKosor")) Then _dbk._sal_TbDBedehiKosor = _drDB9001("sal_TbDBedehiKosor")
                            If Not IsDBNull(_drDB9001("Sharhe")) Then _dbk._Sharhe = _drDB9001("Sharhe")
                            If Not IsDBNull(_drDB9001("Sn_Govahi")) Then _dbk._Sn_Govahi = _drDB9001("Sn_Govahi")
                            If Not IsDBNull(_drDB9001("Type")) Then _dbk._Type = _drDB9001("Type")
                            _dbk._ID_TbDBedehiKosor_Transfer = _drDB9001("ID_TbDBedehiKosor")
                            _dbk._ID_TbHBedehiKosor = _tb9001._ID_TbHBedehiKosor
                            ' An existing match only lends its id; its fields are not rewritten.
                            If _dt9002.Rows.Count = 0 Then
                                ' A row is inserted only when no match exists. With more than one
                                ' match nothing is written, and the id stays as the new InfoTable
                                ' set it.
                                _dbk._ID_TbDBedehiKosor = New ClsTbDBedehiKosorAccess()._Insert(_dbk, ClsGlobal._TypeDataBase.None, "")
                            ElseIf _dt9002.Rows.Count = 1 Then
                                _dbk._ID_TbDBedehiKosor = _dt9002.Rows(0)("ID_TbDBedehiKosor")
                            End If
                        Next
#End Region
#Region " bk fi bk"
                        ' Rows of ClsTbFiBedehiKosorData are handled like the detail rows above:
                        ' they are searched by current header id and source row id, and inserted
                        ' only when absent.
                        Dim _dfi As New ClsTbFiBedehiKosorData.infoTable
                        _dfi._ID_TbHBedehiKosor = _dr9001("ID_TbHBedehiKosor")
                        Dim _dfi9002 As DataTable = New ClsTbFiBedehiKosorAccess()._Search(_dfi, Nothing, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                        For Each _drfi9001 As DataRow In _dfi9002.Rows
                            _dfi = New ClsTbFiBedehiKosorData.infoTable
                            _dfi._ID_TbHBedehiKosor = _tb9001._ID_TbHBedehiKosor
                            _dfi._ID_TbFiBedehiKosor_Transfer = _drfi9001("ID_TbFiBedehiKosor")
                            ' As with the detail rows, this search runs before the field copy, so
                            ' only the current header id and source row id take part.
                            Dim _dt9003 As DataTable = New ClsTbFiBedehiKosorAccess()._Search(_dfi, Nothing, ClsGlobal._TypeDataBase.None, "")
                            If Not IsDBNull(_drfi9001("FiGhest")) Then _dfi._FiGhest = _drfi9001("FiGhest")
                            If Not IsDBNull(_drfi9001("Mabna")) Then _dfi._Mabna = _drfi9001("Mabna")
                            If Not IsDBNull(_drfi9001("Nerkh")) Then _dfi._Nerkh = _drfi9001("Nerkh")
                            If Not IsDBNull(_drfi9001("ID_TbUser")) Then _dfi._ID_TbUser = _drfi9001("ID_TbUser")
                            If Not IsDBNull(_drfi9001("Sharh_TbFiBedehiKosor")) Then _dfi._Sharh_TbFiBedehiKosor = _drfi9001("Sharh_TbFiBedehiKosor")
                            If Not IsDBNull(_drfi9001("Sahm_Mostakhdem")) Then _dfi._Sahm_Mostakhdem = _drfi9001("Sahm_Mostakhdem")
                            If Not IsDBNull(_drfi9001("Sahm_Karfarma")) Then _dfi._Sahm_Karfarma = _drfi9001("Sahm_Karfarma")
                            ' This flag is set on every row whatever the source row holds.
                            _dfi._Update_Sahm_Karfarma = ClsGlobal._Updated._Yes
                            If Not IsDBNull(_drfi9001("TedadGhest")) Then _dfi._TedadGhest = _drfi9001("TedadGhest")
                            _dfi._ID_TbHBedehiKosor = _dfi._ID_TbHBedehiKosor
                            _dfi._ID_TbFiBedehiKosor_Transfer = _drfi9001("ID_TbFiBedehiKosor")
                            ' An existing match only lends its id; its fields are not rewritten.
                            If _dt9003.Rows.Count = 0 Then
                                _dfi._ID_TbFiBedehiKosor = New ClsTbFiBedehiKosorAccess()._Insert(_dfi, ClsGlobal._TypeDataBase.None, "")
                            ElseIf _dt9003.Rows.Count = 1 Then
                                _dfi._ID_TbFiBedehiKosor = _dt9003.Rows(0)("ID_TbFiBedehiKosor")
                            End If
                        Next
#End Region
                    End If
                Next
                ' This relinks debt header logs the same way, after all debt headers are copied.
                ' Matching is on serial and employee, including the negative placeholders set
                ' above.
                Dim _tb10001 As New ClsTbHBedehiKosorData.infoTable
                ' The transfer employee id selects this employee's debt headers in the transfer
                ' file. Only those with a non-null ID_Log_TbHBedehiKosor are relinked.
                _tb10001._ID_TBPrs = DRRow("ID_TbPrs")
                Dim _tempdbPr10001 As DataTable = New ClsTbHBedehiKosorAccess()._Search(_tb10001, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                For Each _dr10001 As DataRow In _tempdbPr10001.Rows
                    If Not IsDBNull(_dr10001("ID_Log_TbHBedehiKosor")) Then
                        _tb10001 = New ClsTbHBedehiKosorData.infoTable
                        ' Debt headers that carry a log link are matched on serial and employee
                        ' only.
                        _tb10001._Serial = _dr10001("Serial")
                        ' Unlike the decree header relink, no _Update_ flag is set on this search.
                        _tb10001._ID_TBPrs = _infotabeprs._ID_TbPrs
                        Dim dt10001 As DataTable = New ClsTbHBedehiKosorAccess()._Search(_tb10001, ClsGlobal._TypeDataBase.None, "")
                        ' Exactly one match is required; zero or several matches leave the
                        ' header's log link unchanged.
                        If dt10001.Rows.Count = 1 Then
                            ' This is the current-side id of the logging debt header; it receives
                            ' the relinked log id.
                            Dim Base10001 As Int64 = dt10001.Rows(0)("ID_TbHBedehiKosor")
                            ' A debt header whose log points at itself gets its current-side log
                            ' id set to its own new id.
                            If _dr10001("ID_Log_TbHBedehiKosor") = _dr10001("ID_TbHBedehiKosor") Then
                                ' Example: debt header 20 logging to itself, stored on the current
                                ' side as 55, gets log id 55.
                                _tb10001 = New ClsTbHBedehiKosorData.infoTable
                                _tb10001._ID_TbHBedehiKosor = dt10001.Rows(0)("ID_TbHBedehiKosor")
                                _tb10001._ID_Log_TbHBedehiKosor = dt10001.Rows(0)("ID_TbHBedehiKosor")
                                If New ClsTbHBedehiKosorAccess()._Update(_tb10001, ClsGlobal._TypeDataBase.None, "") Then

                                End If
                            Else
                                ' The target is read from the transfer database by its old id so
                                ' that its serial can be looked up on the current side.
                                _tb10001 = New ClsTbHBedehiKosorData.infoTable
                                ' Reading the target by its old id from the transfer file yields
                                ' its serial, which can be a negative placeholder written in the
                                ' first debt pass.
                                _tb10001._ID_TbHBedehiKosor = _dr10001("ID_Log_TbHBedehiKosor")
                                dt10001 = New ClsTbHBedehiKosorAccess()._Search(_tb10001, ClsGlobal._TypeDataBase.Transfer, _StrPath)
                                If dt10001.Rows.Count = 1 Then
                                    _tb10001 = New ClsTbHBedehiKosorData.infoTable
                                    ' Example: transfer debt header 20 logs to 18, whose serial is
                                    ' -3. If the current header with serial -3 for this employee
                                    ' is 52 and the logging header is 55, row 55 gets log id 52.
                                    _tb10001._Serial = dt10001.Rows(0)("Serial")
                                    _tb10001._ID_TBPrs = _infotabeprs._ID_TbPrs
                                    dt10001 = New ClsTbHBedehiKosorAccess()._Search(_tb10001, ClsGlobal._TypeDataBase.None, "")
                                    If dt10001.Rows.Count = 1 Then
                                        _tb10001 = New ClsTbHBedehiKosorData.infoTable
                                        ' Base10001 was saved before dt10001 was reused, so the
                                        ' logging header's current id survives the two later
                                        ' searches.
                                        _tb10001._ID_TbHBedehiKosor = Base10001
                                        _tb10001._ID_Log_TbHBedehiKosor = dt10001.Rows(0)("ID_TbHBedehiKosor")
                                        ' The update result is ignored, so a failed relink does
                                        ' not stop the run.
                                        Call New ClsTbHBedehiKosorAccess()._Update(_tb10001, ClsGlobal._TypeDataBase.None, "")
                                    End If

                                End If

                            End If
                        End If

                    End If

                Next
            End If


        Next
    End Sub
    ''' <summary>
    ''' DoWork runs on a worker thread, so Convert reaches the form only through ReportProgress. An
    ''' exception thrown in Convert ends the run and arrives in RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgwmain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwmain.DoWork

        ' Convert takes no arguments. It reads _StrPath and the global database settings, so these
        ' must be set before RunWorkerAsync is called.
        Call Convert()

    End Sub

    ''' <summary>
    ''' This handler runs on the UI thread, which is why the controls are set here and not in
    ''' Convert.
    ''' </summary>
    Private Sub bgwmain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwmain.ProgressChanged
        ' A report whose text does not split into exactly four parts changes nothing on screen.
        ' For example, a "/" inside the code or the name gives more than four parts.
        If CStr(e.UserState).Split("/").Length = 4 Then
            ' The text is split again for each field. Parts 0 and 1, the position and the total,
            ' go into a fixed Persian message; part 2 is the code and part 3 the name and family.
            LblMsg.Text = "انتقال " & CStr(e.UserState).Split("/")(0) & " از " & CStr(e.UserState).Split("/")(1) & " با موفقیت انجام شد"
            ' Part 2 is the employee Code sent by Convert.
            TxtCode.Text = CStr(e.UserState).Split("/")(2)
            ' Part 3 holds the name and family joined by a space.
            TxtName.Text = CStr(e.UserState).Split("/")(3)
            ' Values run from 1 to 100. With no employees no report is made and the bar stays
            ' where it was.
            PrgMain.Value = e.ProgressPercentage
            ' The label shows the value read back from the bar, followed by a fixed Persian
            ' suffix.
            LblPrecent.Text = PrgMain.Value & " درصد "
        End If

    End Sub

    ''' <summary>
    ''' On an error the error message is shown. On an error or a cancellation the form stays open
    ''' with no DialogResult. Only a completed run closes it with OK.
    ''' </summary>
    Private Sub bgwmain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwmain.RunWorkerCompleted
        If Not IsNothing(e.Error) Then
            ' The error message is shown in a critical message box with an empty title.
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "")
        ElseIf e.Cancelled Then
        Else
            ' DialogResult is set before Close, so a caller that checks the result sees OK only
            ' after a finished conversion.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' The conversion starts only after FrmUpdateDataBase, given the same path and database type,
    ''' returns OK. Otherwise the form stays open with nothing running.
    ''' </summary>
    Private Sub FrmConvert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' IsBusy guards against starting the worker twice, since RunWorkerAsync throws while a run
        ' is already in progress.
        If Not bgwmain.IsBusy Then
            ' FrmUpdateDataBase receives the same transfer path and database type that this form
            ' was given, and runs modally before anything is copied.
            Dim frmupdate As New FrmUpdateDataBase
            frmupdate._Var_StrPath = _StrPath
            frmupdate._Var_Type_DataBase = _Var_Type_DataBase
            If frmupdate.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' RunWorkerAsync returns at once. Convert then runs in DoWork while the form stays
                ' responsive to progress reports.
                bgwmain.RunWorkerAsync()
            End If
        Else
            MsgBox("فرآیند دیگری در حال اجراست", MsgBoxStyle.Information, "")
        End If

    End Sub

#End Region

End Class
