''' <summary>
''' Describes a 21-column String DataTable and the matching column list that fills it from a source
''' aliased Tb64. The constructor calls BuildTable, and the shared _GetSqlCommand returns only the
''' column list for the caller's own query. Both branches emit the same aliases in the same order as
''' the columns added in BuildTable, so either result lines up with this table by name and by
''' position. Thirteen of the aliases are literals rather than source columns, so they always load
''' as 0 or as an empty string.
''' </summary>
Public Class ClsTbSavabegh502View
    Inherits DataTable
    Public Const TablesName As String = "ShortHistoryEmployeesView"
    ''' <summary>
    ''' This is the only column name exposed as a constant. BuildTable uses it, but both SQL
    ''' branches repeat the same text as a literal alias, so all three places must be changed
    ''' together.
    ''' </summary>
    Public Const _SazPostDescription As String = "SazPostDescription"
    Public Sub New()

        Call BuildTable()

    End Sub

    Public Sub BuildTable()
        TableName = TablesName
        ' Every column is added without a type and holds String values, including those that the
        ' query fills with the literal 0.
        Columns.Add("EmpID")
        Columns.Add("Serial")
        Columns.Add("EmployeeType")
        Columns.Add("EventCode")
        Columns.Add("SazPostCode")
        Columns.Add("Area")
        Columns.Add("OstanCode")
        Columns.Add("RegionType")
        Columns.Add("StartDate")
        Columns.Add("EndDate")
        Columns.Add("HokmDate")
        Columns.Add("HokmNo")
        Columns.Add("Year")
        Columns.Add("Month")
        Columns.Add("Day")
        Columns.Add("JobBranchCode")
        Columns.Add("Rasteh")
        Columns.Add("Type")
        Columns.Add("DateAction")
        Columns.Add("HashCode")
        Columns.Add(_SazPostDescription)
    End Sub
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Sql As String = String.Empty
        ' The last item of each branch has no trailing comma. A value that matches neither case
        ' returns an empty string.
        Select Case _Var_Type_Value_Return_Select

            Case _Type_Value_Return._Select_Source_By_Caption
                _Sql &= "Tb64.Col720 as EmpID,"
                ' Literal placeholders keep the list at 21 items so positions stay aligned with
                ' BuildTable. For example, Serial is always 0 whichever branch runs.
                _Sql &= " 0 as Serial,"
                _Sql &= "Tb64.Col1079  as EmployeeType,"
                _Sql &= "Tb64.Col721 as EventCode,"
                _Sql &= " 0 as SazPostCode,"
                _Sql &= " 0 as Area,"
                _Sql &= " 0 as OstanCode,"
                _Sql &= " 0 as RegionType,"
                _Sql &= "Tb64.Col712 as StartDate,"
                _Sql &= "Tb64.Col716 as EndDate,"
                _Sql &= " 0 as HokmDate,"
                _Sql &= " 0 as HokmNo,"
                _Sql &= "Tb64.Col714 as Year,"
                _Sql &= "Tb64.Col717 as Month,"
                _Sql &= "Tb64.Col718 as Day,"
                _Sql &= " 0 as JobBranchCode,"
                _Sql &= " 0 as Rasteh,"
                _Sql &= " 0 as Type,"
                _Sql &= " 0 as DateAction,"
                _Sql &= " 0 as HashCode,"
                _Sql &= "'' as SazPostDescription"
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' Source columns go through _GetString_DecryptByPassPhrase with the alias as the
                ' second argument. The comma is appended after the helper's text, while the
                ' literal items carry their own comma.
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col720", "EmpID", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= " 0 as Serial,"
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col1079", "EmployeeType", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col721", "EventCode", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= " 0 as SazPostCode,"
                _Sql &= " 0 as Area,"
                _Sql &= " 0 as OstanCode,"
                _Sql &= " 0 as RegionType,"
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col712", "StartDate", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col716", "EndDate", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= " 0 as HokmDate,"
                _Sql &= " 0 as HokmNo,"
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col714", "Year", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col717", "Month", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase("Tb64.Col718", "Day", _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= " 0 as JobBranchCode,"
                _Sql &= " 0 as Rasteh,"
                _Sql &= " 0 as Type,"
                _Sql &= " 0 as DateAction,"
                _Sql &= " 0 as HashCode,"
                _Sql &= "'' as SazPostDescription"
        End Select
        Return _Sql
    End Function
    Public Class InfoTable
        Public _EmpID As Long = 0
        Public _Serial As Long = 0
        Public _EmployeeType As Long = 0
        Public _EventCode As Long = 0
        Public _SazPostCode As Long = 0
        ''' <summary>
        ''' _Area and _HokmNo are the only String fields. The other values are Long and start at 0.
        ''' </summary>
        Public _Area As String = String.Empty
        Public _OstanCode As Long = 0
        Public _RegionType As Long = 0
        Public _StartDate As Long = 0
        Public _EndDate As Long = 0
        Public _HokmDate As Long = 0
        Public _HokmNo As String = String.Empty
        Public _Year As Long = 0
        Public _Month As Long = 0
        Public _Day As Long = 0
        Public _JobBranchCode As Long = 0
        Public _Rasteh As Long = 0
        Public _Type As Long = 0
        Public _DateAction As Long = 0
        Public _HashCode As Long = 0

        ''' <summary>
        ''' Only EmpID and Serial have change flags, and both start as _Updated._No.
        ''' </summary>
        Public _Update_EmpID As _Updated = _Updated._No
        Public _Update_Serial As _Updated = _Updated._No
    End Class
End Class
