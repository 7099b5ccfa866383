Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Event Proccess"

    ''' <summary>
    ''' Builds and upgrades every table of the database chosen by _Var_Type_DataBase and
    ''' _Var_StrPath (Load has turned None into the current database): each _Alter_ function in
    ''' turn; then, for the program's own database only (no path, not a backup), the tables that a
    ''' Local program keeps in the FromTemp file and the fixes of existing rows. A failed step does
    ''' not stop the later ones.
    ''' Progress: _Ncount is the number of steps plus one, the percentage is the number of
    ''' successful steps plus one and the state the number of the next step plus one (the handlers
    ''' subtract the one), so the run counts as complete only when every step succeeded. Closing
    ''' the form cancels the run before the next step.
    ''' </summary>
    Private Sub BgrMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgrMain.DoWork
        Dim _Type As ClsGlobal._TypeDataBase = _Var_Type_DataBase
        Dim _Path As String = _Var_StrPath
        Dim _Steps As New List(Of Func(Of Boolean)) From {
            Function() _Alter_ClsTbParameter(_Type, _Path),
            Function() _Alter_ClsTbUserdata(_Type, _Path),
            Function() _Alter_ClsTbUserPermission(_Type, _Path),
            Function() _Alter_ClsTbEncryptDecryptData(_Type, _Path),
            Function() _Alter_ClsPrs(_Type, _Path),
            Function() _Update_Last_HokmTwoYear(_Type, _Path),
            Function() _Alter_ClsTbXCityData(_Type, _Path),
            Function() _Alter_ClsTbXDastgahData(_Type, _Path),
            Function() _Alter_ClsTbXDecData(_Type, _Path),
            Function() _Alter_ClsTbXDEGREEData(_Type, _Path),
            Function() _Alter_ClsTbXEduFieldData(_Type, _Path),
            Function() _Alter_ClsTbXHokmData(_Type, _Path),
            Function() _Alter_ClsTbXHokmTypeData(_Type, _Path),
            Function() _Alter_ClsTbXIncData(_Type, _Path),
            Function() _Alter_ClsTbXIncScreenData(_Type, _Path),
            Function() _Alter_ClsTbXIsarData(_Type, _Path),
            Function() _Alter_ClsTbXIsarRelData(_Type, _Path),
            Function() _Alter_ClsTbXJOBHAMSData(_Type, _Path),
            Function() _Alter_ClsTbXLawData(_Type, _Path),
            Function() _Alter_ClsTbXMadrakData(_Type, _Path),
            Function() _Alter_ClsTbXMadrakExtraData(_Type, _Path),
            Function() _Alter_ClsTbXMartialData(_Type, _Path),
            Function() _Alter_ClsTbXMilitaryData(_Type, _Path),
            Function() _Alter_ClsTbXPostData(_Type, _Path),
            Function() _Alter_ClsTbXProvData(_Type, _Path),
            Function() _Alter_ClsTbXProv2Data(_Type, _Path),
            Function() _Alter_ClsTbxRastehData(_Type, _Path),
            Function() _Alter_ClsTbXRESHJOBData(_Type, _Path),
            Function() _Alter_ClsTbXRotbehData(_Type, _Path),
            Function() _Alter_ClsTbXSexData(_Type, _Path),
            Function() _Alter_ClsTbXSortData(_Type, _Path),
            Function() _Alter_ClsTbXStateData(_Type, _Path),
            Function() _Alter_ClsTbXUNITSData(_Type, _Path),
            Function() _Alter_ClsTbXWorkStateData(_Type, _Path),
            Function() _Alter_ClsTbPost(_Type, _Path),
            Function() _Alter_ClsTbReshteShoghli(_Type, _Path),
            Function() _Alter_ClsTbMatch_Post_By_Xpost(_Type, _Path),
            Function() _Alter_ClsTbSakhtiKarPost(_Type, _Path),
            Function() _Alter_ClsTbSakhtiKar(_Type, _Path),
            Function() _Alter_ClsTbOne(_Type, _Path),
            Function() _Alter_ClsTbTwo(_Type, _Path),
            Function() _Alter_ClsTbThree(_Type, _Path),
            Function() _Alter_ClsTbFour(_Type, _Path),
            Function() _Alter_ClsTbVares(_Type, _Path),
            Function() _Alter_ClsTbH580(_Type, _Path),
            Function() _Alter_ClsTbHeaderHokm580Data(_Type, _Path),
            Function() _Alter_ClsTbDetailHokm580data(_Type, _Path),
            Function() _Alter_ClsTbHokms(_Type, _Path),
            Function() _Alter_ClsTbItemHokm(_Type, _Path),
            Function() _Alter_ClsTbHBedehiKosorData(_Type, _Path),
            Function() _Alter_ClsTbDBedehiKosorData(_Type, _Path),
            Function() _Alter_ClsTbFiBedehiKosorData(_Type, _Path),
            Function() _Alter_ClsTbHMoafiatAzKosorData(_Type, _Path),
            Function() _Alter_ClsTbRizKosorData(_Type, _Path),
            Function() _Alter_ClsTbMasolOkBedehiOKosorData(_Type, _Path),
            Function() _Alter_ClsTbUserErfaghiSetData(_Type, _Path),
            Function() _Alter_ClsTbHHazineSafarTransferData(_Type, _Path),
            Function() _Alter_ClsTbItemHokmHazineSafarTransferData(_Type, _Path),
            Function() _Alter_ClsTbHFormAzKarOftadegiData(_Type, _Path),
            Function() _Alter_ClsTbItemHokmFormAzKarOftadegiData(_Type, _Path),
            Function() _Alter_ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData(_Type, _Path),
            Function() _Alter_ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData(_Type, _Path),
            Function() _Alter_ClsTbSavabeghForCalcPadashPaianKhedmat(_Type, _Path),
            Function() _Alter_ClsTbSavabegh502Data(_Type, _Path),
            Function() _Alter_ClsTbHeaderHistoryModiriatData(_Type, _Path),
            Function() _Alter_ClsTbDetailHistoryModiriatData(_Type, _Path),
            Function() _Alter_ClsTbHeaderFormFiveOneData(_Type, _Path),
            Function() _Alter_ClsTbDetailFormFiveOneData(_Type, _Path),
            Function() _Alter_ClsTbConnect_HeaderFormFiveOne_HokmsData(_Type, _Path),
            Function() _Alter_ClsTbInsuranceData(_Type, _Path),
            Function() _Alter_ClsTbTempInsuranceData(_Type, _Path),
            Function() _Alter_ClsTbTakafolData(_Type, _Path),
            Function() _Alter_ClsTbTempTakafolData(_Type, _Path),
            Function() _Alter_ClsTbInputHeaderAllHokmData(_Type, _Path),
            Function() _Alter_ClsTbInputDetailAllHokmData(_Type, _Path),
            Function() _Alter_ClsTbHokmAllData(_Type, _Path),
            Function() _Alter_ClsTbHokmAllItemData(_Type, _Path),
            Function() _Alter_ClsTbInputRowHokm_FullItemData(_Type, _Path),
            Function() _Alter_ClsTbInputRowHokm_ForForm580(_Type, _Path),
            Function() _Alter_ClsTbHokmBazneshastegiConfirmed_ForForm580Data(_Type, _Path),
            Function() _Alter_ClsTbHokmBazneshastegiConfirmed_FullItemData(_Type, _Path),
            Function() _Alter_ClsTbItemHokmBazneshastegiTempData(_Type, _Path),
            Function() _Alter_ClsTbEblaghData(_Type, _Path),
            Function() _Alter_ClsEblaghData(_Type, _Path),
            Function() _Alter_ClsTbDetailEblaghData(_Type, _Path),
            Function() _Alter_ClsTbSnDabirkhaneData(_Type, _Path),
            Function() _Alter_ClsTbHdrReport(_Type, _Path),
            Function() _Alter_ClsTbTablesReport(_Type, _Path),
            Function() _Alter_ClsTbColumnsReport(_Type, _Path),
            Function() _Alter_ClsTbIFReport(_Type, _Path),
            Function() _Alter_ClsTbPermissionData(_Type, _Path),
            Function() _Alter_ClsTbConditionsData(_Type, _Path),
            Function() _Alter_ClsTbYearsData(_Type, _Path),
            Function() _Alter_ClsTbMantagheData(_Type, _Path),
            Function() _Alter_ClsTbMaghtaData(_Type, _Path),
            Function() _Alter_ClsTbTadrisData(_Type, _Path),
            Function() _Alter_ClsTbVahedData(_Type, _Path),
            Function() _Alter_ClsTbPrsEnteghalData(_Type, _Path),
            Function() _Alter_ClsTbErgaTransferData(_Type, _Path),
            Function() _Alter_ClsTbFaraiandData(_Type, _Path),
            Function() _Alter_ClsTbRequnceFaraiandData(_Type, _Path),
            Function() _Alter_ClsTBFaraiandEgraData(_Type, _Path)}

        ' The tables the Access classes use through FromTemp when the database is Local (received
        ' decrees and temporary insurance rows in MisareleTemp.kdb) are built there as well.
        If _Type = ClsGlobal._TypeDataBase.Local And Not _For_BackUp And _Path = "" Then
            Dim _Temp As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.FromTemp
            _Steps.AddRange(New Func(Of Boolean)() {
                Function() _Alter_ClsTbTempInsuranceData(_Temp, ""),
                Function() _Alter_ClsTbTempTakafolData(_Temp, ""),
                Function() _Alter_ClsTbSavabegh502Data(_Temp, ""),
                Function() _Alter_ClsTbInputHeaderAllHokmData(_Temp, ""),
                Function() _Alter_ClsTbInputDetailAllHokmData(_Temp, ""),
                Function() _Alter_ClsTbInputRowHokm_ForForm580(_Temp, ""),
                Function() _Alter_ClsTbHokmBazneshastegiConfirmed_ForForm580Data(_Temp, ""),
                Function() _Alter_ClsTbHokmBazneshastegiConfirmed_FullItemData(_Temp, "")})
        End If

        ' The row fixes read and write the current database, so they run only when that is the
        ' database being updated. _Update_Serial returns no value, so only its running counts.
        If Not _For_BackUp And _Path = "" Then
            _Steps.Add(Function()
                           _Update_Serial(_Type, _Path)
                           Return True
                       End Function)
            _Steps.Add(Function() _Update_TbHBedehiKosor_TbHokms(_Type, _Path))
        End If

        _Ncount = _Steps.Count + 1
        Dim _Done As Integer = 0
        BgrMain.ReportProgress(1, 2)
        For _Index As Integer = 0 To _Steps.Count - 1
            If BgrMain.CancellationPending Then
                e.Cancel = True
                Exit Sub
            End If
            ' An exception counts as a failed step, like a False result.
            Try
                If _Steps(_Index).Invoke() Then _Done += 1
            Catch ex As Exception
                Debug.WriteLine(ex.Message)
            End Try
            BgrMain.ReportProgress(_Done + 1, _Index + 3)
        Next
    End Sub

#End Region

End Class
