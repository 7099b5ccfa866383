' Regenerates TbH580 records on a BackgroundWorker. Loading the form starts BgrWMain, whose DoWork
' first clears the version copies of six tables. It then walks each person row from ClsPrsAccess,
' builds a ClsTbH580Data.InfoTable, classifies it and inserts it. The serial returned by that
' insert is the key that _Fill_TbHokm, _Fill_FormTwo and _Fill_FormThree pass to the
' _Insert_All_Version calls that copy each person's related rows. A failed step only requests
' cancellation through CancelAsync, so the loop stops before the next person. Progress travels
' from ReportProgress to PrgProccess and two labels, and RunWorkerCompleted writes a type-52
' parameter row on success before closing the form with a DialogResult.
Imports System.ComponentModel

''' <summary>
''' Hosts BgrWMain, PrgProccess, LblMsg and LblDarsad for one batch run. Its DialogResult reports
''' how the run ended: OK, Cancel or Retry, as set in FormClosed and RunWorkerCompleted.
''' </summary>
Public Class FrmProccessform580

    ''' <summary>
    ''' Computes the amounts for one new TbH580 record from the person's ruling rows and saves them
    ''' with ClsTbH580Access._Update, returning that update's result. _Nserial is the key that
    ''' _Insert returned in DoWork, and _Nserial_prs is the person id.
    ''' </summary>
    Public Function _Fill_TbHokm(ByVal infoClsTbH580Data As ClsTbH580Data.InfoTable, ByVal _Nserial As Long, ByVal _Nserial_prs As Long) As Boolean

        Dim TbHokm As ClsHokm
        Dim InfoHokm As New ClsHokm.InfoTable

        InfoHokm._Id_TbPrs = _Nserial_prs
        InfoHokm._selected = ClsGlobal._Selection._By_Prs

        Dim ExecuteHokm As New ClsHokmAccess
        ' Loads all ruling rows of the person. Each row that has both Per and MSum present adds
        ' MSum × Per to the running sum. A row with either field null is skipped, so it adds
        ' nothing.
        TbHokm = ExecuteHokm._Search(InfoHokm, Nothing, ClsGlobal._TypeDataBase.None, "")

        Dim sum_per_sum As Long = 0
        Dim ave_last_two_year As Long
        Dim dasti_per_day As Long
        Dim rowHokm As DataRow
        Dim flag_validate_date As Boolean
        Dim _Hogh_TbH580 As Long
        Dim _YEAR As Long

        flag_validate_date = True
        For Each rowHokm In TbHokm.Rows

            If IsDBNull(rowHokm("Per")) = False And IsDBNull(rowHokm("MSum")) = False Then
                sum_per_sum = sum_per_sum + (CLng(rowHokm("MSum")) * CLng(rowHokm("Per")))
            End If

        Next

        Dim InsertAllVersion As New ClsHokmAccess
        ' Copies the person's ruling rows into the version store under the new serial. Its result
        ' is not checked, so a failed copy does not stop the calculation below.
        InsertAllVersion._Insert_All_Version(CLng(infoClsTbH580Data._ID_TbPrs), _Nserial, ClsGlobal._TypeDataBase.None, "")

        ave_last_two_year = 0
        If flag_validate_date = False Then
            MsgBox("مدت در یكی از ردیف های جدول حقوق دو سال آخر خالی می باشد . مقدار آن را وارد كنید", MsgBoxStyle.Critical, "هشدار")
        End If

        ' VB's / yields a Double, which is rounded into the Long. Example: rows of 360 × 2000 and
        ' 360 × 3000 sum to 1,800,000, and 1,800,000 / 720 gives 2500.
        ave_last_two_year = (sum_per_sum) / 720

        dasti_per_day = 0

        ' Service is counted in units: 360 per Sabghe, 30 per Month and 1 per Day. Up to exactly
        ' 30 Sabghe, the average is scaled linearly, with 10800 = 30 × 360 as full scale. Example:
        ' average 2500, Sabghe 20, Month 6 gives 2500 × 7380 / 10800 ≈ 1708. Exactly 30 with no
        ' months or days yields the whole average, 2500.
        If (infoClsTbH580Data._Sabghe < 30) Or (infoClsTbH580Data._Sabghe = 30 And infoClsTbH580Data._Month = 0 And infoClsTbH580Data._Day = 0) Then
            dasti_per_day = (ave_last_two_year * ((infoClsTbH580Data._Sabghe * 360) + (infoClsTbH580Data._Month * 30) + infoClsTbH580Data._Day)) / 10800
        Else
            ' Beyond 30 Sabghe, every extra 360 units adds 2.5 % of the average, rounded by CLng.
            ' Example: average 2500, Sabghe 32 gives 2500 + 2500 × 720 × 0.025 / 360 = 2625.
            ' Sabghe 30, Month 1 gives 2500 + 5 = 2505, so the two branches meet at the boundary.
            dasti_per_day = ave_last_two_year + CLng((ave_last_two_year * (((infoClsTbH580Data._Sabghe - 30) * 360) + (infoClsTbH580Data._Month * 30) + infoClsTbH580Data._Day) * 0.025) / 360)
        End If

        ' When the computed amount is zero (no usable ruling rows, or no service), no floor lookup
        ' is done. In that case _Hogh_TbH580 keeps whatever value the record already held.
        If dasti_per_day <> 0 Then

            _YEAR = 0
            ' The year for the floor lookup comes from the first four characters of _dtEjra, but
            ' only when that value is non-empty, is not the placeholder mask and passes
            ' Validate_Date. Otherwise the year comes from the first four characters of
            ' ClsGlobal._CurrentDate.
            If infoClsTbH580Data._dtEjra <> String.Empty And infoClsTbH580Data._dtEjra <> "1   /  /" And ClsGlobal.Validate_Date(infoClsTbH580Data._dtEjra, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                _YEAR = CLng(infoClsTbH580Data._dtEjra.Substring(0, 4))
            Else
                _YEAR = CLng(ClsGlobal._CurrentDate.Substring(0, 4))
            End If

            ' Gets a floor amount from _Calc_Eslahi_109 for the record's Tabaghe plus 4, in that
            ' year. The stored amount is the larger of the computed value and this floor; a tie
            ' stores the floor.
            _Hogh_TbH580 = ClsGlobal._Calc_Eslahi_109((infoClsTbH580Data._Tabaghe + 4), CStr(_YEAR))

            If dasti_per_day > _Hogh_TbH580 Then
                infoClsTbH580Data._Hogh_TbH580 = dasti_per_day
            Else
                infoClsTbH580Data._Hogh_TbH580 = _Hogh_TbH580
            End If

        End If


        ' The average, the new serial and the person id are written even when the amount branch
        ' above was skipped.
        infoClsTbH580Data._Ave_TbH580 = ave_last_two_year
        infoClsTbH580Data._ID_TbH580 = _Nserial
        infoClsTbH580Data._ID_TbPrs = CStr(_Nserial_prs)
        Dim ExecuteTbH580 As New ClsTbH580Access
        Return ExecuteTbH580._Update(infoClsTbH580Data)
    End Function
    ''' <summary>
    ''' Copies the person's rows of TbOne, TbTwo, TbThree and TbFour, in that order, into the
    ''' version store under the new TbH580 serial. The first copy that returns False ends the method
    ''' with False, and the later tables are not copied. The method returns True only when all four
    ''' copies succeed.
    ''' </summary>
    Public Function _Fill_FormTwo(ByVal _Nserial_Tbh580 As Long, ByVal _Nserial_TbPrs As Long) As Boolean

        Dim TbOne As ClsTbOne
        Dim InfoTbOne As New ClsTbOne.InfoTable

        InfoTbOne._Id_TbPrs = _Nserial_TbPrs
        InfoTbOne._Selection = ClsGlobal._Selection._By_Prs

        Dim ExecuteTbOne As New ClsTbOneAccess
        TbOne = ExecuteTbOne._Search(InfoTbOne, Nothing, ClsGlobal._TypeDataBase.None, "")

        Dim InsertAllVersionTbOne As New ClsTbOneAccess
        If InsertAllVersionTbOne._Insert_All_Version(_Nserial_TbPrs, _Nserial_Tbh580) = False Then
            Return False
        End If


        Dim TbTwo As ClsTbTwo
        Dim InfoTbTwo As New ClsTbTwo.InfoTable

        InfoTbTwo._Id_TbPrs = _Nserial_TbPrs
        InfoTbTwo._selection = ClsGlobal._Selection._By_Prs

        Dim ExecuteTbTwo As New ClsTbTwoAccess
        TbTwo = ExecuteTbTwo._Search(InfoTbTwo, Nothing, ClsGlobal._TypeDataBase.None, "")

        Dim InsertAllVersionTbTwo As New ClsTbTwoAccess
        If InsertAllVersionTbTwo._Insert_All_Version(_Nserial_TbPrs, _Nserial_Tbh580) = False Then
            Return False
        End If

        Dim TbThree As ClsTbThree
        Dim InfoTbThree As New ClsTbThree.InfoTable

        InfoTbThree._Id_TbPrs = _Nserial_TbPrs
        InfoTbThree._selection = ClsGlobal._Selection._By_Prs

        Dim ExecuteTbThree As New ClsTbThreeAccess
        TbThree = ExecuteTbThree._Search(InfoTbThree, Nothing, ClsGlobal._TypeDataBase.None, "")

        Dim InsertAllVersionTbThree As New ClsTbThreeAccess
        If InsertAllVersionTbThree._Insert_All_Version(_Nserial_TbPrs, _Nserial_Tbh580) = False Then
            Return False
        End If

        Dim TbFour As ClsTbFour
        Dim InfoTbFour As New ClsTbFour.InfoTable

        InfoTbFour._Id_TbPrs = _Nserial_TbPrs
        InfoTbFour._Selection = ClsGlobal._Selection._By_Prs

        Dim ExecuteTbFour As New ClsTbFourAccess
        TbFour = ExecuteTbFour._Search(InfoTbFour, Nothing, ClsGlobal._TypeDataBase.None, "")

        Dim InsertAllVersionTbFour As New ClsTbFourAccess
        If InsertAllVersionTbFour._Insert_All_Version(_Nserial_TbPrs, _Nserial_Tbh580) = False Then
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Copies the person's TbVares rows into the version store under the new TbH580 serial and
    ''' returns that copy's result.
    ''' </summary>
    Public Function _Fill_FormThree(ByVal _Nserial_Tbh580 As Long, ByVal _Nserial_TbPrs As Long) As Boolean

        Dim TbVares As ClsTbVares
        Dim InfoTbVares As New ClsTbVares.InfoTable

        InfoTbVares._Id_TbPrs = _Nserial_TbPrs
        InfoTbVares._Selection = 0

        Dim ExecuteTbVares As New ClsTbVaresAccess
        TbVares = ExecuteTbVares._Search(InfoTbVares, Nothing, ClsGlobal._TypeDataBase.None, "")

        Dim InsertAllTbVares As New ClsTbVaresAccess
        If InsertAllTbVares._Insert_All_Version(_Nserial_TbPrs, _Nserial_Tbh580) = False Then
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Closing while the worker still runs asks it to stop and marks the dialog cancelled. DoWork
    ''' checks CancellationPending only between persons, so the person in progress is finished
    ''' first.
    ''' </summary>
    Private Sub FrmProccessform580_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If BgrWMain.IsBusy Then
            BgrWMain.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starting the worker from Load begins the batch as soon as the form opens. The IsBusy check
    ''' keeps RunWorkerAsync from being called a second time, which would throw while a run is
    ''' active.
    ''' </summary>
    Private Sub FrmProccessform580_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LblMsg.Text = String.Empty
        If BgrWMain.IsBusy = False Then
            BgrWMain.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so progress reaches the controls only through ReportProgress. Every
    ''' failed step becomes a CancelAsync call, and the CancellationPending check at the end turns
    ''' that into e.Cancel for RunWorkerCompleted.
    ''' </summary>
    Private Sub BgrWMain_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgrWMain.DoWork

        Dim TbH580 As New ClsTbH580Data.InfoTable

        ' Clears the version copies of all six tables before they are rebuilt. A failed delete
        ' only requests cancellation, so the remaining deletes in this block still run. The person
        ' loop then never starts, because its condition checks CancellationPending.
        If BgrWMain.CancellationPending = False Then

            Dim DltHokm As New ClsHokmAccess
            If DltHokm._Delete_Version(ClsGlobal._TypeDataBase.None, "") = False Then
                BgrWMain.CancelAsync()
            End If

            Dim DltTbOne As New ClsTbOneAccess
            If DltTbOne._Delete_Version(ClsGlobal._TypeDataBase.None, "") = False Then
                BgrWMain.CancelAsync()
            End If

            Dim DltTbTwo As New ClsTbTwoAccess
            If DltTbTwo._Delete_Version(ClsGlobal._TypeDataBase.None, "") = False Then
                BgrWMain.CancelAsync()
            End If

            Dim DltTbThree As New ClsTbThreeAccess
            If DltTbThree._Delete_Version(ClsGlobal._TypeDataBase.None, "") = False Then
                BgrWMain.CancelAsync()
            End If

            Dim DltTbFour As New ClsTbFourAccess
            If DltTbFour._Delete_Version(ClsGlobal._TypeDataBase.None, "") = False Then
                BgrWMain.CancelAsync()
            End If

            Dim DltTbVares As New ClsTbVaresAccess
            If DltTbVares._Delete_Version(ClsGlobal._TypeDataBase.None, "") = False Then
                BgrWMain.CancelAsync()
            End If
        End If

        Dim InfoPrs As New ClsPrs.InfoTable
        InfoPrs._selection = ClsPrs._Selection._Version

        Dim TbPrs As ClsPrs
        Dim ExecutePrs As New ClsPrsAccess
        ' Person rows chosen by the _Version selection. Each row yields at most one new TbH580
        ' record.
        TbPrs = ExecutePrs._Search(InfoPrs, ClsGlobal._TypeDataBase.None, "")

        Dim index As Integer = 0

        ' Stops at the end of the rows, or at the first check after a cancel request, whether that
        ' came from a failed step or from closing the form.
        Do While index < TbPrs.Rows.Count And BgrWMain.CancellationPending = False

            ' A fresh InfoTable is created for every person, so no field carries over from the
            ' previous row. A DBNull column leaves its field at the default.
            TbH580 = New ClsTbH580Data.InfoTable
            If IsDBNull(TbPrs.Rows(index).Item("Address")) = False Then
                TbH580._Adress = TbPrs.Rows(index).Item("Address")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Bimeh")) = False Then
                TbH580._Bimeh = TbPrs.Rows(index).Item("Bimeh")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("CMeli")) = False Then
                TbH580._CMeli = TbPrs.Rows(index).Item("CMeli")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Cshobe")) = False Then
                TbH580._Cshobe = TbPrs.Rows(index).Item("Cshobe")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Day")) = False Then
                TbH580._Day = TbPrs.Rows(index).Item("Day")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("DtBargharari")) = False Then
                TbH580._DtBargharari = TbPrs.Rows(index).Item("DtBargharari")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("DtBargharari")) = False Then
                TbH580._DtBargharari = TbPrs.Rows(index).Item("DtBargharari")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("dtBazneshastegi")) = False Then
                ' This value is overwritten below whenever the classification assigns a type.
                TbH580._dtEjra = TbPrs.Rows(index).Item("dtBazneshastegi")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("DtBorn")) = False Then
                TbH580._DtBorn = TbPrs.Rows(index).Item("DtBorn")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("dtEstekhdam")) = False Then
                TbH580._dtEstekhdam = TbPrs.Rows(index).Item("dtEstekhdam")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("Dt_Form")) = False Then
                TbH580._DtForm = TbPrs.Rows(index).Item("Dt_Form")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("DtMadrak")) = False Then
                TbH580._DtMadrak = TbPrs.Rows(index).Item("DtMadrak")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Family")) = False Then
                TbH580._Family = TbPrs.Rows(index).Item("Family")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("GorohErfaghi")) = False Then
                TbH580._GorohErfaghi = TbPrs.Rows(index).Item("GorohErfaghi")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("GorohTashvighi")) = False Then
                TbH580._GorohTashvighi = TbPrs.Rows(index).Item("GorohTashvighi")
            End If

            ' Both region fields come from the session's current region, not from the person row.
            TbH580._ID_Mantaghe = ClsGlobal._CurrentMantaghe
            TbH580._ID_Mantaghe_Sodor = ClsGlobal._CurrentMantaghe

            If IsDBNull(TbPrs.Rows(index).Item("ID_TbPrs")) = False Then
                TbH580._ID_TbPrs = TbPrs.Rows(index).Item("ID_TbPrs")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Isar")) = False Then
                TbH580._Isar = TbPrs.Rows(index).Item("Isar")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Jensiat")) = False Then
                TbH580._Jensiat = TbPrs.Rows(index).Item("Jensiat")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("kPosti")) = False Then
                TbH580._kPosti = TbPrs.Rows(index).Item("kPosti")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("madrak")) = False Then
                TbH580._madrak = TbPrs.Rows(index).Item("madrak")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("mBargharariHoghogh")) = False Then
                TbH580._mBargharariHoghogh = TbPrs.Rows(index).Item("mBargharariHoghogh")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Mborn")) = False Then
                TbH580._MBorn = TbPrs.Rows(index).Item("Mborn")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Mob")) = False Then
                TbH580._Mob = TbPrs.Rows(index).Item("Mob")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Month")) = False Then
                TbH580._Month = TbPrs.Rows(index).Item("Month")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("MsBargharari")) = False Then
                TbH580._MsBargharari = TbPrs.Rows(index).Item("MsBargharari")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("MSodor")) = False Then
                TbH580._MSodor = TbPrs.Rows(index).Item("MSodor")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("Name")) = False Then
                TbH580._Name = TbPrs.Rows(index).Item("Name")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Nbank")) = False Then
                TbH580._Nbank = TbPrs.Rows(index).Item("Nbank")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("NFather")) = False Then
                TbH580._NFather = TbPrs.Rows(index).Item("NFather")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Nshobe")) = False Then
                TbH580._Nshobe = TbPrs.Rows(index).Item("Nshobe")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Post")) = False Then
                TbH580._Post = TbPrs.Rows(index).Item("Post")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Raste")) = False Then
                TbH580._Raste = TbPrs.Rows(index).Item("Raste")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("ReshteMadrak")) = False Then
                TbH580._ReshteMadrak = TbPrs.Rows(index).Item("ReshteMadrak")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("RotbeShoghli")) = False Then
                TbH580._Rotbe = TbPrs.Rows(index).Item("RotbeShoghli")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("PerfectTalent")) = False Then
                TbH580._PerfectTalent = TbPrs.Rows(index).Item("PerfectTalent")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("Rank")) = False Then
                TbH580._Rank = TbPrs.Rows(index).Item("Rank")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("GradeRotbe")) = False Then
                TbH580._GradeRotbe = TbPrs.Rows(index).Item("GradeRotbe")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("Sabghe")) = False Then
                TbH580._Sabghe = TbPrs.Rows(index).Item("Sabghe")
            End If


            If IsDBNull(TbPrs.Rows(index).Item("serialSh")) = False Then
                TbH580._serialSh = TbPrs.Rows(index).Item("serialSh")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("SeriHarf")) = False Then
                TbH580._SeriHarf = TbPrs.Rows(index).Item("SeriHarf")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("SeriNumber")) = False Then
                TbH580._SeriNumber = TbPrs.Rows(index).Item("SeriNumber")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("ShHesab")) = False Then
                TbH580._ShHesab = TbPrs.Rows(index).Item("ShHesab")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("ShMostakhdem")) = False Then
                TbH580._ShMostakhdem = TbPrs.Rows(index).Item("ShMostakhdem")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("ShSh")) = False Then
                TbH580._ShSh = TbPrs.Rows(index).Item("ShSh")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("SnDaftarKol")) = False Then
                TbH580._SnDaftarKol = TbPrs.Rows(index).Item("SnDaftarKol")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("Sn_Form")) = False Then
                TbH580._SnForm = TbPrs.Rows(index).Item("Sn_Form")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("StateBaz")) = False Then
                TbH580._StateBaz = TbPrs.Rows(index).Item("StateBaz")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("Tabaghe")) = False Then
                TbH580._Tabaghe = TbPrs.Rows(index).Item("Tabaghe")
            End If

            If IsDBNull(TbPrs.Rows(index).Item("Tedad")) = False Then
                TbH580._tedad = TbPrs.Rows(index).Item("Tedad")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("Tel")) = False Then
                TbH580._Tel = TbPrs.Rows(index).Item("Tel")
            End If
            If IsDBNull(TbPrs.Rows(index).Item("TypeEstekhdam")) = False Then
                TbH580._TypeEstekhdam = TbPrs.Rows(index).Item("TypeEstekhdam")
            End If
            ' A null TypeSandoughBazneshastegi is set to 1 rather than left at its default.
            If IsDBNull(TbPrs.Rows(index).Item("TypeSandoughBazneshastegi")) = False Then
                TbH580._TypeSandoughBazneshastegi = TbPrs.Rows(index).Item("TypeSandoughBazneshastegi")
            Else
                TbH580._TypeSandoughBazneshastegi = 1
            End If

            Dim infoHokm As New ClsHokm.InfoTable
            infoHokm._selected = ClsGlobal._Selection._By_Prs
            infoHokm._Selection = 0
            ' CLng on a DBNull ID_TbPrs throws. The exception ends DoWork and reaches
            ' RunWorkerCompleted as e.Error.
            infoHokm._Id_TbPrs = CLng(TbPrs.Rows(index).Item("ID_TbPrs"))
            Dim TbHokm As ClsHokm
            Dim executeHokm As New ClsHokmAccess
            ' The person's ruling rows. Only their count is used below: none gives _Change and any
            ' gives _Fot.
            TbHokm = executeHokm._Search(infoHokm, Nothing, ClsGlobal._TypeDataBase.None, "")


            ' Two placeholder masks in dtBazneshastegi and DtFot are treated as unset dates. The
            ' comparisons trim only the outer spaces, so the inner spacing must match the mask
            ' exactly. Every branch that assigns a type also overwrites _dtEjra with a fixed
            ' literal.
            If IsDBNull(TbPrs.Rows(index).Item("dtBazneshastegi")) = False Then
                ' dtBazneshastegi holds the first mask. A null DtFot gives _Bazneshastegi. A DtFot
                ' equal to the same mask gives _Change or _Fot by ruling count. Any other DtFot
                ' gives _Bazneshastegi.
                If TbPrs.Rows(index).Item("dtBazneshastegi").ToString.Trim = "1   /  /".Trim Then
                    If IsDBNull(TbPrs.Rows(index).Item("DtFot")) = True Then
                        TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi
                        TbH580._dtEjra = "1388/01/01"
                    ElseIf TbPrs.Rows(index).Item("DtFot").ToString.Trim = "1   /  /".Trim Then
                        If TbHokm.Rows.Count = 0 Then
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Change
                            TbH580._dtEjra = "1388/01/01"
                        Else
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Fot
                            TbH580._dtEjra = "1388/01/01/"
                        End If
                    Else
                        TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi
                        TbH580._dtEjra = "1388/01/01/"
                    End If
                ElseIf TbPrs.Rows(index).Item("dtBazneshastegi").ToString.Trim = "13   /  /".Trim Then
                    If IsDBNull(TbPrs.Rows(index).Item("DtFot")) = True Then
                        TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi
                        TbH580._dtEjra = "1388/01/01"
                    ElseIf TbPrs.Rows(index).Item("DtFot").ToString.Trim = "13   /  /".Trim Then
                        If TbHokm.Rows.Count = 0 Then
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Change
                            TbH580._dtEjra = "1388/01/01"
                        Else
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Fot
                            TbH580._dtEjra = "1388/01/01/"
                        End If
                    Else
                        TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi
                        TbH580._dtEjra = "1388/01/01/"
                    End If
                Else
                    ' dtBazneshastegi holds any other value. Every non-null DtFot leads to _Change
                    ' or _Fot by ruling count, since a DtFot equal to the first mask also differs
                    ' from the second. A null DtFot assigns no type, so the record keeps the type
                    ' of a fresh InfoTable.
                    If IsDBNull(TbPrs.Rows(index).Item("DtFot")) = False Then
                        If TbPrs.Rows(index).Item("DtFot").ToString.Trim <> "1   /  /".Trim Then
                            If TbHokm.Rows.Count = 0 Then
                                TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Change
                                TbH580._dtEjra = "1388/01/01"
                            Else
                                TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Fot
                                TbH580._dtEjra = "1388/01/01/"
                            End If
                        Else
                            If TbPrs.Rows(index).Item("DtFot").ToString.Trim <> "13   /  /".Trim Then
                                If TbHokm.Rows.Count = 0 Then
                                    TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Change
                                    TbH580._dtEjra = "1388/01/01"
                                Else
                                    TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Fot
                                    TbH580._dtEjra = "1388/01/01/"
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                ' dtBazneshastegi is null. Only a DtFot equal to either mask assigns _Change or
                ' _Fot by ruling count; a null DtFot or any other value assigns nothing.
                If IsDBNull(TbPrs.Rows(index).Item("DtFot")) = False Then
                    If TbPrs.Rows(index).Item("DtFot").ToString.Trim = "1   /  /".Trim Then
                        If TbHokm.Rows.Count = 0 Then
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Change
                            TbH580._dtEjra = "1388/01/01/"
                        Else
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Fot
                            TbH580._dtEjra = "1388/01/01/"
                        End If
                    ElseIf TbPrs.Rows(index).Item("DtFot").ToString.Trim = "13   /  /".Trim Then
                        If TbHokm.Rows.Count = 0 Then
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Change
                            TbH580._dtEjra = "1388/01/01/"
                        Else
                            TbH580._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Fot
                            TbH580._dtEjra = "1388/01/01/"
                        End If
                    End If
                End If
            End If


            ' Persons still at _None get no record. For the rest, the record starts as _New with
            ' serial 1 and the updated flag set.
            If TbH580._Type_TbH580 <> ClsGlobal._TypeBazneshastegi._None Then

                TbH580._Status_TbH580 = ClsGlobal._StateHokm._New
                TbH580._Serial_TbH580 = 1
                TbH580._Update_Serial_TbH580 = ClsGlobal._Updated._Yes

                Dim ExecuteTbH580 As New ClsTbH580Access
                Dim _Nserial As Long

                ' _Insert returns the new record's serial, which keys every version copy made for
                ' this person below.
                _Nserial = ExecuteTbH580._Insert(TbH580, ClsGlobal._TypeDataBase.None, "")


                ' _Bazneshastegi fills the amounts and copies TbOne through TbFour. _Fot does the
                ' same and also copies TbVares. _Change copies only TbVares. A failure only
                ' requests cancellation, so the later fills in the same case still run for this
                ' person.
                Select Case TbH580._Type_TbH580

                    Case ClsGlobal._TypeBazneshastegi._Bazneshastegi

                        If _Fill_TbHokm(TbH580, _Nserial, CLng(TbH580._ID_TbPrs)) = False Then
                            BgrWMain.CancelAsync()
                        End If

                        If _Fill_FormTwo(_Nserial, CLng(TbH580._ID_TbPrs)) = False Then
                            BgrWMain.CancelAsync()
                        End If

                    Case ClsGlobal._TypeBazneshastegi._Fot

                        If _Fill_TbHokm(TbH580, _Nserial, CLng(TbH580._ID_TbPrs)) = False Then
                            BgrWMain.CancelAsync()
                        End If

                        If _Fill_FormTwo(_Nserial, CLng(TbH580._ID_TbPrs)) = False Then
                            BgrWMain.CancelAsync()
                        End If

                        If _Fill_FormThree(_Nserial, CLng(TbH580._ID_TbPrs)) = False Then
                            BgrWMain.CancelAsync()
                        End If


                    Case ClsGlobal._TypeBazneshastegi._Change
                        If _Fill_FormThree(_Nserial, CLng(TbH580._ID_TbPrs)) = False Then
                            BgrWMain.CancelAsync()
                        End If
                End Select
            End If

            ' Incrementing before reporting makes the first report 1, not 0, and the last one
            ' equal to the row count.
            index += 1

            ' Sends the processed count in the percentage slot and the total in UserState.
            ' ProgressChanged turns the pair into a real percentage. An empty person table never
            ' reports.
            BgrWMain.ReportProgress(index, TbPrs.Rows.Count)

        Loop

        ' Setting e.Cancel makes RunWorkerCompleted see Cancelled rather than a normal finish.
        If BgrWMain.CancellationPending Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Example: 3 of 8 persons gives 3 / 8 × 100 = 37.5, which rounds up to
    ''' 38. The last report gives exactly 100.
    ''' </summary>
    Private Sub BgrWMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgrWMain.ProgressChanged
        PrgProccess.Value = CInt(Math.Ceiling((e.ProgressPercentage / CLng(e.UserState)) * 100))
        ' Writes the processed count and the total into a fixed Persian sentence.
        LblMsg.Text = " پردازش " & e.ProgressPercentage & "  فرم از " & CStr(e.UserState) & " با موفقیت انجام شد "

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork ends. A cancel shows a message and sets Cancel. An
    ''' exception from DoWork only shows its message, leaving DialogResult as it was. A normal
    ''' finish sets OK and then records parameter type 52 for the current region with the value
    ''' True.
    ''' </summary>
    Private Sub BgrWMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgrWMain.RunWorkerCompleted
        If e.Cancelled Then
            MsgBox("عملیات توسط كاربر لغو گردید", MsgBoxStyle.Critical, "هشدار")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf Not IsNothing(e.Error) Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "خطا")
        Else

            Me.DialogResult = Windows.Forms.DialogResult.OK

            Dim infoPara As New ClsParameter.InfoTable
            infoPara._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
            infoPara._Type_TbPara = 52

            Dim _Tbpara As ClsParameter
            Dim ExecutePara As New ClsParameterAccess
            _Tbpara = ExecutePara._Search(infoPara, ClsGlobal._TypeDataBase.None, "")

            ' The same InfoTable serves first as the search filter and then as the row to write.
            infoPara._Value_TbPara = True

            ' Keeps exactly one type-52 row for the region. If none is found, one is inserted. If
            ' several are found, all are deleted and one is inserted. If exactly one is found, it
            ' is updated in place by its Id_TbPara.
            If _Tbpara.Rows.Count = 0 Then
                Dim executePara1 As New ClsParameterAccess
                ' DialogResult turns from OK to Retry whenever the insert result differs from -1.
                If executePara1._Insert(infoPara, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                End If
            ElseIf _Tbpara.Rows.Count > 1 Then

                Dim executePara2 As New ClsParameterAccess
                ' In VB, True converts to -1, so this comparison holds only when the delete result
                ' converts to False. In that case DialogResult becomes Retry.
                If CBool(executePara2._DeleteAlL(52, ClsGlobal._TypeDataBase.None, "")) <> -1 Then
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                End If

                Dim executePara3 As New ClsParameterAccess
                If executePara3._Insert(infoPara, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                End If

            Else
                infoPara._Id_TbPara = CLng(_Tbpara.Rows(0).Item("Id_TbPara"))

                Dim ExecuteParaA As New ClsParameterAccess
                ' An update returning False turns DialogResult into Retry.
                If ExecuteParaA._Update(infoPara, ClsGlobal._TypeDataBase.None, "") = False Then
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                End If
            End If

        End If

        ' Closing here ends the dialog with whichever DialogResult the branches above left.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Mirrors every progress-bar change as a percentage label.
    ''' </summary>
    Private Sub PrgProccess_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrgProccess.ValueChanged
        LblDarsad.Text = PrgProccess.Value & " درصد "
    End Sub
End Class
