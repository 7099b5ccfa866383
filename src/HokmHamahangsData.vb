''' <summary>
''' Defines an in-memory DataTable named HokmHamahangs whose columns, length caps and SQL select
''' list are all keyed by one set of string constants. The constructor calls BuildTable, which names
''' the table and adds one column per constant in a fixed order. GetSqlCommand emits a select list
''' in that same order, with each alias equal to the column name, so query results line up by name
''' and by ordinal with the columns built here. GetMaxLength and Get_ColumnName are shared lookups
''' that switch on those constants, returning a length cap or echoing back a known name. The nested
''' InfoTable class carries one typed public field per column name, and nothing in this class moves
''' values between it and the table. Adding or renaming a column means changing the constants,
''' BuildTable, both lookups, the select list and InfoTable together.
''' </summary>
Public Class HokmHamahangsData
    Inherits System.Data.DataTable

    ''' <summary>
    ''' The name BuildTable gives the table; the same text is hard-coded as the qualifier on every
    ''' entry in GetSqlCommand, so renaming one without the other makes the table's name and the
    ''' queried table differ.
    ''' </summary>
    Public Const _TablesName As String = "HokmHamahangs"
    ''' <summary>
    ''' Each unprefixed constant is used as the DataColumn name in BuildTable and as a Case label in
    ''' GetMaxLength and Get_ColumnName; InfoTable reuses the same identifiers for its fields.
    ''' </summary>
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _EventCode As String = "EventCode"
    Public Const _RegionCode As String = "RegionCode"
    Public Const _EmployeeServiceType As String = "EmployeeServiceType"
    Public Const _HokmTypeCode As String = "HokmTypeCode"
    Public Const _HokmNo As String = "HokmNo"
    Public Const _HokmDate As String = "HokmDate"
    Public Const _IssueDate As String = "IssueDate"
    Public Const _StartDate As String = "StartDate"
    Public Const _EndDate As String = "EndDate"
    Public Const _ActionDate As String = "ActionDate"
    Public Const _MamorRegion As String = "MamorRegion"
    Public Const _OrganRegion As String = "OrganRegion"
    Public Const _SalaryStatus As String = "SalaryStatus"
    Public Const _ZaribSanavati As String = "ZaribSanavati"
    Public Const _Gorooh As String = "Gorooh"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _JustificationNo As String = "JustificationNo"
    Public Const _JustificationDate As String = "JustificationDate"
    Public Const _EducationalPostCode As String = "EducationalPostCode"
    Public Const _ShPost As String = "ShPost"
    Public Const _EducationalJobBranch As String = "EducationalJobBranch"
    Public Const _RastehType As String = "RastehType"
    Public Const _MeritGroupDate As String = "MeritGroupDate"
    Public Const _SazPostCode As String = "SazPostCode"
    Public Const _EvaluationGroup As String = "EvaluationGroup"
    Public Const _MahaleKhedmat As String = "MahaleKhedmat"
    Public Const _Consider As String = "Consider"
    Public Const _YearBaz As String = "YearBaz"
    Public Const _MonthBaz As String = "MonthBaz"
    Public Const _DayBaz As String = "DayBaz"
    Public Const _YearGov As String = "YearGov"
    Public Const _MonthGov As String = "MonthGov"
    Public Const _DayGov As String = "DayGov"
    Public Const _YearExp As String = "YearExp"
    Public Const _MonthExp As String = "MonthExp"
    Public Const _DayExp As String = "DayExp"
    Public Const _PostNo As String = "PostNo"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _MarriageStatus As String = "MarriageStatus"
    Public Const _UserCode As String = "UserCode"
    Public Const _EducationDocCode As String = "EducationDocCode"
    Public Const _MainJobBranchCode As String = "MainJobBranchCode"
    Public Const _CancelEvent As String = "CancelEvent"
    Public Const _Time As String = "Time"
    Public Const _TashvighiGroup As String = "TashvighiGroup"
    Public Const _AdjustEvent As String = "AdjustEvent"
    Public Const _EducationMajorCode As String = "EducationMajorCode"
    Public Const _Movement As String = "Movement"
    Public Const _ScientificLevelRank As String = "ScientificLevelRank"
    Public Const _ScientificLevelBase As String = "ScientificLevelBase"
    Public Const _UnitCode As String = "UnitCode"
    Public Const _YearErfaghi As String = "YearErfaghi"
    Public Const _MonthErfaghi As String = "MonthErfaghi"
    Public Const _DayErfaghi As String = "DayErfaghi"
    Public Const _RotbeKarshenas As String = "RotbeKarshenas"
    Public Const _CodMemHeyat As String = "CodMemHeyat"
    Public Const _ErfaghiGroup As String = "ErfaghiGroup"
    Public Const _MoveToPayegahSerial As String = "MoveToPayegahSerial"
    Public Const _IsargarType As String = "IsargarType"
    Public Const _WorkTimeType As String = "WorkTimeType"
    Public Const _OccupationState As String = "OccupationState"
    Public Const _EmployeeState As String = "EmployeeState"
    Public Const _ShiftCode As String = "ShiftCode"
    Public Const _HashCode As String = "HashCode"
    Public Const _HokmDescription As String = "HokmDescription"
    Public Const _ActionType As String = "ActionType"


    ''' <summary>
    ''' The _Col_ constants repeat the exact strings of the unprefixed set above, so either can
    ''' index the table's columns; no method in this class reads the _Col_ set, and a rename must be
    ''' made in both sets to keep them equal.
    ''' </summary>
    Public Const _Col_EmpID As String = "EmpID"
    Public Const _Col_Serial As String = "Serial"
    Public Const _Col_EventCode As String = "EventCode"
    Public Const _Col_RegionCode As String = "RegionCode"
    Public Const _Col_EmployeeServiceType As String = "EmployeeServiceType"
    Public Const _Col_HokmTypeCode As String = "HokmTypeCode"
    Public Const _Col_HokmNo As String = "HokmNo"
    Public Const _Col_HokmDate As String = "HokmDate"
    Public Const _Col_IssueDate As String = "IssueDate"
    Public Const _Col_StartDate As String = "StartDate"
    Public Const _Col_EndDate As String = "EndDate"
    Public Const _Col_ActionDate As String = "ActionDate"
    Public Const _Col_MamorRegion As String = "MamorRegion"
    Public Const _Col_OrganRegion As String = "OrganRegion"
    Public Const _Col_SalaryStatus As String = "SalaryStatus"
    Public Const _Col_ZaribSanavati As String = "ZaribSanavati"
    Public Const _Col_Gorooh As String = "Gorooh"
    Public Const _Col_Tabaghe As String = "Tabaghe"
    Public Const _Col_JustificationNo As String = "JustificationNo"
    Public Const _Col_JustificationDate As String = "JustificationDate"
    Public Const _Col_EducationalPostCode As String = "EducationalPostCode"
    Public Const _Col_ShPost As String = "ShPost"
    Public Const _Col_EducationalJobBranch As String = "EducationalJobBranch"
    Public Const _Col_RastehType As String = "RastehType"
    Public Const _Col_MeritGroupDate As String = "MeritGroupDate"
    Public Const _Col_SazPostCode As String = "SazPostCode"
    Public Const _Col_EvaluationGroup As String = "EvaluationGroup"
    Public Const _Col_MahaleKhedmat As String = "MahaleKhedmat"
    Public Const _Col_Consider As String = "Consider"
    Public Const _Col_YearBaz As String = "YearBaz"
    Public Const _Col_MonthBaz As String = "MonthBaz"
    Public Const _Col_DayBaz As String = "DayBaz"
    Public Const _Col_YearGov As String = "YearGov"
    Public Const _Col_MonthGov As String = "MonthGov"
    Public Const _Col_DayGov As String = "DayGov"
    Public Const _Col_YearExp As String = "YearExp"
    Public Const _Col_MonthExp As String = "MonthExp"
    Public Const _Col_DayExp As String = "DayExp"
    Public Const _Col_PostNo As String = "PostNo"
    Public Const _Col_ChildNo As String = "ChildNo"
    Public Const _Col_MarriageStatus As String = "MarriageStatus"
    Public Const _Col_UserCode As String = "UserCode"
    Public Const _Col_EducationDocCode As String = "EducationDocCode"
    Public Const _Col_MainJobBranchCode As String = "MainJobBranchCode"
    Public Const _Col_CancelEvent As String = "CancelEvent"
    Public Const _Col_Time As String = "Time"
    Public Const _Col_TashvighiGroup As String = "TashvighiGroup"
    Public Const _Col_AdjustEvent As String = "AdjustEvent"
    Public Const _Col_EducationMajorCode As String = "EducationMajorCode"
    Public Const _Col_Movement As String = "Movement"
    Public Const _Col_ScientificLevelRank As String = "ScientificLevelRank"
    Public Const _Col_ScientificLevelBase As String = "ScientificLevelBase"
    Public Const _Col_UnitCode As String = "UnitCode"
    Public Const _Col_YearErfaghi As String = "YearErfaghi"
    Public Const _Col_MonthErfaghi As String = "MonthErfaghi"
    Public Const _Col_DayErfaghi As String = "DayErfaghi"
    Public Const _Col_RotbeKarshenas As String = "RotbeKarshenas"
    Public Const _Col_CodMemHeyat As String = "CodMemHeyat"
    Public Const _Col_ErfaghiGroup As String = "ErfaghiGroup"
    Public Const _Col_MoveToPayegahSerial As String = "MoveToPayegahSerial"
    Public Const _Col_IsargarType As String = "IsargarType"
    Public Const _Col_WorkTimeType As String = "WorkTimeType"
    Public Const _Col_OccupationState As String = "OccupationState"
    Public Const _Col_EmployeeState As String = "EmployeeState"
    Public Const _Col_ShiftCode As String = "ShiftCode"
    Public Const _Col_HashCode As String = "HashCode"
    Public Const _Col_HokmDescription As String = "HokmDescription"
    Public Const _Col_ActionType As String = "ActionType"

    ''' <summary>
    ''' Building the schema in the constructor means a new instance has its name and all columns
    ''' before any row is added, so DataTable.Load or a DataAdapter.Fill into it can match incoming
    ''' columns by name against these.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Meant to run once per instance, as the constructor does; DataColumnCollection rejects
    ''' duplicate names, so a second call on the same instance throws DuplicateNameException at the
    ''' first Add, EmpID.
    ''' </summary>
    Public Sub BuildTable()
        ' TableName is what a DataSet uses to hold and look up this table, and what XML reads and
        ' writes use as the element name.
        TableName = _TablesName
        ' Columns.Add with only a name creates a String column, so every column here holds text
        ' even where InfoTable declares Long or Boolean; any conversion to those types happens
        ' outside this class.
        Columns.Add(_EmpID)
        Columns.Add(_Serial)
        Columns.Add(_EventCode)
        Columns.Add(_RegionCode)
        Columns.Add(_EmployeeServiceType)
        Columns.Add(_HokmTypeCode)
        Columns.Add(_HokmNo)
        Columns.Add(_HokmDate)
        Columns.Add(_IssueDate)
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        Columns.Add(_ActionDate)
        Columns.Add(_MamorRegion)
        Columns.Add(_OrganRegion)
        Columns.Add(_SalaryStatus)
        Columns.Add(_ZaribSanavati)
        Columns.Add(_Gorooh)
        Columns.Add(_Tabaghe)
        Columns.Add(_JustificationNo)
        Columns.Add(_JustificationDate)
        Columns.Add(_EducationalPostCode)
        Columns.Add(_ShPost)
        Columns.Add(_EducationalJobBranch)
        Columns.Add(_RastehType)
        Columns.Add(_MeritGroupDate)
        Columns.Add(_SazPostCode)
        Columns.Add(_EvaluationGroup)
        Columns.Add(_MahaleKhedmat)
        Columns.Add(_Consider)
        Columns.Add(_YearBaz)
        Columns.Add(_MonthBaz)
        Columns.Add(_DayBaz)
        Columns.Add(_YearGov)
        Columns.Add(_MonthGov)
        Columns.Add(_DayGov)
        Columns.Add(_YearExp)
        Columns.Add(_MonthExp)
        Columns.Add(_DayExp)
        Columns.Add(_PostNo)
        Columns.Add(_ChildNo)
        Columns.Add(_MarriageStatus)
        Columns.Add(_UserCode)
        Columns.Add(_EducationDocCode)
        Columns.Add(_MainJobBranchCode)
        Columns.Add(_CancelEvent)
        Columns.Add(_Time)
        Columns.Add(_TashvighiGroup)
        Columns.Add(_AdjustEvent)
        Columns.Add(_EducationMajorCode)
        Columns.Add(_Movement)
        Columns.Add(_ScientificLevelRank)
        Columns.Add(_ScientificLevelBase)
        Columns.Add(_UnitCode)
        Columns.Add(_YearErfaghi)
        Columns.Add(_MonthErfaghi)
        Columns.Add(_DayErfaghi)
        Columns.Add(_RotbeKarshenas)
        Columns.Add(_CodMemHeyat)
        Columns.Add(_ErfaghiGroup)
        Columns.Add(_MoveToPayegahSerial)
        Columns.Add(_IsargarType)
        Columns.Add(_WorkTimeType)
        Columns.Add(_OccupationState)
        Columns.Add(_EmployeeState)
        Columns.Add(_ShiftCode)
        Columns.Add(_HashCode)
        Columns.Add(_HokmDescription)
        ' Ordinal 0 is EmpID and ordinal 67 is ActionType, 68 columns in all; GetSqlCommand lists
        ' them in the same order, so ordinals from a query built on it match these.
        Columns.Add(_ActionType)

    End Sub

    ''' <summary>
    ''' Returns a character cap for a column name. EmpID and Serial have no Case here, and neither
    ''' does any unknown name, so for those the Select falls through and the function ends without a
    ''' Return, which in Visual Basic yields the Integer default 0; a length check against that
    ''' result would pass only empty text.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        ' Most caps are 10; the non-10 caps line up with InfoTable's types: the five String fields
        ' get 50, 50, 100, 100 and 2000, the two Boolean fields get 1, and HokmNo is the one Long
        ' field at 19.
        Select Case _ColumnName
            Case _EventCode : Return 10
            Case _RegionCode : Return 10
            Case _EmployeeServiceType : Return 10
            Case _HokmTypeCode : Return 10
            ' Example: GetMaxLength("HokmNo") stops at this Case and returns 19, the only
            ' Long-typed column whose cap differs from 10.
            Case _HokmNo : Return 19
            Case _HokmDate : Return 10
            Case _IssueDate : Return 10
            Case _StartDate : Return 10
            Case _EndDate : Return 10
            Case _ActionDate : Return 10
            Case _MamorRegion : Return 10
            ' OrganRegion and JustificationNo are the two 50-character text columns.
            Case _OrganRegion : Return 50
            Case _SalaryStatus : Return 10
            Case _ZaribSanavati : Return 10
            Case _Gorooh : Return 10
            Case _Tabaghe : Return 10
            Case _JustificationNo : Return 50
            Case _JustificationDate : Return 10
            Case _EducationalPostCode : Return 10
            ' Example: GetMaxLength("ShPost") returns 1, as does Movement below; both are the
            ' Boolean fields in InfoTable.
            Case _ShPost : Return 1
            Case _EducationalJobBranch : Return 10
            Case _RastehType : Return 10
            Case _MeritGroupDate : Return 10
            Case _SazPostCode : Return 10
            Case _EvaluationGroup : Return 10
            Case _MahaleKhedmat : Return 10
            Case _Consider : Return 100
            Case _YearBaz : Return 10
            Case _MonthBaz : Return 10
            Case _DayBaz : Return 10
            Case _YearGov : Return 10
            Case _MonthGov : Return 10
            Case _DayGov : Return 10
            Case _YearExp : Return 10
            Case _MonthExp : Return 10
            Case _DayExp : Return 10
            Case _PostNo : Return 100
            Case _ChildNo : Return 10
            Case _MarriageStatus : Return 10
            Case _UserCode : Return 10
            Case _EducationDocCode : Return 10
            Case _MainJobBranchCode : Return 10
            Case _CancelEvent : Return 10
            Case _Time : Return 10
            Case _TashvighiGroup : Return 10
            Case _AdjustEvent : Return 10
            Case _EducationMajorCode : Return 10
            Case _Movement : Return 1
            Case _ScientificLevelRank : Return 10
            Case _ScientificLevelBase : Return 10
            Case _UnitCode : Return 10
            Case _YearErfaghi : Return 10
            Case _MonthErfaghi : Return 10
            Case _DayErfaghi : Return 10
            Case _RotbeKarshenas : Return 10
            Case _CodMemHeyat : Return 10
            Case _ErfaghiGroup : Return 10
            Case _MoveToPayegahSerial : Return 10
            Case _IsargarType : Return 10
            Case _WorkTimeType : Return 10
            Case _OccupationState : Return 10
            Case _EmployeeState : Return 10
            Case _ShiftCode : Return 10
            Case _HashCode : Return 10
            ' HokmDescription has the largest cap, 2000, twenty times the next largest (Consider
            ' and PostNo at 100).
            Case _HokmDescription : Return 2000
            Case _ActionType : Return 10
        End Select
    End Function

    ''' <summary>
    ''' Echoes back the argument when it equals a known column constant and returns String.Empty
    ''' otherwise, so the result doubles as a membership test: Get_ColumnName("Serial") gives
    ''' "Serial", while Get_ColumnName("Unknown") gives "". Unlike GetMaxLength, EmpID and Serial
    ''' have Cases here, so all 68 built columns are recognized.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        ' The Case order mirrors BuildTable; order does not change the result because each label
        ' is a distinct string.
        Select Case _ColumnName
            Case _EmpID : Return _EmpID
            Case _Serial : Return _Serial
            Case _EventCode : Return _EventCode
            Case _RegionCode : Return _RegionCode
            Case _EmployeeServiceType : Return _EmployeeServiceType
            Case _HokmTypeCode : Return _HokmTypeCode
            Case _HokmNo : Return _HokmNo
            Case _HokmDate : Return _HokmDate
            Case _IssueDate : Return _IssueDate
            Case _StartDate : Return _StartDate
            Case _EndDate : Return _EndDate
            Case _ActionDate : Return _ActionDate
            Case _MamorRegion : Return _MamorRegion
            Case _OrganRegion : Return _OrganRegion
            Case _SalaryStatus : Return _SalaryStatus
            Case _ZaribSanavati : Return _ZaribSanavati
            Case _Gorooh : Return _Gorooh
            Case _Tabaghe : Return _Tabaghe
            Case _JustificationNo : Return _JustificationNo
            Case _JustificationDate : Return _JustificationDate
            Case _EducationalPostCode : Return _EducationalPostCode
            Case _ShPost : Return _ShPost
            Case _EducationalJobBranch : Return _EducationalJobBranch
            Case _RastehType : Return _RastehType
            Case _MeritGroupDate : Return _MeritGroupDate
            Case _SazPostCode : Return _SazPostCode
            Case _EvaluationGroup : Return _EvaluationGroup
            Case _MahaleKhedmat : Return _MahaleKhedmat
            Case _Consider : Return _Consider
            Case _YearBaz : Return _YearBaz
            Case _MonthBaz : Return _MonthBaz
            Case _DayBaz : Return _DayBaz
            Case _YearGov : Return _YearGov
            Case _MonthGov : Return _MonthGov
            Case _DayGov : Return _DayGov
            Case _YearExp : Return _YearExp
            Case _MonthExp : Return _MonthExp
            Case _DayExp : Return _DayExp
            Case _PostNo : Return _PostNo
            Case _ChildNo : Return _ChildNo
            Case _MarriageStatus : Return _MarriageStatus
            Case _UserCode : Return _UserCode
            Case _EducationDocCode : Return _EducationDocCode
            Case _MainJobBranchCode : Return _MainJobBranchCode
            Case _CancelEvent : Return _CancelEvent
            Case _Time : Return _Time
            Case _TashvighiGroup : Return _TashvighiGroup
            Case _AdjustEvent : Return _AdjustEvent
            Case _EducationMajorCode : Return _EducationMajorCode
            Case _Movement : Return _Movement
            Case _ScientificLevelRank : Return _ScientificLevelRank
            Case _ScientificLevelBase : Return _ScientificLevelBase
            Case _UnitCode : Return _UnitCode
            Case _YearErfaghi : Return _YearErfaghi
            Case _MonthErfaghi : Return _MonthErfaghi
            Case _DayErfaghi : Return _DayErfaghi
            Case _RotbeKarshenas : Return _RotbeKarshenas
            Case _CodMemHeyat : Return _CodMemHeyat
            Case _ErfaghiGroup : Return _ErfaghiGroup
            Case _MoveToPayegahSerial : Return _MoveToPayegahSerial
            Case _IsargarType : Return _IsargarType
            Case _WorkTimeType : Return _WorkTimeType
            Case _OccupationState : Return _OccupationState
            Case _EmployeeState : Return _EmployeeState
            Case _ShiftCode : Return _ShiftCode
            Case _HashCode : Return _HashCode
            Case _HokmDescription : Return _HokmDescription
            Case _ActionType : Return _ActionType
        End Select
        ' Reached for any name with no matching Case; Visual Basic compares a Nothing string as
        ' equal to "", and no constant is empty, so Nothing and "" both land here too.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Returns only the comma-separated select list, with no SELECT keyword, FROM clause or filter,
    ''' so a caller builds a query such as "SELECT " &amp; GetSqlCommand() &amp; " FROM
    ''' HokmHamahangs". The text is fixed and takes no input, so every call returns the same string.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        ' Starts empty and grows by one entry per column, in BuildTable's order.
        Dim Sql As String = String.Empty
        ' Each entry qualifies the column with the table name and aliases it back to the bare
        ' name, so result columns keep exactly the names BuildTable uses and a Fill or Load maps
        ' them onto existing columns instead of adding new ones; the qualifier also keeps names
        ' unambiguous if the caller adds a join.
        Sql &= "HokmHamahangs.EmpID as EmpID,"
        Sql &= "HokmHamahangs.Serial as Serial,"
        Sql &= "HokmHamahangs.EventCode as EventCode,"
        Sql &= "HokmHamahangs.RegionCode as RegionCode,"
        Sql &= "HokmHamahangs.EmployeeServiceType as EmployeeServiceType,"
        Sql &= "HokmHamahangs.HokmTypeCode as HokmTypeCode,"
        Sql &= "HokmHamahangs.HokmNo as HokmNo,"
        Sql &= "HokmHamahangs.HokmDate as HokmDate,"
        Sql &= "HokmHamahangs.IssueDate as IssueDate,"
        Sql &= "HokmHamahangs.StartDate as StartDate,"
        Sql &= "HokmHamahangs.EndDate as EndDate,"
        Sql &= "HokmHamahangs.ActionDate as ActionDate,"
        Sql &= "HokmHamahangs.MamorRegion as MamorRegion,"
        Sql &= "HokmHamahangs.OrganRegion as OrganRegion,"
        Sql &= "HokmHamahangs.SalaryStatus as SalaryStatus,"
        Sql &= "HokmHamahangs.ZaribSanavati as ZaribSanavati,"
        Sql &= "HokmHamahangs.Gorooh as Gorooh,"
        Sql &= "HokmHamahangs.Tabaghe as Tabaghe,"
        Sql &= "HokmHamahangs.JustificationNo as JustificationNo,"
        Sql &= "HokmHamahangs.JustificationDate as JustificationDate,"
        Sql &= "HokmHamahangs.EducationalPostCode as EducationalPostCode,"
        Sql &= "HokmHamahangs.ShPost as ShPost,"
        Sql &= "HokmHamahangs.EducationalJobBranch as EducationalJobBranch,"
        Sql &= "HokmHamahangs.RastehType as RastehType,"
        Sql &= "HokmHamahangs.MeritGroupDate as MeritGroupDate,"
        Sql &= "HokmHamahangs.SazPostCode as SazPostCode,"
        Sql &= "HokmHamahangs.EvaluationGroup as EvaluationGroup,"
        Sql &= "HokmHamahangs.MahaleKhedmat as MahaleKhedmat,"
        Sql &= "HokmHamahangs.Consider as Consider,"
        Sql &= "HokmHamahangs.YearBaz as YearBaz,"
        Sql &= "HokmHamahangs.MonthBaz as MonthBaz,"
        Sql &= "HokmHamahangs.DayBaz as DayBaz,"
        Sql &= "HokmHamahangs.YearGov as YearGov,"
        Sql &= "HokmHamahangs.MonthGov as MonthGov,"
        Sql &= "HokmHamahangs.DayGov as DayGov,"
        Sql &= "HokmHamahangs.YearExp as YearExp,"
        Sql &= "HokmHamahangs.MonthExp as MonthExp,"
        Sql &= "HokmHamahangs.DayExp as DayExp,"
        Sql &= "HokmHamahangs.PostNo as PostNo,"
        Sql &= "HokmHamahangs.ChildNo as ChildNo,"
        Sql &= "HokmHamahangs.MarriageStatus as MarriageStatus,"
        Sql &= "HokmHamahangs.UserCode as UserCode,"
        Sql &= "HokmHamahangs.EducationDocCode as EducationDocCode,"
        Sql &= "HokmHamahangs.MainJobBranchCode as MainJobBranchCode,"
        Sql &= "HokmHamahangs.CancelEvent as CancelEvent,"
        Sql &= "HokmHamahangs.Time as Time,"
        Sql &= "HokmHamahangs.TashvighiGroup as TashvighiGroup,"
        Sql &= "HokmHamahangs.AdjustEvent as AdjustEvent,"
        Sql &= "HokmHamahangs.EducationMajorCode as EducationMajorCode,"
        Sql &= "HokmHamahangs.Movement as Movement,"
        Sql &= "HokmHamahangs.ScientificLevelRank as ScientificLevelRank,"
        Sql &= "HokmHamahangs.ScientificLevelBase as ScientificLevelBase,"
        Sql &= "HokmHamahangs.UnitCode as UnitCode,"
        Sql &= "HokmHamahangs.YearErfaghi as YearErfaghi,"
        Sql &= "HokmHamahangs.MonthErfaghi as MonthErfaghi,"
        Sql &= "HokmHamahangs.DayErfaghi as DayErfaghi,"
        Sql &= "HokmHamahangs.RotbeKarshenas as RotbeKarshenas,"
        Sql &= "HokmHamahangs.CodMemHeyat as CodMemHeyat,"
        Sql &= "HokmHamahangs.ErfaghiGroup as ErfaghiGroup,"
        Sql &= "HokmHamahangs.MoveToPayegahSerial as MoveToPayegahSerial,"
        Sql &= "HokmHamahangs.IsargarType as IsargarType,"
        Sql &= "HokmHamahangs.WorkTimeType as WorkTimeType,"
        Sql &= "HokmHamahangs.OccupationState as OccupationState,"
        Sql &= "HokmHamahangs.EmployeeState as EmployeeState,"
        Sql &= "HokmHamahangs.ShiftCode as ShiftCode,"
        Sql &= "HokmHamahangs.HashCode as HashCode,"
        Sql &= "HokmHamahangs.HokmDescription as HokmDescription,"
        ' The final entry has no trailing comma, so the caller's FROM clause can follow directly;
        ' appending another column after this line means adding a comma here first.
        Sql &= "HokmHamahangs.ActionType as ActionType"

        Return Sql
    End Function

    ''' <summary>
    ''' Plain record with one public field per column, typed Long, String or Boolean rather than the
    ''' String used by every DataTable column; it has no constructor or methods, so values are set
    ''' and read field by field.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Assigning Nothing to a Long sets it to 0 and to a Boolean sets it to False, so a fresh
        ''' InfoTable has 0 in every numeric field, False in ShPost and Movement, and String.Empty
        ''' in the five text fields; a stored 0 cannot be told apart from an unset field.
        ''' </summary>
        Public _EmpID As Long = Nothing
        Public _Serial As Long = Nothing
        Public _EventCode As Long = Nothing
        Public _RegionCode As Long = Nothing
        Public _EmployeeServiceType As Long = Nothing
        Public _HokmTypeCode As Long = Nothing
        Public _HokmNo As Long = Nothing
        ''' <summary>
        ''' HokmDate and the other date fields (IssueDate, StartDate, EndDate, ActionDate,
        ''' JustificationDate, MeritGroupDate) are Long here and capped at 10 characters by
        ''' GetMaxLength, so a date travels as a number rather than a DateTime.
        ''' </summary>
        Public _HokmDate As Long = Nothing
        Public _IssueDate As Long = Nothing
        Public _StartDate As Long = Nothing
        Public _EndDate As Long = Nothing
        Public _ActionDate As Long = Nothing
        Public _MamorRegion As Long = Nothing
        ''' <summary>
        ''' Unlike MamorRegion, which is Long, OrganRegion is text, capped at 50 by GetMaxLength.
        ''' </summary>
        Public _OrganRegion As String = String.Empty
        Public _SalaryStatus As Long = Nothing
        Public _ZaribSanavati As Long = Nothing
        Public _Gorooh As Long = Nothing
        Public _Tabaghe As Long = Nothing
        Public _JustificationNo As String = String.Empty
        Public _JustificationDate As Long = Nothing
        Public _EducationalPostCode As Long = Nothing
        ''' <summary>
        ''' ShPost and Movement are the only Boolean fields; their DataTable columns are String, so
        ''' copying between the two needs a Boolean conversion of the stored text, and an empty cell
        ''' has no direct Boolean value.
        ''' </summary>
        Public _ShPost As Boolean = Nothing
        Public _EducationalJobBranch As Long = Nothing
        Public _RastehType As Long = Nothing
        Public _MeritGroupDate As Long = Nothing
        Public _SazPostCode As Long = Nothing
        Public _EvaluationGroup As Long = Nothing
        Public _MahaleKhedmat As Long = Nothing
        Public _Consider As String = String.Empty
        ''' <summary>
        ''' YearBaz, MonthBaz and DayBaz, like the Gov, Exp and Erfaghi triples, are separate Long
        ''' fields, each capped at 10 characters; nothing in this class combines or range-checks
        ''' them, so a month of 13 is held as given.
        ''' </summary>
        Public _YearBaz As Long = Nothing
        Public _MonthBaz As Long = Nothing
        Public _DayBaz As Long = Nothing
        Public _YearGov As Long = Nothing
        Public _MonthGov As Long = Nothing
        Public _DayGov As Long = Nothing
        Public _YearExp As Long = Nothing
        Public _MonthExp As Long = Nothing
        Public _DayExp As Long = Nothing
        ''' <summary>
        ''' PostNo is text with a 100-character cap even though most code-like fields here are Long,
        ''' so it can hold values that are not plain numbers.
        ''' </summary>
        Public _PostNo As String = String.Empty
        Public _ChildNo As Long = Nothing
        Public _MarriageStatus As Long = Nothing
        Public _UserCode As Long = Nothing
        Public _EducationDocCode As Long = Nothing
        Public _MainJobBranchCode As Long = Nothing
        Public _CancelEvent As Long = Nothing
        Public _Time As Long = Nothing
        Public _TashvighiGroup As Long = Nothing
        Public _AdjustEvent As Long = Nothing
        Public _EducationMajorCode As Long = Nothing
        Public _Movement As Boolean = Nothing
        Public _ScientificLevelRank As Long = Nothing
        Public _ScientificLevelBase As Long = Nothing
        Public _UnitCode As Long = Nothing
        Public _YearErfaghi As Long = Nothing
        Public _MonthErfaghi As Long = Nothing
        Public _DayErfaghi As Long = Nothing
        Public _RotbeKarshenas As Long = Nothing
        Public _CodMemHeyat As Long = Nothing
        Public _ErfaghiGroup As Long = Nothing
        Public _MoveToPayegahSerial As Long = Nothing
        Public _IsargarType As Long = Nothing
        Public _WorkTimeType As Long = Nothing
        Public _OccupationState As Long = Nothing
        Public _EmployeeState As Long = Nothing
        Public _ShiftCode As Long = Nothing
        Public _HashCode As Long = Nothing
        ''' <summary>
        ''' HokmDescription is the largest text field, with a 2000-character cap, and like the other
        ''' String fields starts as String.Empty rather than Nothing, so reading its Length on a new
        ''' instance gives 0 without a null check.
        ''' </summary>
        Public _HokmDescription As String = String.Empty
        ''' <summary>
        ''' ActionType is the last field, matching its place as the last column in BuildTable and
        ''' the last entry in GetSqlCommand.
        ''' </summary>
        Public _ActionType As Long = Nothing

    End Class

End Class
