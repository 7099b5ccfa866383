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
End Class
