Public Class DataTests

    ' A data class maps each logical field name to the stored column and back, whatever the case.
    <Fact>
    Public Sub MantagheFieldsMapToStoredColumns()
        Dim stored = ClsTbMantagheData._AddColumns(" NameMantaghe ")
        Assert.False(String.IsNullOrEmpty(stored))
        Assert.Equal(ClsTbMantagheData._NameMantaghe, ClsTbMantagheData._AddColumns(stored))
        Assert.Null(ClsTbMantagheData._AddColumns(ClsTbMantagheData._ID_TbMantaghe))
        Assert.Equal(ClsTbMantagheData._CodeMantaghe, ClsTbMantagheData._GetStringName(ClsTbMantagheData._GetStringName("codemantaghe")))
    End Sub

    ' FrmPrepaeAhkam's copy of a person's decree rows (Tb37 paired with Tb77) into Tb63.
    <Fact>
    Public Sub PersonsDecreeRowsAreCopiedForPreparation()
        TestEnv.Fresh()
        Dim d As New ClsDataBase
        d._StrSql = "Insert into Tb37 (Col381, Col383, Col606, Col378) values (1001, 1, 7, '13950101')"
        Assert.True(d._ExecuteData())
        d._StrSql = "Insert into Tb77 (Col1059, Col383, Col1061, Col377, Col379) values (1001, 1, 7, 1, 5000)"
        Assert.True(d._ExecuteData())
        Assert.Equal(1L, New ClsTbItemHokmBazneshastegiTempAccess()._Insert_Prs(1001))
        Assert.Equal(1, TestEnv.Rows("Select * From Tb63 Where Col704 = '1001'").Rows.Count)
    End Sub

    ' A service period of table three reads back with its form type, as the send to the centre
    ' copies it.
    <Fact>
    Public Sub TableThreePeriodKeepsItsFormType()
        TestEnv.Fresh()
        Call New ClsTbThreeAccess()._Insert(New ClsTbThree.InfoTable With {._Id_TbPrs = 5, ._ID_TbH580 = 9, ._Sharhe = "x", ._StartDate = "1370/01/01", ._EndDate = "1390/12/29", ._Type_For_Form_TbThree = 1})
        Dim t = New ClsTbThreeAccess()._Search(New ClsTbThree.InfoTable With {._ID_TbH580 = 9, ._selection = ClsGlobal._Selection._By_Header})
        Assert.Equal("1", CStr(t.Rows(0)("Type_For_Form_TbThree")))
    End Sub

    ' A form 502 service record stored with no database named is found by the search.
    <Fact>
    Public Sub ServiceRecordStoredWithNoDatabaseNamedIsFound()
        TestEnv.Fresh()
        Assert.NotEqual(-1L, New ClsTbSavabegh502Access()._Insert(New ClsTbSavabegh502Data.infoTable With {._ID_TbPrs = 5, ._Code = "1001", ._DtStart = "1370/01/01", ._DtEnd = "1380/12/29", ._Sharh = "Teacher"}))
        Assert.Equal({"Teacher"}, New ClsTbSavabegh502Access()._Search(New ClsTbSavabegh502Data.infoTable With {._ID_TbPrs = 5}).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Sharh"))))
    End Sub

    ' A person is found by the days of his experience, alone and with its months, and by his
    ' incentive group and class.
    <Fact>
    Public Sub PersonIsFoundByDaysOfExperienceAndIncentiveGroup()
        TestEnv.Fresh()
        Call New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Karimi", ._NFather = "Reza", ._Jensiat = "1", ._SalTagrobe = 12, ._MahTagrobe = 3, ._RozTagrobe = 5, ._GorohTashvighi = 2, ._TabagheTashvighi = 4})
        Call New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1002", ._Name = "Reza", ._Family = "Rahimi", ._NFather = "Ali", ._Jensiat = "1", ._SalTagrobe = 12, ._MahTagrobe = 3, ._RozTagrobe = 9})
        For Each i In {New ClsPrs.InfoTable With {._RozTagrobe = 5}, New ClsPrs.InfoTable With {._MahTagrobe = 3, ._RozTagrobe = 5},
                       New ClsPrs.InfoTable With {._GorohTashvighi = 2}, New ClsPrs.InfoTable With {._TabagheTashvighi = 4}}
            Assert.Equal({"Karimi"}, New ClsPrsAccess()._Search(i, ClsGlobal._TypeDataBase.None, "").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Family"))))
        Next
    End Sub

    ' The arrears decree query is built when its caller keeps no list of the temp tables.
    <Fact>
    Public Sub ArrearsDecreeQueryIsBuiltWithoutATableList()
        TestEnv.Fresh()
        Dim db As New ClsDataBase
        db._lstParameterName.Add("@ID_TbPrs")
        db._lstParameterValue.Add("1001")
        db._StrSql = ClsTbInputDetailAllHokmAccess._Create_Temp_View_Hokm_Local_For_BedehiKosor("1001", db, "1399/01/01", Nothing)
        Assert.Equal(0, db._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.FromTemp, "", False).Rows.Count)
        Assert.Empty(TestEnv.Messages)
    End Sub

    ' A person's death date and form date each select their own column under their own name.
    <Fact>
    Public Sub PersonsDeathAndFormDatesSelectTheirOwnColumns()
        Assert.Equal(ClsPrs._Col_DtFot & " as " & ClsPrs._DtFot, ClsPrs._GetString_Value(ClsGlobal._Columns_Prs._DtFot))
        Assert.Equal(ClsPrs._Col_DtForm & " as " & ClsPrs._DtForm, ClsPrs._GetString_Value(ClsGlobal._Columns_Prs._DtForm))
        Assert.Equal(ClsPrs._Col_DtFot, ClsPrs._GetString_Value(ClsGlobal._Columns_Prs._DtFot, 1))
        Assert.Equal(ClsPrs._Col_DtForm, ClsPrs._GetString_Value(ClsGlobal._Columns_Prs._DtForm, 1))
    End Sub

    ' The export of 580 forms from a start date with no end date keeps the forms executed since.
    <Fact>
    Public Sub Form580ExportFromAStartDateAloneKeepsLaterForms()
        TestEnv.Fresh()
        Dim prs = TestEnv.TwoPersons()
        For i = 0 To 1
            Call New ClsTbH580Access()._Insert(New ClsTbH580Data.InfoTable With {._ID_TbPrs = prs(i), ._Status_TbH580 = ClsGlobal._StateHokm._New,
                ._Type_TbH580 = ClsGlobal._TypeBazneshastegi._Bazneshastegi, ._dtEjra = "140" & (2 * i) & "/01/01", ._Name = "Ali", ._Family = "Rezaei" & (i + 1)})
        Next
        Dim t = New ClsTbH580Access().SearchView_Export(New ClsTbH580ExportView.InfoTable With {._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra, ._Start = "14010101", ._End = ""})
        Assert.Equal({"1402/01/01"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("dtEjra"))))
        Assert.Empty(TestEnv.Messages)
    End Sub

    ' The print search of debts by a person's family name gives that person's debts only.
    <Fact>
    Public Sub DebtsPrintSearchByFamilyGivesThatPersonsDebts()
        TestEnv.Fresh()
        Dim prs = TestEnv.TwoPersons()
        For Each p In prs
            Call New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = p, ._DtEjra_TbHBedehiKosor = "1402/01/01", ._Status = ClsGlobal._StateHokm._New, ._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande})
        Next
        Dim t = New ClsTbHBedehiKosorAccess()._SearchView_For_Print(New ClsTbHBedehiKosor_Print.infoTable With {._Family = "Rezaei2"})
        Assert.Equal({CStr(prs(1))}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ID_TBPrs"))))
    End Sub

    ' A temporary insurance row of a transfer file is updated and deleted in that file when the
    ' file is named.
    <Fact>
    Public Sub TempInsuranceRowOfANamedFileIsUpdatedAndDeletedThere()
        TestEnv.Fresh()
        Dim file = IO.Path.Combine(TestEnv.ProgramDir, "Transfer.kdt")
        IO.File.WriteAllBytes(file, New Byte() {})
        Dim t = ClsGlobal._TypeDataBase.Transfer
        Assert.True(New FrmUpdateDataBase()._Alter_ClsTbTempInsuranceData(t, file))
        Dim id = New ClsTbTempInsuranceAccess().Insert(New ClsTbTempInsuranceData.InfoTable With {._Code_TbTempInsurance = 1001, ._One_TbTempInsurance = 1}, t, file)
        Assert.True(New ClsTbTempInsuranceAccess().Update(New ClsTbTempInsuranceData.InfoTable With {._ID_TbTempInsurance = id, ._One_TbTempInsurance = 5}, t, file))
        Dim rows = Function() New ClsTbTempInsuranceAccess().Search_ClsTbTempInsuranceData(New ClsTbTempInsuranceData.InfoTable With {._Code_TbTempInsurance = 1001}, t, file).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("One_TbTempInsurance")))
        Assert.Equal({5}, rows())
        Assert.True(New ClsTbTempInsuranceAccess().Delete(id, t, file))
        Assert.Empty(rows())
        Assert.Empty(TestEnv.Messages)
    End Sub

    ' The arrears decree query keeps the score of an item of year 0 (no coefficient) and runs
    ' without an error.
    <Fact>
    Public Sub ArrearsDecreeQueryKeepsTheScoreOfAnItemOfYearZero()
        TestEnv.Fresh()
        For Each q In {"Insert into Tb37 (Col381, Col383, Col606, Col378, Col2130) values (1001, 1, 7, '1398/01/01', 1)",
                       "Insert into Tb77 (Col1059, Col383, Col1061, Col377, Col379, Col380, Col1193, Col2129) values (1001, 1, 7, 15, 5000, 0, 0, 1)"}
            Assert.True(New ClsDataBase With {._StrSql = q}._ExecuteData(ClsGlobal._TypeDataBase.FromTemp), q)
        Next
        Dim db As New ClsDataBase
        db._lstParameterName.Add("@ID_TbPrs")
        db._lstParameterValue.Add("1001")
        db._StrSql = ClsTbInputDetailAllHokmAccess._Create_Temp_View_Hokm_Local_For_BedehiKosor("1001", db, "1399/01/01", Nothing)
        Assert.Equal({0D}, TestEnv.Rows("Select Score From Temp_1001_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77", ClsGlobal._TypeDataBase.FromTemp).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
        Assert.Empty(TestEnv.Messages)
        ' The retirement form's decree query, on a job-right item (code 86) of year 0.
        Assert.True(New ClsDataBase With {._StrSql = "Update Tb77 Set Col377=86"}._ExecuteData(ClsGlobal._TypeDataBase.FromTemp))
        db._StrSql = New ClsTbInputDetailAllHokmAccess()._Create_Temp_View_Hokm_Local_Form580("1001", db, "13990101", "13991229")
        Assert.Equal({0D}, TestEnv.Rows("Select Score From Temp_1001_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77", ClsGlobal._TypeDataBase.FromTemp).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
        Assert.Empty(TestEnv.Messages)
    End Sub
End Class
