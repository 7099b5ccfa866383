''' <summary>
''' A DataTable named "HokmRowHamahangs" with sixteen fixed text columns, paired with a shared
''' builder for the column list of an SQL SELECT over HokmHamahangs rows. The constructor builds the
''' schema, and the public constants give callers the same column names for reading rows.
''' _GetSqlCommand returns only the comma-separated select list, with no SELECT, FROM or WHERE, so
''' the caller must supply a FROM clause with the table names the chosen Selection refers to.
''' InfoTable is a plain typed holder for one row's values, and the Selection enum picks which
''' select list is produced.
''' </summary>
Public Class HokmRowHamahangsView
    Inherits DataTable

   

    ''' <summary>
    ''' Each constant is used both as a column name in _BuildTable and as the key callers use to
    ''' read those columns, so renaming one changes the schema and every lookup together.
    ''' </summary>
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _CodePayID As String = "CodePayID"
    Public Const _FirstPayment As String = "FirstPayment"
    Public Const _Score As String = "Score"
    Public Const _StartDate As String = "StartDate"
    Public Const _EndDate As String = "EndDate"
    Public Const _EmployeeServiceType As String = "EmployeeServiceType"
    Public Const _RasteType As String = "RasteType"
    Public Const _IsargarType As String = "IsargarType"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _Tabageh As String = "Tabageh"
    Public Const _ActionType As String = "ActionType"
    Public Const _SazPostCode As String = "SazPostCode"
    Public Const _RotbehShoghliHerfe As String = "RotbehShoghliHerfe"
    Public Const _EducationMajorDescription As String = "EducationMajorDescription"
    

    ''' <summary>
    ''' The schema is built here, so a new instance is ready to fill with no further call.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub


    ''' <summary>
    ''' Sets the table name and adds one column per constant. Calling it a second time on the same
    ''' instance makes DataColumnCollection.Add throw DuplicateNameException on the first repeated
    ''' name.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = "HokmRowHamahangsView"

        ' Columns.Add with only a name creates a String column, so every value is held as text
        ' here even where InfoTable uses Int64 or Double.
        Columns.Add(_EmpID)
        Columns.Add(_Serial)
        Columns.Add(_CodePayID)
        Columns.Add(_FirstPayment)
        Columns.Add(_Score)
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        Columns.Add(_EmployeeServiceType)
        Columns.Add(_RasteType)
        Columns.Add(_IsargarType)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_Tabageh)
        Columns.Add(_ActionType)
        Columns.Add(_SazPostCode)
        Columns.Add(_RotbehShoghliHerfe)
        Columns.Add(_EducationMajorDescription)
    End Sub

    ''' <summary>
    ''' Builds the select list for the requested shape, with each expression separated by a comma.
    ''' _not_view matters only for Selection._None. Nothing in the result is parameterised, so the
    ''' text is concatenated into the caller's query as is.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _var_Selection As Selection, Optional ByVal _not_view As Boolean = False) As String
        Dim _sqlCommand As String = String.Empty
        ' There is no Case Else, so any value outside the three listed cases, for example a cast
        ' of 2, returns String.Empty.
        Select Case _var_Selection
            Case Selection._BedehiKosor_All
                _sqlCommand = "HokmHamahangs.Serial,"
                _sqlCommand &= "HokmHamahangs.EmpID,"
                _sqlCommand &= "HokmHamahangs.SazPostCode ,"
                _sqlCommand &= " ( select Description from  SazPosts where SazPostCode = HokmHamahangs.SazPostCode) as SazPostDescription,"
                ' This scalar subquery has no FROM and reads the outer row's RotbeKarshenas: 12
                ' yields 4, while 10 fails the IN test, returns no row and so becomes NULL.
                _sqlCommand &= " ( Select RotbeKarshenas - 8 where "
                _sqlCommand &= "RotbeKarshenas In ( 11,12,13))as RotbehShoghli,"
                ' These three expressions are constants, so every row gets 0 for them whatever the
                ' source row holds.
                _sqlCommand &= " 0 as RotbehShoghliHerfe,"
                _sqlCommand &= " 0 as Rotbe,"
                _sqlCommand &= " 0 as Rank,"
                ' Gorooh is aliased to Tabageh and the mapped rank to RotbehShoghli, which matches
                ' the table's column constants for this shape.
                _sqlCommand &= "HokmHamahangs.Gorooh as Tabageh,"
                _sqlCommand &= "HokmHamahangs.StartDate,"
                _sqlCommand &= "HokmHamahangs.HokmNo,"
                _sqlCommand &= "HokmHamahangs.HokmDate as IssueDate,"
                _sqlCommand &= "HokmHamahangs.RastehType,"
                _sqlCommand &= "HokmHamahangs.EmployeeServiceType,"
                _sqlCommand &= "HokmHamahangs.IsargarType,"
                ' The stored value is shifted down by 83, so a stored 85 comes out as 2. The _None
                ' case returns the value without this shift.
                _sqlCommand &= "HokmHamahangs.EducationDocCode - 83 as EducationDocCode,"
                _sqlCommand &= "HokmHamahangs.MarriageStatus,"
                _sqlCommand &= "HokmHamahangs.MainJobBranchCode,"
                _sqlCommand &= " ( select Description from  JobBranchs where JobBranchCode = HokmHamahangs.MainJobBranchCode) as MainJobBranchDescription ,"
                _sqlCommand &= "HokmHamahangs.EducationMajorCode,"
                ' EducationMajorCode is unqualified here, so it resolves to the outer
                ' HokmHamahangs column unless Majors has a column of the same name.
                _sqlCommand &= "( select [Description] From Majors where MajorCode = EducationMajorCode ) as EducationMajorDescription,"
                _sqlCommand &= "HokmHamahangs.EventCode"

            ' Same source columns as _BedehiKosor_All, but the original names are kept
            ' (RotbeKarshenas, Gorooh, HokmDate). There are no constant zero columns and no
            ' description lookups for job branch or major.
            Case Selection._Hokm
                _sqlCommand = "HokmHamahangs.Serial,"
                _sqlCommand &= "HokmHamahangs.EmpID,"
                _sqlCommand &= "HokmHamahangs.SazPostCode ,"
                _sqlCommand &= " ( select Description from  SazPosts where SazPostCode = HokmHamahangs.SazPostCode) as SazPostDescription,"
                _sqlCommand &= " ( Select RotbeKarshenas - 8 where "
                _sqlCommand &= "RotbeKarshenas In ( 11,12,13))as RotbeKarshenas,"
                _sqlCommand &= "HokmHamahangs.Gorooh,"
                _sqlCommand &= "HokmHamahangs.StartDate,"
                _sqlCommand &= "HokmHamahangs.HokmNo,"
                _sqlCommand &= "HokmHamahangs.HokmDate,"
                _sqlCommand &= "HokmHamahangs.RastehType,"
                _sqlCommand &= "HokmHamahangs.EmployeeServiceType,"
                _sqlCommand &= "HokmHamahangs.IsargarType,"
                _sqlCommand &= "HokmHamahangs.EducationDocCode - 83 as EducationDocCode,"
                _sqlCommand &= "HokmHamahangs.MarriageStatus,"
                _sqlCommand &= "HokmHamahangs.MainJobBranchCode,"
                _sqlCommand &= "HokmHamahangs.EducationMajorCode,"
                _sqlCommand &= "HokmHamahangs.EventCode"


            ' Each field is taken from HokmHamahangs suffixed with SelectedDataBase, falling back
            ' to the table suffixed with that value plus one. When it is 3, Serial reads
            ' COALESCE(HokmHamahangs3.Serial, HokmHamahangs4.Serial), so the caller's FROM must
            ' expose both names.
            Case Selection._None
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".Serial,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".Serial ) as Serial,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".EmpID,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".EmpID ) as EmpID,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".SazPostCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".SazPostCode )  as SazPostCode ,"
                ' The lookup key is the same COALESCE as the SazPostCode column, so the
                ' description always belongs to the code shown in the row.
                _sqlCommand &= " ( select Description from  SazPosts where  SazPostCode= "
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".SazPostCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".SazPostCode ))  as SazPostDescription ,"

                ' Unlike the other two shapes, RotbeKarshenas is returned without the minus-8
                ' mapping and EducationDocCode without the minus-83 shift.
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".RotbeKarshenas,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".RotbeKarshenas ) as RotbeKarshenas,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".Gorooh,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".Gorooh ) as Gorooh,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".StartDate,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".StartDate ) as StartDate,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".HokmNo,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".HokmNo ) as HokmNo,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".HokmDate,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".HokmDate ) as HokmDate,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".RastehType,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".RastehType ) as RastehType,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".EmployeeServiceType,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".EmployeeServiceType ) as EmployeeServiceType,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".IsargarType,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".IsargarType ) as IsargarType,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".EducationDocCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".EducationDocCode ) as EducationDocCode,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".MarriageStatus,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".MarriageStatus ) as MarriageStatus,"
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".MainJobBranchCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".MainJobBranchCode )  as MainJobBranchCode ,"
                _sqlCommand &= " ( select Description from  JobBranchs where JobBranchCode = "
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".MainJobBranchCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".MainJobBranchCode ))  as MainJobBranchDescription ,"

                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".EducationMajorCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".EducationMajorCode  )  as EducationMajorCode ,"
                _sqlCommand &= " ( select Description from  Majors where MajorCode = "
                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".EducationMajorCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".EducationMajorCode ))  as EducationMajorDescription ,"


                _sqlCommand &= " COALESCE( HokmHamahangs" & DataBaseBridge.SelectedDataBase & ".EventCode,"
                _sqlCommand &= "HokmHamahangs" & (DataBaseBridge.SelectedDataBase + 1) & ".EventCode  )  as EventCode ,"
                ' In view mode, three payment columns are appended from HokmRowHamahangs, so that
                ' table must also appear in the caller's FROM. FiOld is always NULL.
                If Not _not_view Then
                    _sqlCommand &= "HokmRowHamahangs.CodePayID As CodePardakht,"
                    _sqlCommand &= " NULL As FiOld,"
                    _sqlCommand &= "HokmRowHamahangs.FirstPayment As FiNew"

                Else
                    ' Without the payment columns, the list ends in " ," after EventCode. Removing
                    ' the last two characters drops that space and comma, so the result ends at
                    ' "as EventCode".
                    _sqlCommand = _sqlCommand.Remove(_sqlCommand.Length - 2, 2)

                End If

        End Select
        Return _sqlCommand
    End Function

    ''' <summary>
    ''' A typed holder for one row, with integers as Int64 and Score as Double, all defaulting to 0.
    ''' It has fields for fifteen of the table's columns; EducationMajorDescription has no field.
    ''' </summary>
    Public Class InfoTable
        Public _EmpID As Int64 = 0
        Public _Serial As Int64 = 0
        Public _CodePayID As Int64 = 0
        Public _FirstPayment As Int64 = 0
        Public _Score As Double = 0
        Public _StartDate As Int64 = 0
        Public _EndDate As Int64 = 0
        Public _EmployeeServiceType As Int64 = 0
        Public _RasteType As Int64 = 0
        Public _IsargarType As Int64 = 0
        Public _RotbehShoghli As Int64 = 0
        Public _Tabageh As Int64 = 0
        Public _ActionType As Int64 = 0
        Public _SazPostCode As Int64 = 0
        Public _RotbehShoghliHerfe As Int64 = 0
    End Class

    ''' <summary>
    ''' The values are 0, 1 and 3, and _GetSqlCommand handles only these three. Any other integer
    ''' cast to Selection yields an empty select list.
    ''' </summary>
    Public Enum Selection
        _None = 0
        _Hokm = 1
        _BedehiKosor_All = 3
    End Enum
End Class
