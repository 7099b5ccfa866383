''' <summary>
''' Names the columns of table Tb04 twice, as logical names and as physical Col039–Col044 names, and
''' builds a DataTable with one column per logical name, each typed String because Columns.Add gets
''' only a name. _AddColumns maps a logical name to its physical name and returns Nothing for
''' anything else. _GetSqlCommand returns a comma-separated column list: for _State._insert, the
''' physical columns except Col043; for any other state, including the default _None, all six
''' physical columns aliased back to logical names, so results line up with the DataTable columns by
''' name. InfoTable holds one row's values plus _Updated flags that start at _No.
''' </summary>
Public Class ClsTbUserErfaghiSetData
    Inherits DataTable
    Public Const _TablesName As String = "Tb04"
    '*****************************************
    Public Const _Days_TbUserErfaghiSet As String = "Days_TbUserErfaghiSet"
    Public Const _Months_TbUserErfaghiSet As String = "Months_TbUserErfaghiSet"
    Public Const _Years_TbUserErfaghiSet As String = "Years_TbUserErfaghiSet"
    '****************************************
    Public Const _Id_TbPrs As String = "Id_TbPrs"
    '*****************************************
    Public Const _ID_TbUserErfaghiSet As String = "ID_TbUserErfaghiSet"
    Public Const _ID_TbUser As String = "ID_TbUser"
    '*****************************************
    Public Const _Col_Days_TbUserErfaghiSet As String = "Col039"
    Public Const _Col_Months_TbUserErfaghiSet As String = "Col040"
    Public Const _Col_Years_TbUserErfaghiSet As String = "Col041"
    '*****************************************
    Public Const _Col_Id_TbPrs As String = "Col042"
    '*****************************************
    Public Const _Col_ID_TbUserErfaghiSet As String = "Col043"
    Public Const _Col_ID_TbUser As String = "Col044"
    '*****************************************
    Public Class InfoTable
        Public _Days_TbUserErfaghiSet As Integer = 0
        Public _Months_TbUserErfaghiSet As Integer = 0
        Public _Years_TbUserErfaghiSet As Integer = 0

        Public _Id_TbPrs As Int64 = 0

        Public _ID_TbUserErfaghiSet As Int64 = 0
        Public _ID_TbUser As Int64 = 0

        Public _selection As _Selection = _Selection._By_Prs
        Public _Update_Days_TbUserErfaghiSet As _Updated = _Updated._No
        Public _Update_Months_TbUserErfaghiSet As _Updated = _Updated._No
        Public _Update_Years_TbUserErfaghiSet As _Updated = _Updated._No
    End Class
    Public Sub New()
        Call _BuildTable()
    End Sub

    Public Sub _BuildTable()
        TableName = _TablesName

        Columns.Add(_Days_TbUserErfaghiSet)
        Columns.Add(_Months_TbUserErfaghiSet)
        Columns.Add(_Years_TbUserErfaghiSet)

        Columns.Add(_Id_TbPrs)

        Columns.Add(_ID_TbUserErfaghiSet)
        Columns.Add(_ID_TbUser)
    End Sub
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _Days_TbUserErfaghiSet
                Return _Col_Days_TbUserErfaghiSet
            Case _ID_TbUserErfaghiSet
                Return _Col_ID_TbUserErfaghiSet
            Case _Id_TbPrs
                Return _Col_Id_TbPrs
            Case _Months_TbUserErfaghiSet
                Return _Col_Months_TbUserErfaghiSet
            Case _Years_TbUserErfaghiSet
                Return _Col_Years_TbUserErfaghiSet
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case Else
                Return Nothing
        End Select
    End Function
    Public Shared Function _GetSqlCommand(Optional ByVal _Var_index As _State = _State._None) As String
        Dim _ObjStrSql As String = String.Empty
        Select Case _Var_index
            Case _State._insert
                _ObjStrSql &= "Col039,"
                _ObjStrSql &= "Col040,"
                _ObjStrSql &= "Col041,"
                _ObjStrSql &= "Col044,"
                _ObjStrSql &= _Col_Id_TbPrs
            Case Else
                _ObjStrSql &= "Tb04.Col039 as Days_TbUserErfaghiSet,"
                _ObjStrSql &= "Tb04.Col040 as Months_TbUserErfaghiSet,"
                _ObjStrSql &= "Tb04.Col041 as Years_TbUserErfaghiSet,"

                _ObjStrSql &= "Tb04.Col042 as Id_TbPrs,"

                _ObjStrSql &= "Tb04.Col044 as ID_TbUser,"
                _ObjStrSql &= "Tb04.Col043 as ID_TbUserErfaghiSet"
        End Select
        Return _ObjStrSql
    End Function

End Class
