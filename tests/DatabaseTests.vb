Public Class DatabaseTests

    ' BtnUpdate's job: FrmUpdateDataBase builds every table on a new empty Local database.
    <Fact>
    Public Sub UpdateBuildsTheTablesOnAnEmptyLocalDatabase()
        TestEnv.Fresh()
        For Each t In {"Tb17", "Tb20", "Tb22", "Tb21", "Tb37", "Tb77", "Tb58", "Tb_Eblagh", "Tb102"}
            Assert.NotNull(TestEnv.Rows("Select count(*) From " & t))
        Next
    End Sub

    ' An update step called with its default type (None), as FrmLicenseKey's site-licence update
    ' calls Tb115's, builds its missing table on the current Local database with its key column,
    ' and the next update walks the columns without an error; that second update keeps the counts
    ' of dependants of Tb120 and of children of Tb122 numbers.
    <Fact>
    Public Sub UpdateStepsCalledWithNoneCreateTheKeyColumns()
        TestEnv.Fresh(False)
        Dim f As New FrmUpdateDataBase
        For Each s In New Dictionary(Of String, Func(Of Boolean)) From {
            {"Select Col2005 From Tb86", Function() f._Alter_ClsTbXCityData()},
            {"Select Col2017 From Tb89", Function() f._Alter_ClsTbXDEGREEData()},
            {"Select Col2029 From Tb92", Function() f._Alter_ClsTbXHokmTypeData()},
            {"Select Col2039 From Tb95", Function() f._Alter_ClsTbXIsarData()},
            {"Select Col2050 From Tb97", Function() f._Alter_ClsTbXLawData()},
            {"Select Col2079 From Tb104", Function() f._Alter_ClsTbXProvData()},
            {"Select Col2091 From Tb107", Function() f._Alter_ClsTbXRotbehData()},
            {"Select Col2100 From Tb109", Function() f._Alter_ClsTbXSortData()},
            {"Select Col2386 From Tb120", Function() FrmUpdateDataBase._Alter_ClsTbHHazineSafarTransferData()},
            {"Select Col2433 From Tb122", Function() FrmUpdateDataBase._Alter_ClsTbHFormAzKarOftadegiData()},
            {"Select Col2361 From Tb118", Function() f._Alter_ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData()},
            {"Select Col2413 From Tb121", Function() f._Alter_ClsTbItemHokmHazineSafarTransferData()},
            {"Select Col2478 From Tb123", Function() f._Alter_ClsTbItemHokmFormAzKarOftadegiData()},
            {"Select Col372 From Tb35", Function() f._Alter_ClsTbItemHokm()},
            {"Select Col1502 From Tb05", Function() f._Alter_ClsTbDetailHokm580data()},
            {"Select Col694 From Tb62", Function() f._Alter_ClsTbHokmBazneshastegiConfirmed_ForForm580Data()},
            {"Select Col1194 From Tb83", Function() f._Alter_ClsTbHokmBazneshastegiConfirmed_FullItemData()},
            {"Select Col705 From Tb63", Function() f._Alter_ClsTbItemHokmBazneshastegiTempData()},
            {"Select Col715 From Tb64", Function() f._Alter_ClsTbSavabegh502Data()},
            {"Select Col2369 From Tb119", Function() FrmUpdateDataBase._Alter_ClsTbSavabeghForCalcPadashPaianKhedmat()},
            {"Select Col2176 From Tb115", Function() FrmUpdateDataBase._Alter_ClsTbEncryptDecryptData(ClsGlobal._TypeDataBase.None, "")},
            {"Select Col043 From Tb04", Function() FrmUpdateDataBase._Alter_ClsTbUserErfaghiSetData()},
            {"Select Col170 From Tb22", Function() FrmUpdateDataBase._Alter_ClsPrs()},
            {"Select Col727 From Tb65", Function() f._Alter_ClsTbHdrReport()}}
            Assert.True(s.Value.Invoke(), s.Key & " " & String.Join(" | ", TestEnv.Messages))
            Assert.True(New ClsDataBase With {._StrSql = s.Key}._ExecuteDatabase(), s.Key)
            Assert.True(s.Value.Invoke(), s.Key & " " & String.Join(" | ", TestEnv.Messages))
            Assert.True(New ClsDataBase With {._StrSql = s.Key}._ExecuteDatabase(), s.Key)
        Next
        Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb120 (Col2399) Values (3)"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        Assert.Equal({1L}, TestEnv.Rows("Select Col2386 From Tb120 Where Col2399 < 10").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
        Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb122 (Col2446) Values (3)"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        Assert.Equal({1L}, TestEnv.Rows("Select Col2433 From Tb122 Where Col2446 < 10").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
        Assert.Empty(TestEnv.Messages)
    End Sub

    ' Updating a database that already holds a decree keeps the decree's score (Col849 of Tb21).
    <Fact>
    Public Sub UpdateKeepsTheScoreOfAStoredDecree()
        TestEnv.Fresh()
        Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb21 (Col813,Col878,Col849) Values (1,1,12)"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        Assert.True(FrmUpdateDataBase._Alter_ClsHokm(ClsGlobal._TypeDataBase.Local, ""), String.Join(" | ", TestEnv.Messages))
        Assert.Equal(12.0, CDbl(TestEnv.Rows("Select Col849 From Tb21").Rows(0)(0)))
    End Sub

    ' Updating keeps one unapproved 580 form of a person (status empty, 0, 5 or 6): the newest.
    <Fact>
    Public Sub UpdateKeepsOneUnapprovedFormPerPerson()
        TestEnv.Fresh()
        For Each st In {0, 5}
            Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb69 (Col746,Col798,Col747,Col769) Values (7," & st & ",'1402/01/01','1402/01/01')"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        Next
        Assert.True(FrmUpdateDataBase._Alter_ClsTbH580(ClsGlobal._TypeDataBase.Local, ""), String.Join(" | ", TestEnv.Messages))
        Assert.Equal(1, TestEnv.Rows("Select Col744 From Tb69 Where Col746 = 7").Rows.Count)
    End Sub

    ' An update that finds the version stored twice for the region leaves it stored once, so the
    ' next start does not update again.
    <Fact>
    Public Sub UpdateKeepsTheVersionFoundTwice()
        TestEnv.Fresh()
        Dim info = Function() New ClsParameter.InfoTable With {._Type_TbPara = 39, ._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe)}
        Call New ClsParameterAccess()._Insert(info(), ClsGlobal._TypeDataBase.None, "")
        Assert.Equal(2, New ClsParameterAccess()._Search(info(), ClsGlobal._TypeDataBase.None, "").Rows.Count)
        Assert.True(FrmLog._UpdateDataBase(True), String.Join(" | ", TestEnv.Messages))
        Assert.Equal(1, New ClsParameterAccess()._Search(info(), ClsGlobal._TypeDataBase.None, "").Rows.Count)
    End Sub

    ' The update keeps one row of a shared setting that has no owner (type 29 here): the
    ' clean-up of repeated settings matches the rows of no owner with each other.
    <Fact>
    Public Sub UpdateKeepsASharedSettingWithoutOwner()
        TestEnv.Fresh()
        Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb20 (Col453,Col106,Col107) Values (1,29,'1')"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        FrmUpdateDataBase._Alter_ClsTbParameter(ClsGlobal._TypeDataBase.Local)
        Assert.Equal(1, TestEnv.Rows("Select Col108 From Tb20 Where Col106=29 And Col1179 is null").Rows.Count)
    End Sub

    ' The update of the debt headers (Tb32) reads dates it cannot split as the default date, and
    ' gives a header without a region the current one.
    <Fact>
    Public Sub UpdateRepairsDebtHeaderDatesAndRegion()
        TestEnv.Fresh()
        Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb32 (Col305,Col941,Col307,Col308) Values (1,'x','1390/051','x')"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        Assert.True(FrmUpdateDataBase._Alter_ClsTbHBedehiKosorData(ClsGlobal._TypeDataBase.Local), String.Join(" | ", TestEnv.Messages))
        Dim r = TestEnv.Rows("Select Col941, Col307, Col308, Col2287 From Tb32 Where Col305=1").Rows(0)
        Assert.Equal({"1388/01/01", "1388/01/01", "1388/01/01", CInt(ClsGlobal._CurrentMantaghe).ToString()}, r.ItemArray.Select(Function(x) x.ToString()))
    End Sub

    ' Preparing by payment code copies a received decree (Tb37 with its item 86 in Tb77) into the
    ' confirmed decrees (Tb62), its grade too, although a stored decree of person 1, serial 23
    ' writes the same digits as this one of person 12, serial 3.
    <Fact>
    Public Sub PaymentCodePreparationCopiesAReceivedDecree()
        TestEnv.Fresh()
        For Each q In {"Insert Into Tb62 (Col674,Col695) Values (1,23)",
                       "Insert Into Tb37 (Col383,Col381,Col606,Col378,Col962) Values (5,12,3,'1402/01/01',4)",
                       "Insert Into Tb77 (Col383,Col1059,Col1061,Col377,Col379) Values (5,12,3,86,700)"}
            Assert.True(New ClsDataBase With {._StrSql = q}._ExecuteData(ClsGlobal._TypeDataBase.FromTemp), q)
        Next
        ' The first step of FrmPrepaeAhkam's payment-code run.
        Assert.True(New ClsTbHokmBazneshastegiConfirmedAccess()._Update_Item(ClsGlobal._TypeDataBase.None, ""), String.Join(" | ", TestEnv.Messages))
        Assert.Equal({"4/700"}, TestEnv.Rows("Select Col959, Col681 From Tb62 Where Col674=12 And Col695=3", ClsGlobal._TypeDataBase.FromTemp).Rows.Cast(Of DataRow).Select(Function(r) r(0) & "/" & r(1)))
    End Sub

    ' The update gives a setting without owner the Admin user of the software (Tb17) as owner.
    <Fact>
    Public Sub UpdateGivesASettingWithoutOwnerTheAdmin()
        TestEnv.Fresh()
        Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb17 (Col87,Col91) Values ('Admin',4)"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        Dim admin = TestEnv.Rows("Select Col86 From Tb17 Where Col87='Admin'").Rows(0)(0).ToString()
        Assert.True(New ClsDataBase With {._StrSql = "Insert Into Tb20 (Col453,Col106,Col107) Values (1,300,'1')"}._ExecuteData(ClsGlobal._TypeDataBase.Local))
        FrmUpdateDataBase._Alter_ClsTbParameter(ClsGlobal._TypeDataBase.Local)
        Assert.Equal({admin}, TestEnv.Rows("Select Col1179 From Tb20 Where Col106=300").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
    End Sub

    ' An update of a received file (Receive) builds its decree items table (Tb35) with the key
    ' column, and the next update of that file walks the columns without an error.
    <Fact>
    Public Sub UpdateOfAReceivedFileKeepsTheItemKey()
        TestEnv.Fresh(False)
        Dim p = IO.Path.Combine(IO.Path.GetTempPath(), "Received.kdb")
        IO.File.WriteAllBytes(p, New Byte() {})
        Dim f As New FrmUpdateDataBase
        For Each i In {1, 2}
            Assert.True(f._Alter_ClsTbItemHokm(ClsGlobal._TypeDataBase.Receive, p), String.Join(" | ", TestEnv.Messages))
            Assert.True(New ClsDataBase With {._StrSql = "Select Col372 From Tb35"}._ExecuteDatabase(ClsGlobal._TypeDataBase.Receive, p), "run " & i)
        Next
    End Sub
End Class
