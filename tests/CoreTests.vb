Imports misarel.ClsGlobal

Public Class CoreTests

    Private Shared Function Db(sql As String, ParamArray nameValue() As String) As ClsDataBase
        Dim d As New ClsDataBase With {._StrSql = sql}
        For i = 0 To nameValue.Length - 1 Step 2
            d._lstParameterName.Add(nameValue(i))
            d._lstParameterValue.Add(nameValue(i + 1))
        Next
        Return d
    End Function

    ' The children's score in 1404 without the 30 percent flag: every child at 2967.
    <Fact>
    Public Sub ChildrenScore1404()
        _Add_30_Darsad_Aele_Olad_1404 = False
        Assert.Equal(4 * 2967.0, Calc_Emtiaz_Olad_Sum("1404/01/01", 4))
    End Sub

    ' ClsDataBase on a Local file: a table made by FrmUpdateDataBase, rows inserted (with their new
    ' id), updated, read (table and data set) and deleted.
    <Fact>
    Public Sub LocalDatabaseRoundTrip()
        TestEnv.Fresh(False)
        Assert.True(FrmUpdateDataBase._Alter_ClsTbHeaderHistoryModiriatData(_TypeDataBase.Local, ""))
        Const ins = "Insert Into Tb81 (Col1102,Col1098,Col1099,Col1103,Col1101,Col1100) Values (@Dt,@Prs,1,@Sn,0,1)"
        Assert.Equal(1L, Db(ins, "@Dt", "1402/01/01", "@Prs", "7", "@Sn", "10")._InsertData(_TypeDataBase.Local))
        Assert.Equal(2L, Db(ins, "@Dt", "1402/02/01", "@Prs", "7", "@Sn", "11")._InsertData(_TypeDataBase.Local))
        Assert.True(Db("Update Tb81 Set Col1101=@St Where Col1096=@Id", "@St", "3", "@Id", "2")._ExecuteData(_TypeDataBase.Local))

        Dim t = Db("Select Col1096, Col1102, Col1101 From Tb81 Where Col1098=@Prs Order By Col1096", "@Prs", "7")._ReadData(New DataTable, _TypeDataBase.Local)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("1402/02/01", t.Rows(1)("Col1102"))
        Assert.Equal(3L, CLng(t.Rows(1)("Col1101")))
        Assert.Equal(0L, CLng(t.Rows(0)("Col1101")))

        Assert.True(Db("Delete From Tb81 Where Col1096=@Id", "@Id", "1")._ExecuteDatabase(_TypeDataBase.Local))
        Dim ds = Db("Select Col1103 From Tb81")._ReadData_DataSet(New DataSet, New DataTable("Tb81"), _TypeDataBase.Local)
        Assert.Equal(1, ds.Tables("Tb81").Rows.Count)
        Assert.Equal(11L, CLng(ds.Tables("Tb81").Rows(0)(0)))
        Assert.Empty(TestEnv.Messages)
    End Sub

    ' A settings read on a file that lacks the table takes _ReadData's repair path: FrmUpdateDataBase
    ' builds Tb20 (the read itself returns no rows).
    <Fact>
    Public Sub ReadOfMissingSettingsTableBuildsIt()
        TestEnv.Fresh(False)
        Dim probe = Db("Select Col106, Col107, Col453 From Tb20")
        Assert.False(probe._ExecuteDatabase(_TypeDataBase.Local))
        Assert.Equal("", _Set_Parameter(Parameter._Mantaghe, 1001))
        Assert.True(probe._ExecuteDatabase(_TypeDataBase.Local))
    End Sub

    ' A setting is stored for a region, found for that region only, changed and removed.
    <Fact>
    Public Sub SettingIsStoredFoundChangedAndDeleted()
        TestEnv.Fresh()
        Dim acc As New ClsParameterAccess
        Dim id = acc._Insert(New ClsParameter.InfoTable With {._Type_TbPara = Parameter._NameRiasat, ._Id_TbMantaghe = 1001, ._Value_TbPara = "Karimi"})
        Assert.True(id > 0)
        Assert.Equal("Karimi", _Set_Parameter(Parameter._NameRiasat, 1001))
        Assert.Equal("", _Set_Parameter(Parameter._NameRiasat, 1002))
        Assert.Equal("", _Set_Parameter(Parameter._FamilyRiasat, 1001))
        Assert.True(acc._Update(New ClsParameter.InfoTable With {._Id_TbPara = id, ._Value_TbPara = "Rahimi"}))
        Assert.Equal("Rahimi", _Set_Parameter(Parameter._NameRiasat, 1001))
        Assert.True(acc._Delete(id))
        Assert.Equal("", _Set_Parameter(Parameter._NameRiasat, 1001))
    End Sub

    ' The users' search: its Selection picks logged-in users, the others, or all but Admin.
    <Fact>
    Public Sub UserSearchSelections()
        TestEnv.Fresh()
        Dim acc As New ClsTbUserAccess
        acc._Insert(New ClsTbUserData.InfoTable With {._Namek = "Admin", ._Pass = "a", ._ID_Group = 4})
        acc._Insert(New ClsTbUserData.InfoTable With {._Namek = "ali", ._Pass = "b", ._ID_Group = 4, ._ID_Log_TbUser = 9})
        Dim names = Function(s As ClsTbUserData._Selection) String.Join(",", acc._Search(New ClsTbUserData.InfoTable With {._ID_Group = 4, ._Selection = s}).Rows.Cast(Of DataRow).Select(Function(r) r(ClsTbUserData._Namek)))
        Assert.Equal("Admin,ali", names(ClsTbUserData._Selection._None))
        Assert.Equal("ali", names(ClsTbUserData._Selection._Logged))
        Assert.Equal("Admin", names(ClsTbUserData._Selection._NoLogged))
        Assert.Equal("ali", names(ClsTbUserData._Selection._NoAdmin))
    End Sub

    ' Persian dates: a Gregorian day as yyyy/mm/dd, and the day after a period's end as FrmStage580
    ' dates a deposit (month and year ends, the leap Esfand 30 of a year with Mod 4 = 3).
    <Fact>
    Public Sub PersianDates()
        Dim s = _Dt_Seplator
        Dim d = Function(y As String, m As String, dd As String) y & s & m & s & dd
        Assert.Equal(d("1402", "01", "01"), _Set_String_PersianDate(#3/21/2023#))
        Assert.Equal(d("1402", "10", "09"), _Set_String_PersianDate(#12/30/2023#))
        Assert.Equal(d("1402", "01", "15"), _GetDate_After_Add_Day(d("1402", "01", "10"), 5))
        Assert.Equal(d("1402", "04", "01"), _GetDate_After_Add_Day(d("1402", "03", "31"), 1))
        Assert.Equal(d("1402", "07", "01"), _GetDate_After_Add_Day(d("1402", "06", "31"), 1))
        Assert.Equal(d("1402", "08", "01"), _GetDate_After_Add_Day(d("1402", "07", "30"), 1))
        Assert.Equal(d("1403", "01", "01"), _GetDate_After_Add_Day(d("1402", "12", "29"), 1))
        Assert.Equal(d("1403", "12", "30"), _GetDate_After_Add_Day(d("1403", "12", "29"), 1))
        ' Service spans count 30-day months, both ends included; an end on 01/01 closes the year before.
        Assert.Equal(11, Calc_Per(d("1402", "03", "10"), d("1402", "03", "20")))
        Dim sal = 0, mah = 0, roz = 0
        Calc_SanavatKhedmat(d("1400", "03", "10"), d("1403", "01", "01"), sal, mah, roz)
        Assert.Equal({2, 9, 21}, {sal, mah, roz})
    End Sub

    ' Amounts in Persian words, as decrees print them.
    <Fact>
    Public Sub AmountsInWords()
        Assert.Equal("یک هزار و دویست و پنجاه", GetString_Numeric(1250))
        Assert.Equal("دو میلیون و پانصد هزار", GetString_Numeric(2500000))
        Assert.Equal("سیصد و هفده میلیون و چهل هزار و نه", GetString_Numeric(317040009))
    End Sub

    ' The minimum-pay top-up is the gap between the year's minimum and the pay.
    <Fact>
    Public Sub MinimumPayTopUp()
        Assert.Equal(9658000L, _Calc_Hadeaghal_Daryafti_Base("1402", 20000000, _Jensiat.Mard, _Taahol.Moteaahel))
        Assert.Equal(0L, _Calc_Hadeaghal_Daryafti_Base("1402", 30000000, _Jensiat.Mard, _Taahol.Moteaahel))
    End Sub

    ' Attraction allowances: a department head's managers' rate stays 0.05 under the deputy general
    ' manager's (0.88 against 0.93 in 1384 to 1386, 0.93 against 0.98 in 1387); a decree with no
    ' execution date yet sums no item and gives no attraction allowance.
    <Fact>
    Public Sub AttractionAllowances()
        Dim rate = Function(sal As Integer, post As _Post) _Calc_FogholAdeJazbModiran(sal, 10, 1000000, _Madrak_View.Bisavad, _Maghta.edari, 1, post, 0, 1, "")
        For Each sal In {1384, 1385, 1386}
            Assert.Equal(930000L, rate(sal, _Post._MoaavenModirKol))
            Assert.Equal(880000L, rate(sal, _Post._ReisEdarAmozeshVaParvaresh))
        Next
        Assert.Equal(930000L, rate(1387, _Post._ReisEdarAmozeshVaParvaresh))
        Assert.Equal(0L, _calc_Hoghogh_FogholadeJazb_Base("", New ClsTbItemHokm, 10, _Madrak_View.Bisavad, _Maghta.edari, _Post._Dabir))
    End Sub

    ' Each final-print permission has a key of its own, apart from its draft-print one.
    <Fact>
    Public Sub FinalPrintPermissionsHaveTheirOwnKeys()
        For Each p In {_AllPermission._Print_BedehiKosor_SanavatErfaghi_Estesnaii_Ok, _AllPermission._Print_HazineSafar_Ok,
                       _AllPermission._Print_PadashPaianKhedmatVaZakhireMorkhasi_Ok, _AllPermission._Print_MoafiatAzKosor_Ok,
                       _AllPermission._Print_FormAzKarOftadegi_Ok, _AllPermission._Print_BedehiKosor_SanavatErfaghi_Esarat_Ok}
            Assert.Equal(p.ToString(), GetName_AllPermission(p))
        Next
    End Sub

    ' The job allowance of the top degree (Foghe_Takhasos) takes the top rate of its year, as a
    ' doctorate does: in 1379 before Bahman 12 and from 1380 on, in a primary and a secondary section.
    <Fact>
    Public Sub TopDegreeTakesTheTopJobAllowance()
        Dim calc = Function(sal As Integer, m As _Madrak_View, maghta As _Maghta) _calc_FogholadeShoghl(sal, 5, 1, m, maghta, 10, _Post._Dabir, _Rasteh.Farhangi, 0, _Faraiand.HoghoghOMazaya, "")
        Assert.Equal(327750L, calc(1379, _Madrak_View.Foghe_Takhasos, _Maghta.motevasete))
        For Each sal In {1379, 1385}
            For Each maghta In {_Maghta.ebtedaii, _Maghta.motevasete}
                Assert.Equal(calc(sal, _Madrak_View.Doktora, maghta), calc(sal, _Madrak_View.Foghe_Takhasos, maghta))
            Next
        Next
    End Sub

    ' Settings: the travel-cost and the end-of-service bonus forms keep their serial-and-date
    ' options apart.
    <Fact>
    Public Sub TravelAndBonusSerialOptionsAreKeptApart()
        TestEnv.Fresh()
        Dim dateMax = _Date_Max
        _Date_Max = 14041229
        Dim opened = Function()
                         Dim f As New FrmAllOption
                         f.Show()
                         System.Windows.Forms.Application.DoEvents()
                         Return f
                     End Function
        Try
            Dim a = opened()
            a.Ckb_HazineSafar_Show_Sn_Dt_Form.Checked = True
            a.BtnOk.PerformClick()
            Dim b = opened()
            Assert.True(b.Ckb_HazineSafar_Show_Sn_Dt_Form.Checked)
            Assert.False(b.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Checked)
            b.Ckb_HazineSafar_Show_Sn_Dt_Form.Checked = False
            b.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Checked = True
            b.BtnOk.PerformClick()
            Dim c = opened()
            Assert.False(c.Ckb_HazineSafar_Show_Sn_Dt_Form.Checked)
            Assert.True(c.Ckb_PadashPaianKhedmatVaZakhireMorkhasi_Show_Sn_Dt_Form.Checked)
            c.Close()
            Assert.Empty(TestEnv.Messages)
        Finally
            _Date_Max = dateMax
        End Try
    End Sub
End Class
