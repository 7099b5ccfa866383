Public Class DatabaseTests

    ' BtnUpdate's job: FrmUpdateDataBase builds every table on a new empty Local database.
    <Fact>
    Public Sub UpdateBuildsTheTablesOnAnEmptyLocalDatabase()
        TestEnv.Fresh()
        For Each t In {"Tb17", "Tb20", "Tb22", "Tb21", "Tb37", "Tb77", "Tb58", "Tb_Eblagh", "Tb102"}
            Assert.NotNull(TestEnv.Rows("Select count(*) From " & t))
        Next
    End Sub
End Class
