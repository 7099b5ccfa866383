''' <summary>
''' Runs one of two batch jobs on the BgwMain background worker and shows its progress in labels.
''' Load counts rows through two header searches, keeps the second result in
''' objClsTbItemHokmBazneshastegiData, and in _Version recall mode starts the job at once. In Prs
''' mode DoWork walks that table person by person, builds temp rows through _Insert_Prs, copies each
''' temp row into a confirmed record and inserts, replaces or updates it by Serial and ID_TbPrs. In
''' CodePardakht mode it rewrites one amount column of the confirmed records for each view type.
''' ProgressChanged turns each report into label text, and RunWorkerCompleted clears the input
''' headers, re-enables the controls and, in _Version mode, sets DialogResult from the label counts.
''' _TypedPrepare and _Recalled must be set before the job starts, since Load and DoWork read them.
''' </summary>
Public Class FrmPrepaeAhkam
    ''' <summary>
    ''' Selects the DoWork branch: CodePardakht rewrites amount columns per view type, and Prs
    ''' copies temp rows per person; the radio handler sets it from the user's choice.
    ''' </summary>
    Public Enum _Type
        CodePardakht = 1
        Prs = 2
    End Enum
    ''' <summary>
    ''' _User shows a success message on completion; _Version hides the process button, starts the
    ''' job from Load and reports the outcome through DialogResult (OK, Retry or Cancel).
    ''' </summary>
    Public Enum _Recall
        _Version = 1
        _User = 2
    End Enum



    ''' <summary>
    ''' Replaced in Load by the _NumPrs search result; the Prs branch of DoWork iterates those rows
    ''' and reads ID_TbPrs from each, so it depends on Load having run first.
    ''' </summary>
    Public objClsTbItemHokmBazneshastegiData As New ClsTbInputHeaderAllHokmData

    ''' <summary>
    ''' Read by DoWork on the worker thread; defaults to Prs and changes only through
    ''' RdoCodePradakht, which is disabled while the job runs.
    ''' </summary>
    Public _TypedPrepare As _Type = FrmPrepaeAhkam._Type.Prs
    ''' <summary>
    ''' Must be set before the form loads, since Load decides from it whether to start the job
    ''' immediately.
    ''' </summary>
    Public _Recalled As _Recall = FrmPrepaeAhkam._Recall._User


    ''' <summary>
    ''' While the worker runs this only requests cancellation; DoWork sees it at its next
    ''' CancellationPending check, so the job stops between people or between view types, never in
    ''' the middle of one. When the form is shown modally, setting DialogResult also closes it.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        If BgwMain.IsBusy = True Then
            BgwMain.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            ' In _Version mode the caller reads DialogResult, so an idle close is reported as
            ' Cancel; in _User mode the result is left unchanged.
            If _Recalled = _Recall._Version Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closing the form by any route goes through the cancel button, so a running worker receives a
    ''' cancellation request rather than carrying on after the window is gone.
    ''' </summary>
    Private Sub FrmWelCome_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        BtnCancel.PerformClick()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        ' RunWorkerAsync throws when the worker is already busy, so a second start is ignored
        ' here.
        If BgwMain.IsBusy Then Exit Sub


        ' The button and both radio buttons stay disabled until RunWorkerCompleted re-enables
        ' them, which keeps _TypedPrepare fixed while DoWork reads it.
        BtnProcess.Enabled = False
        BgwMain.RunWorkerAsync()
        RdoCodePradakht.Enabled = False
        RdoPrs.Enabled = False

    End Sub

    ''' <summary>
    ''' Fills the two count labels from separate header searches that reuse one InfoTable with a
    ''' different Selection each time, and leaves the second result in the shared field for DoWork.
    ''' </summary>
    Private Sub FrmPrepaeAhkam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objClsTbItemHokmBazneshastegiData.Columns.Clear()
        objClsTbItemHokmBazneshastegiData.Columns.Add("ID_TbPrs")

        Dim objInfo As New ClsTbInputHeaderAllHokmData.InfoTable
        objInfo._selection = ClsTbInputHeaderAllHokmData.Selection._NumHokm
        objClsTbItemHokmBazneshastegiData = New ClsTbInputHeaderAllHokmAccess()._Search(objInfo, ClsGlobal._TypeDataBase.None, "")
        ' Row count of the _NumHokm search; this result is overwritten by the next search.
        LblNumAhkam.Text = objClsTbItemHokmBazneshastegiData.Rows.Count
        objInfo._selection = ClsTbInputHeaderAllHokmData.Selection._NumPrs
        ' This second result stays in the field as the list of rows the Prs branch processes;
        ' LblNumPrs holds its count, which RunWorkerCompleted compares against in _Version mode.
        objClsTbItemHokmBazneshastegiData = New ClsTbInputHeaderAllHokmAccess()._Search(objInfo, ClsGlobal._TypeDataBase.None, "")
        LblNumPrs.Text = objClsTbItemHokmBazneshastegiData.Rows.Count


        ' Only _Version needs action here; in _User mode the job waits for the process button.
        Select Case _Recalled

            Case FrmPrepaeAhkam._Recall._Version
                BtnProcess.Visible = False
                Me.Text = "لطفا تا پایان عملیات منتظر بمانید"
                ' Starting through the click handler applies the same busy guard and control
                ' locking as a user click.
                BtnProcess_Click(BtnProcess, System.EventArgs.Empty)
        End Select

    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it touches no controls and reports only through
    ''' ReportProgress. An exception thrown here, for example from CLng on a null column, arrives as
    ''' e.Error in RunWorkerCompleted.
    ''' </summary>
    Private Sub BgwMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgwMain.DoWork

        Select Case _TypedPrepare
            Case Is = _Type.CodePardakht
                ' The rest of this branch runs only when _Update_Item returns True; on False,
                ' DoWork ends without any progress report, and completion then runs the success
                ' path.
                Dim objResult As Boolean = New ClsTbHokmBazneshastegiConfirmedAccess()._Update_Item(ClsGlobal._TypeDataBase.None, "")
                If objResult Then

                    Dim objInfoInputAllHokm As New ClsTbInputHeaderAllHokmData.InfoTable
                    ' Input headers matching _NotExistCodePardakht are deleted once, before the
                    ' per-type pass.
                    objInfoInputAllHokm._selection = ClsTbInputHeaderAllHokmData.Selection._NotExistCodePardakht
                    Dim objInputHokm = New ClsTbInputHeaderAllHokmAccess()._Delete_Item(objInfoInputAllHokm, ClsGlobal._TypeDataBase.None, "")



                    ' [Enum].GetValues returns the values sorted by their numeric value, so types
                    ' are processed in that order with one view search each. Cancellation is
                    ' checked once per type, so a type that has started finishes all its rows
                    ' before a cancel takes effect.
                    For Each objItemType As ClsTbItemHokmBazneshastegiConfirmedView.Type In [Enum].GetValues(GetType(ClsTbItemHokmBazneshastegiConfirmedView.Type))
                        If BgwMain.CancellationPending Then e.Cancel = True : Exit For
                        Dim objInfoView As New ClsTbItemHokmBazneshastegiConfirmedView.InfoTable

                        objInfoView._Type = objItemType


                        ' The database argument is None when the current database is Network or
                        ' Local_SqlExperss, and FromTemp for any other; the Prs branch makes the
                        ' same choice for its duplicate check.
                        Dim objView = New ClsTbHokmBazneshastegiConfirmedAccess()._SearchView(objInfoView, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "")

                        ' Each case copies the view's Fi value into the one matching field of a
                        ' fresh InfoTable keyed by the record ID, then calls _Update. A type
                        ' without a case here has its view fetched but nothing written.
                        ' ReportProgress passes the type's numeric value as the percentage and the
                        ' row index as the state, which ProgressChanged shows with no total.
                        Select Case objItemType

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._shoghl
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._Shoghl = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._shaghel
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._Shaghel = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._foghadeShoghl
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._FogholadeShoghl = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._FogholadeIsargari
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._FogholadeIsargari = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._FogholadeModiriat
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._FogholadeModiriat = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._FogholadeSakhtiKar
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._FogholadeSakhtiKar = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbigh
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._TafavotTatbigh = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbigh_J_1_B_Alef_T_12_1402
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._TafavotTatbigh_J_1_B_Alef_T_12_1402 = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbigh_J_1_B_Alef_T_12_1401
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._TafavotTatbigh_J_1_B_Alef_T_12_1401 = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbigh_J_1_B_Alef_T_12_1400
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._TafavotTatbigh_J_1_B_Alef_T_12_1400 = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbigh_J_1_B_Alef_T_12_1399
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._TafavotTatbigh_J_1_B_Alef_T_12_1399 = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbighHedeaghlAfzayesh
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._TafavotTatbighHedeaghlAfzayesh = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._TafavotTatbighIsargaran
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._TafavotTatbighIsargaran = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next

                            Case Is = ClsTbItemHokmBazneshastegiConfirmedView.Type._AfzayeshJezeBBand11
                                For i As Integer = 0 To objView.Rows.Count - 1
                                    Dim objInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                                    objInfo._ID_TbHokmBazneshastegiConfirmed_ForForm580 = CLng(objView.Rows(i)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                    objInfo._AfzayeshJezeBBand11 = CLng(objView.Rows(i)("Fi"))
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfo, ClsGlobal._TypeDataBase.None, "")
                                    BgwMain.ReportProgress(objItemType, i)
                                Next


                        End Select
                        objInfoInputAllHokm = New ClsTbInputHeaderAllHokmData.InfoTable
                        objInputHokm = New ClsTbInputHeaderAllHokmAccess()._Delete_Item(objInfoInputAllHokm, ClsGlobal._TypeDataBase.None, "")

                    Next
                End If

            Case Is = _Type.Prs

                ' Counts copied temp rows across all people, not per person, so the number before
                ' the slash in progress reports keeps rising over the whole run.
                Dim i As Long = 0


                ' For this one region value only, header rows for a fixed ID_TbPrs are deleted
                ' before the loop; the loop still walks the table already loaded in Load.
                If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Ostan_EslamShahr Then
                    Dim objInfoInputAllHokm As New ClsTbInputHeaderAllHokmData.InfoTable
                    objInfoInputAllHokm._ID_TbPrs = 1556
                    Dim objInputHokm = New ClsTbInputHeaderAllHokmAccess()._Delete_Item(objInfoInputAllHokm, ClsGlobal._TypeDataBase.None, "")
                End If


                For j As Integer = 0 To objClsTbItemHokmBazneshastegiData.Rows.Count - 1
                    ' Checked once per person, so a cancel lets the current person's rows finish
                    ' first.
                    If BgwMain.CancellationPending Then e.Cancel = True : Exit For

                    ' Rows without an ID_TbPrs are skipped, and no progress is reported for them.
                    If IsDBNull(objClsTbItemHokmBazneshastegiData.Rows(j)("ID_TbPrs")) Then Continue For
                    ' _Insert_Prs fills the temp data for this person. A result of -1 skips the
                    ' copy block, and any result is carried as the total after the slash in
                    ' progress reports.
                    Dim objReult = New ClsTbItemHokmBazneshastegiTempAccess()._Insert_Prs(CLng(objClsTbItemHokmBazneshastegiData.Rows(j)("ID_TbPrs")))

                    If objReult <> -1 Then

                        ' GetTemp
                        Dim objInfoTemp As New ClsTbItemHokmBazneshastegiTempView.InfoTable
                        objInfoTemp._ID_TbPrs = CLng(objClsTbItemHokmBazneshastegiData.Rows(j)("ID_TbPrs"))
                        ' Reads back the temp rows just built for this person; each one becomes
                        ' one confirmed record below.
                        Dim objTempData As ClsTbItemHokmBazneshastegiTempView = New ClsTbItemHokmBazneshastegiTempAccess()._SearchView(objInfoTemp)

                        'ChangeDataFromTempToData
                        For o As Integer = 0 To objTempData.Rows.Count - 1

                            i += 1
                            Dim objInfoInsert As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable


                            ' Each column is copied only when it is not null, so a null leaves
                            ' that InfoTable field at its default value.
                            If IsDBNull(objTempData.Rows(o)("DtEnd")) = False Then objInfoInsert._DtEnd = objTempData.Rows(o)("DtEnd")


                            If IsDBNull(objTempData.Rows(o)("Dtstart")) = False Then objInfoInsert._DtStart = objTempData.Rows(o)("Dtstart")


                            If IsDBNull(objTempData.Rows(o)("Fi_Barjestegi")) = False Then objInfoInsert._Barjestegi = objTempData.Rows(o)("Fi_Barjestegi")


                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeSakhtiKar")) = False Then objInfoInsert._FogholadeSakhtiKar = objTempData.Rows(o)("Fi_FogholadeSakhtiKar")


                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeShoghl")) = False Then objInfoInsert._FogholadeShoghl = objTempData.Rows(o)("Fi_FogholadeShoghl")


                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeIsargari")) = False Then objInfoInsert._FogholadeIsargari = objTempData.Rows(o)("Fi_FogholadeIsargari")

                            If IsDBNull(objTempData.Rows(o)("Fi_KhGang")) = False Then objInfoInsert._KhGang = objTempData.Rows(o)("Fi_KhGang")


                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeModiriat")) = False Then objInfoInsert._FogholadeModiriat = objTempData.Rows(o)("Fi_FogholadeModiriat")

                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeIsargari51")) = False Then objInfoInsert._FogholadeIsargari51 = objTempData.Rows(o)("Fi_FogholadeIsargari51")

                            If IsDBNull(objTempData.Rows(o)("Fi_MabeoTefavoteT2BandZM87Isaragran")) = False Then objInfoInsert._MabeoTefavoteT2BandZM87Isaragran = objTempData.Rows(o)("Fi_MabeoTefavoteT2BandZM87Isaragran")

                            If IsDBNull(objTempData.Rows(o)("Fi_Shaghel")) = False Then objInfoInsert._Shaghel = objTempData.Rows(o)("Fi_Shaghel")

                            If IsDBNull(objTempData.Rows(o)("Fi_Shoghl")) = False Then objInfoInsert._Shoghl = objTempData.Rows(o)("Fi_Shoghl")

                            If IsDBNull(objTempData.Rows(o)("Fi_Tadil")) = False Then objInfoInsert._Tadil = objTempData.Rows(o)("Fi_Tadil")

                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbigh")) = False Then objInfoInsert._TafavotTatbigh = objTempData.Rows(o)("Fi_TafavotTatbigh")


                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1402")) = False Then objInfoInsert._TafavotTatbigh_J_1_B_Alef_T_12_1402 = objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1402")


                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401")) = False Then objInfoInsert._TafavotTatbigh_J_1_B_Alef_T_12_1401 = objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401")

                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1400")) = False Then objInfoInsert._TafavotTatbigh_J_1_B_Alef_T_12_1400 = objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1400")

                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399")) = False Then objInfoInsert._TafavotTatbigh_J_1_B_Alef_T_12_1399 = objTempData.Rows(o)("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399")


                            If IsDBNull(objTempData.Rows(o)("Fi_Vige")) = False Then objInfoInsert._Vige = objTempData.Rows(o)("Fi_Vige")


                            If IsDBNull(objTempData.Rows(o)("Fi_Tarmim")) = False Then objInfoInsert._Tarmim = objTempData.Rows(o)("Fi_Tarmim")

                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeTakhassosi")) = False Then objInfoInsert._FogholadeTakhassosi = objTempData.Rows(o)("Fi_FogholadeTakhassosi")

                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeKhas")) = False Then objInfoInsert._FogholadeKhas = objTempData.Rows(o)("Fi_FogholadeKhas")

                            If IsDBNull(objTempData.Rows(o)("Fi_FogholadeMashaghelKhadamati")) = False Then objInfoInsert._FogholadeMashaghelKhadamati = objTempData.Rows(o)("Fi_FogholadeMashaghelKhadamati")


                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbighHedeaghlAfzayesh")) = False Then objInfoInsert._TafavotTatbighHedeaghlAfzayesh = objTempData.Rows(o)("Fi_TafavotTatbighHedeaghlAfzayesh")

                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbighIsargaran")) = False Then objInfoInsert._TafavotTatbighIsargaran = objTempData.Rows(o)("Fi_TafavotTatbighIsargaran")


                            If IsDBNull(objTempData.Rows(o)("Fi_TafavotTatbighModiriat")) = False Then objInfoInsert._TafavotTatbighModiriat = objTempData.Rows(o)("Fi_TafavotTatbighModiriat")


                            If IsDBNull(objTempData.Rows(o)("Fi_AfzayeshJezeBBand11")) = False Then objInfoInsert._AfzayeshJezeBBand11 = objTempData.Rows(o)("Fi_AfzayeshJezeBBand11")

                            ' ID_TbPrs is converted with CLng, while most other columns are
                            ' assigned as they come from the row.
                            If IsDBNull(objTempData.Rows(o)("ID_TbPrs")) = False Then objInfoInsert._ID_TbPrs = CLng(objTempData.Rows(o)("ID_TbPrs"))

                            If IsDBNull(objTempData.Rows(o)("Per")) = False Then objInfoInsert._Per = objTempData.Rows(o)("Per")
                            If IsDBNull(objTempData.Rows(o)("Post")) = False Then objInfoInsert._Post = objTempData.Rows(o)("Post")
                            If IsDBNull(objTempData.Rows(o)("NoSodor")) = False Then objInfoInsert._NoSodor = objTempData.Rows(o)("NoSodor")
                            If IsDBNull(objTempData.Rows(o)("DtSodor")) = False Then objInfoInsert._DtSodor = objTempData.Rows(o)("DtSodor")

                            If IsDBNull(objTempData.Rows(o)("Madrak")) = False Then objInfoInsert._Madrak = objTempData.Rows(o)("Madrak")

                            If IsDBNull(objTempData.Rows(o)("ReshteMadrak")) = False Then objInfoInsert._ReshteMadrak = objTempData.Rows(o)("ReshteMadrak")
                            ' RotbehShoghli may hold a number or a name. A numeric value is taken
                            ' as the ID. A name is normalized with _FixFarsi, has its single
                            ' quotes doubled so it stays one RowFilter string literal, and is
                            ' looked up by Name_Domain in the _Rotbe domain, then in _RotbeHerfei.
                            ' Only a single exact match sets the field; zero or several matches
                            ' leave it unset.
                            If IsDBNull(objTempData.Rows(o)("RotbehShoghli")) = False Then

                                If IsNumeric(objTempData.Rows(o)("RotbehShoghli")) = True Then
                                    objInfoInsert._RotbehShoghli = CLng(objTempData.Rows(o)("RotbehShoghli"))
                                Else


                                    Dim obj As New ClsDomain(ClsGlobal._Enum._Rotbe, False)
                                    Dim obj2 = New DataView()
                                    obj2.Table = obj
                                    ' For example, a name a'b produces the filter
                                    ' Name_Domain='a''b', and the match's Id_Domain becomes the
                                    ' value.
                                    obj2.RowFilter = "Name_Domain='" & Replace(ClsGlobal._FixFarsi(CStr(objTempData.Rows(o)("RotbehShoghli"))), "'", "''") & "'"
                                    If obj2.Count = 1 Then
                                        objInfoInsert._RotbehShoghli = obj2.Item(0).Item("Id_Domain")
                                    Else
                                        ' Fallback to the _RotbeHerfei domain, reached only when
                                        ' _Rotbe gave zero matches or more than one.
                                        obj2.Table = New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)
                                        obj2.RowFilter = "Name_Domain='" & Replace(ClsGlobal._FixFarsi(CStr(objTempData.Rows(o)("RotbehShoghli"))), "'", "''") & "'"
                                        If obj2.Count = 1 Then
                                            objInfoInsert._RotbehShoghli = obj2.Item(0).Item("Id_Domain")
                                        End If
                                    End If

                                End If


                            End If

                            ' Follows the same numeric-or-name rule as RotbehShoghli, but only the
                            ' _Estedad domain is searched, and there is no fallback.
                            If IsDBNull(objTempData.Rows(o)("PerfectTalent")) = False Then
                                If IsNumeric(objTempData.Rows(o)("PerfectTalent")) = True Then
                                    objInfoInsert._PerfectTalent = CLng(objTempData.Rows(o)("PerfectTalent"))

                                Else


                                    Dim obj As New ClsDomain(ClsGlobal._Enum._Estedad, False)
                                    Dim obj2 = New DataView()
                                    obj2.Table = obj
                                    obj2.RowFilter = "Name_Domain='" & Replace(ClsGlobal._FixFarsi(CStr(objTempData.Rows(o)("PerfectTalent"))), "'", "''") & "'"
                                    If obj2.Count = 1 Then
                                        objInfoInsert._PerfectTalent = obj2.Item(0).Item("Id_Domain")
                                    End If

                                End If


                            End If
                            If IsDBNull(objTempData.Rows(o)("Serial")) = False Then objInfoInsert._Serial = objTempData.Rows(o)("Serial")
                            If IsDBNull(objTempData.Rows(o)("Tabaghe")) = False Then objInfoInsert._Tabaghe = objTempData.Rows(o)("Tabaghe")

                            ' Serial and ID_TbPrs from the temp row form the key used to find
                            ' existing confirmed records for this row.
                            Dim objInfoCheckInsert As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                            objInfoCheckInsert._Serial = objTempData.Rows(o)("Serial")
                            objInfoCheckInsert._ID_TbPrs = objTempData.Rows(o)("ID_TbPrs")
                            Dim ObjCheckInsert = New ClsTbHokmBazneshastegiConfirmedAccess()._Search(objInfoCheckInsert, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "")
                            ' Records are matched on Serial and ID_TbPrs. No match inserts a new
                            ' record. Several matches are all deleted before _Insert is called
                            ' with the copied values. One match is updated in place.
                            If ObjCheckInsert.Rows.Count = 0 Then
                                Dim objResult2 = New ClsTbHokmBazneshastegiConfirmedAccess()._Insert(objInfoInsert, ClsGlobal._TypeDataBase.None, "")
                                If objResult2 <> -1 Then

                                End If

                            ElseIf ObjCheckInsert.Rows.Count > 1 Then
                                ' Every matching record is deleted by its own ID before a single
                                ' fresh insert, so after a successful insert the pair has exactly
                                ' one record.
                                For Each objRowDelete As DataRow In ObjCheckInsert.Rows
                                    Call New ClsTbHokmBazneshastegiConfirmedAccess()._Delete(objRowDelete("ID_TbHokmBazneshastegiConfirmed_ForForm580"), ClsGlobal._TypeDataBase.None, "")
                                Next
                                Dim objResult2 = New ClsTbHokmBazneshastegiConfirmedAccess()._Insert(objInfoInsert, ClsGlobal._TypeDataBase.None, "")
                                If objResult2 <> -1 Then

                                End If

                            ElseIf ObjCheckInsert.Rows.Count = 1 Then
                                ' The found record's ID is put on the copied values so that
                                ' _Update targets that record; a null ID becomes 0.
                                objInfoInsert._ID_TbHokmBazneshastegiConfirmed_ForForm580 = IIf(IsDBNull(ObjCheckInsert.Rows(0)("ID_TbHokmBazneshastegiConfirmed_ForForm580")) = True, 0, ObjCheckInsert.Rows(0)("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                                Dim objResult2 = New ClsTbHokmBazneshastegiConfirmedAccess()._Update(objInfoInsert, ClsGlobal._TypeDataBase.None, "")
                                If objResult2 <> -1 Then

                                End If

                            End If

                            ' The percentage is the person index j and the state is "i/objReult".
                            ' For example, person 3 with 2 temp rows, after 14 earlier rows and an
                            ' _Insert_Prs result of 2, reports "15/2" and then "16/2".
                            BgwMain.ReportProgress(j, i & "/" & objReult)

                        Next
                        ' Called with an empty InfoTable once this person's rows are copied,
                        ' before the next person's _Insert_Prs.
                        Call New ClsTbItemHokmBazneshastegiTempAccess()._Delete_Item(New ClsTbItemHokmBazneshastegiTempData.InfoTable)

                    End If

                    ' Also reached when _Insert_Prs returned -1 or the person had no temp rows, so
                    ' the person index still advances; in the -1 case the state ends in the raw
                    ' result, as in "16/-1".
                    BgwMain.ReportProgress(j, i & "/" & objReult)

                Next

        End Select

    End Sub

    ''' <summary>
    ''' Raised on the UI thread, so the labels are updated here and not in DoWork. UserState is
    ''' text of the form "processed/total", or a plain row index; a total is added only when present.
    ''' </summary>
    Private Sub BgwMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwMain.ProgressChanged
        ' A CodePardakht report carries a plain row index, so the split yields one part; a Prs
        ' report splits into the running row count and the per-person total.
        Dim objState() As String = CStr(e.UserState).Split("/")
        ' The total is added only when the percentage differs from the label, which happens on the
        ' first report for each person; later reports for the same person repeat the total without
        ' adding it again. Example: with the label at 2, the reports (3,"15/2"), (3,"16/2") and
        ' (3,"16/2") set the label to 3 and add 2 once.
        If LblPrsProcess.Text <> CStr(e.ProgressPercentage) Then
            LblPrsProcess.Text = e.ProgressPercentage
            ' LblBandProccessed must hold numeric text, because CLng parses it before the total is
            ' added.
            If objState.Length > 1 Then LblBandProccessed.Text = CLng(LblBandProccessed.Text) + CLng(objState(1))


        End If

        ' Shows the text before the slash on every report: the running row count in Prs mode, or
        ' the row index within the current type in CodePardakht mode.
        LblNumProccessHokm.Text = objState(0)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, is cancelled, or throws.
    ''' </summary>
    Private Sub BgwMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwMain.RunWorkerCompleted
        ' A cancelled run returns here, before the input headers are cleared and before the
        ' controls are re-enabled.
        If e.Cancelled Then
            MsgBox("عملیات توسط كاربر لغو گردید", MsgBoxStyle.Critical, "هشدار")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If
        ' An error from DoWork is shown, and the method returns the same way, leaving DialogResult
        ' unchanged.
        If IsNothing(e.Error) = False Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "خطا")
            Exit Sub
        End If
        ' On success, input headers are deleted with an empty InfoTable; the success message
        ' requires that call to return True and appears only in _User mode.
        Dim objInputHokm = New ClsTbInputHeaderAllHokmAccess()._Delete_Item(New ClsTbInputHeaderAllHokmData.InfoTable, ClsGlobal._TypeDataBase.None, "")
        If objInputHokm Then
            If _Recalled = _Recall._User Then MsgBox("عملیات با موفقیت انجام شد", MsgBoxStyle.Information, "عملیات موفق")
        End If
        BtnProcess.Enabled = True
        RdoCodePradakht.Enabled = True
        RdoPrs.Enabled = True

        ' On a normal finish, _Version mode sets DialogResult only here; the cancel path has
        ' already set Cancel, and the error path left it unchanged.
        If _Recalled = _Recall._Version Then


            ' Version-mode callers read the result: OK only when the employee-count label text
            ' equals one more than the last reported employee index, and Retry otherwise. Both
            ' sides are compared as label text.
            If LblNumPrs.Text = CStr(Val(LblPrsProcess.Text) + 1) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Retry

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only this radio button's change is handled: whenever it is unchecked, the mode falls back to
    ''' Prs.
    ''' </summary>
    Private Sub RdoCodePradakht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoCodePradakht.CheckedChanged
        If RdoCodePradakht.Checked Then
            _TypedPrepare = _Type.CodePardakht
        Else
            _TypedPrepare = _Type.Prs
        End If
    End Sub


End Class
