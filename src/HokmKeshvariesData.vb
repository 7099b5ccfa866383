''' <summary>
''' Builds the in-memory shape of the HokmKeshvaries table and the column lists used to query it.
''' Creating an instance runs BuildTable, which names the DataTable after _TablesName and adds a
''' column for each name constant, in declaration order. GetSqlCommand is Shared and needs no
''' instance: an integer code picks a comma-joined column list, either every column qualified with
''' the table name or an unqualified subset. The nested InfoTable holds one record as typed fields
''' with zero, empty or False defaults, plus a few update flags and a _Selection value. Every column
''' is String-typed while InfoTable fields are Int64, Double, Boolean or enum, so moving values
''' between a row and an InfoTable needs a conversion in each direction.
''' </summary>
Public Class HokmKeshvariesData
    Inherits Data.DataTable

    ''' <summary>
    ''' BuildTable uses this as the DataTable's TableName. The SQL text in GetSqlCommand writes the
    ''' same table name as a literal prefix instead of reading this constant, so the two must be
    ''' changed together.
    ''' </summary>
    Public Const _TablesName As String = "HokmKeshvaries"
    ''' <summary>
    ''' These are the column-name constants. BuildTable adds a column for each one, in the same
    ''' order as they are declared here. That makes EmpID ordinal 0, Serial ordinal 1 and
    ''' PerfectTalent the last, at ordinal 114. Code that reads rows should index by these names
    ''' rather than by position.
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
    Public Const _JustificationDate As String = "JustificationDate"
    Public Const _JustificationNo As String = "JustificationNo"
    Public Const _ShPost As String = "ShPost"
    Public Const _SazPostCode As String = "SazPostCode"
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
    Public Const _NumberOfChildren As String = "NumberOfChildren"
    Public Const _MarriageStatus As String = "MarriageStatus"
    Public Const _UserCode As String = "UserCode"
    Public Const _EducationDocCode As String = "EducationDocCode"
    Public Const _MainJobBranchCode As String = "MainJobBranchCode"
    Public Const _RasteType As String = "RasteType"
    Public Const _Time As String = "Time"
    Public Const _EducationMajorCode As String = "EducationMajorCode"
    Public Const _Movement As String = "Movement"
    Public Const _UnitCode As String = "UnitCode"
    Public Const _YearErfaghi As String = "YearErfaghi"
    Public Const _MonthErfaghi As String = "MonthErfaghi"
    Public Const _DayErfaghi As String = "DayErfaghi"
    Public Const _RotbeKarshenas As String = "RotbeKarshenas"
    Public Const _MoveToPayegahSerial As String = "MoveToPayegahSerial"
    Public Const _IsargarType As String = "IsargarType"
    Public Const _CurrentStatus As String = "CurrentStatus"
    Public Const _CurrentStatusDate As String = "CurrentStatusDate"
    Public Const _ShiftCode As String = "ShiftCode"
    Public Const _HokmDescription As String = "HokmDescription"
    Public Const _JobCode As String = "JobCode"
    Public Const _Grouh As String = "Grouh"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _Tabageh As String = "Tabageh"
    Public Const _OldTabaghe As String = "OldTabaghe"
    Public Const _OccupationState As String = "OccupationState"
    Public Const _OccupationStateDate As String = "OccupationStateDate"
    Public Const _OccupationStatus As String = "OccupationStatus"
    Public Const _OccupationStatusDate As String = "OccupationStatusDate"
    Public Const _SalaryStatus As String = "SalaryStatus"
    Public Const _SalaryStatusDate As String = "SalaryStatusDate"
    Public Const _SalaryStateType As String = "SalaryStateType"
    Public Const _SalaryStateDate As String = "SalaryStateDate"
    Public Const _WorkTimeType As String = "WorkTimeType"
    Public Const _WorkTimeTypeDate As String = "WorkTimeTypeDate"
    Public Const _SalaryRaitoState As String = "SalaryRaitoState"
    Public Const _SalaryRatioStateDate As String = "SalaryRatioStateDate"
    Public Const _WorkRatioState As String = "WorkRatioState"
    Public Const _WorkRaitoStateDate As String = "WorkRaitoStateDate"
    Public Const _MostakhdemNo As String = "MostakhdemNo"
    Public Const _Signature As String = "Signature"
    Public Const _DocumentScore As String = "DocumentScore"
    Public Const _SkillScore As String = "SkillScore"
    Public Const _ZemnKhedmatScore As String = "ZemnKhedmatScore"
    Public Const _SanavatScore As String = "SanavatScore"
    Public Const _ExperienceScore As String = "ExperienceScore"
    Public Const _ManagementHistoryPercent As String = "ManagementHistoryPercent"
    Public Const _SarparastiHistoryPercent As String = "SarparastiHistoryPercent"
    Public Const _AllScoresCalculated As String = "AllScoresCalculated"
    Public Const _ActionType As String = "ActionType"
    Public Const _JobRatingDegree As String = "JobRatingDegree"
    Public Const _NeedToEditSerial As String = "NeedToEditSerial"
    Public Const _UserName As String = "UserName"
    Public Const _ExtraChilds As String = "ExtraChilds"
    Public Const _GeographyRegionUnit As String = "GeographyRegionUnit"
    Public Const _ManagementLevel As String = "ManagementLevel"
    Public Const _HashCode As String = "HashCode"
    Public Const _ReshteTadrisCode As String = "ReshteTadrisCode"
    Public Const _AmozeshiJobBranchCode As String = "AmozeshiJobBranchCode"
    Public Const _AmozeshiSazPostCode As String = "AmozeshiSazPostCode"
    Public Const _MartabeHamtrazi As String = "MartabeHamtrazi"
    Public Const _PayeHamtrazi As String = "PayeHamtrazi"
    Public Const _DomesticEmployee As String = "DomesticEmployee"
    Public Const _DestinationRegionCode As String = "DestinationRegionCode"
    Public Const _PayeErfaghiheyatElmi As String = "PayeErfaghiheyatElmi"
    Public Const _ReplacingFlag As String = "ReplacingFlag"
    Public Const _ModifiedTatbighFlag As String = "ModifiedTatbighFlag"
    Public Const _GozineshOkNumber As String = "GozineshOkNumber"
    Public Const _GozineshOkDate As String = "GozineshOkDate"
    Public Const _ContractStartDate As String = "ContractStartDate"
    Public Const _InsuranceType As String = "InsuranceType"
    Public Const _ExpertPersonel As String = "ExpertPersonel"
    Public Const _Paye As String = "Paye"
    Public Const _PayeTashvighi As String = "PayeTashvighi"
    Public Const _PayeIsargari As String = "PayeIsargari"
    Public Const _TabagheTashvigi As String = "TabagheTashvigi"
    Public Const _SendDate As String = "SendDate"
    Public Const _ActivityHours As String = "ActivityHours"
    Public Const _ScoresModified As String = "ScoresModified"
    Public Const _BahreVariLevel As String = "BahreVariLevel"
    Public Const _RotbehShoghliHerfe As String = "RotbehShoghliHerfe"
    Public Const _Rotbe As String = "Rotbe"
    Public Const _Rank As String = "Rank"
    Public Const _PerfectTalent As String = "PerfectTalent"

    ''' <summary>
    ''' Produces an empty table that already has its full column set, so rows made with NewRow
    ''' accept every name constant as an indexer key.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' BuildTable must run only once per instance. A second call would add the same column
        ' names again, and DataColumnCollection rejects that with a DuplicateNameException.
        BuildTable()
    End Sub
    ''' <summary>
    ''' Left at VB's default Public access, so callers can reach it, but it assumes the table has no
    ''' columns yet. Columns.Add with only a name creates a column whose DataType is String and
    ''' which allows DBNull, so nothing at this level enforces numeric, boolean or date typing.
    ''' </summary>
    Sub BuildTable()

        ' TableName is the identifier the table carries when it is placed in a DataSet or written
        ' out as XML.
        Me.TableName = _TablesName
        ' The order of these calls fixes column ordinals. Inserting a column in the middle shifts
        ' the index of every column after it, which breaks any code that reads by position.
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
        Columns.Add(_JustificationDate)
        Columns.Add(_JustificationNo)
        Columns.Add(_ShPost)
        Columns.Add(_SazPostCode)
        Columns.Add(_MahaleKhedmat)
        Columns.Add(_Consider)
        ' Year, month and day are separate columns rather than one date column, here and in the
        ' Gov, Exp and Erfaghi groups that follow.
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
        Columns.Add(_NumberOfChildren)
        Columns.Add(_MarriageStatus)
        Columns.Add(_UserCode)
        Columns.Add(_EducationDocCode)
        Columns.Add(_MainJobBranchCode)
        Columns.Add(_RasteType)
        Columns.Add(_Time)
        Columns.Add(_EducationMajorCode)
        Columns.Add(_Movement)
        Columns.Add(_UnitCode)
        Columns.Add(_YearErfaghi)
        Columns.Add(_MonthErfaghi)
        Columns.Add(_DayErfaghi)
        Columns.Add(_RotbeKarshenas)
        Columns.Add(_MoveToPayegahSerial)
        Columns.Add(_IsargarType)
        Columns.Add(_CurrentStatus)
        Columns.Add(_CurrentStatusDate)
        Columns.Add(_ShiftCode)
        Columns.Add(_HokmDescription)
        Columns.Add(_JobCode)
        Columns.Add(_Grouh)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_Tabageh)
        Columns.Add(_OldTabaghe)
        Columns.Add(_OccupationState)
        Columns.Add(_OccupationStateDate)
        Columns.Add(_OccupationStatus)
        Columns.Add(_OccupationStatusDate)
        Columns.Add(_SalaryStatus)
        Columns.Add(_SalaryStatusDate)
        Columns.Add(_SalaryStateType)
        Columns.Add(_SalaryStateDate)
        Columns.Add(_WorkTimeType)
        Columns.Add(_WorkTimeTypeDate)
        Columns.Add(_SalaryRaitoState)
        Columns.Add(_SalaryRatioStateDate)
        Columns.Add(_WorkRatioState)
        Columns.Add(_WorkRaitoStateDate)
        Columns.Add(_MostakhdemNo)
        Columns.Add(_Signature)
        Columns.Add(_DocumentScore)
        Columns.Add(_SkillScore)
        Columns.Add(_ZemnKhedmatScore)
        Columns.Add(_SanavatScore)
        Columns.Add(_ExperienceScore)
        Columns.Add(_ManagementHistoryPercent)
        Columns.Add(_SarparastiHistoryPercent)
        Columns.Add(_AllScoresCalculated)
        Columns.Add(_ActionType)
        Columns.Add(_JobRatingDegree)
        Columns.Add(_NeedToEditSerial)
        Columns.Add(_UserName)
        Columns.Add(_ExtraChilds)
        Columns.Add(_GeographyRegionUnit)
        Columns.Add(_ManagementLevel)
        Columns.Add(_HashCode)
        Columns.Add(_ReshteTadrisCode)
        Columns.Add(_AmozeshiJobBranchCode)
        Columns.Add(_AmozeshiSazPostCode)
        Columns.Add(_MartabeHamtrazi)
        Columns.Add(_PayeHamtrazi)
        Columns.Add(_DomesticEmployee)
        Columns.Add(_DestinationRegionCode)
        Columns.Add(_PayeErfaghiheyatElmi)
        Columns.Add(_ReplacingFlag)
        Columns.Add(_ModifiedTatbighFlag)
        Columns.Add(_GozineshOkNumber)
        Columns.Add(_GozineshOkDate)
        Columns.Add(_ContractStartDate)
        Columns.Add(_InsuranceType)
        Columns.Add(_ExpertPersonel)
        Columns.Add(_Paye)
        Columns.Add(_PayeTashvighi)
        Columns.Add(_PayeIsargari)
        Columns.Add(_TabagheTashvigi)
        Columns.Add(_SendDate)
        Columns.Add(_ActivityHours)
        Columns.Add(_ScoresModified)
        Columns.Add(_BahreVariLevel)
        Columns.Add(_RotbehShoghliHerfe)
        Columns.Add(_Rotbe)
        Columns.Add(_Rank)
        Columns.Add(_PerfectTalent)
    End Sub
    ''' <summary>
    ''' Only None has an explicit value; the rest count up by one in declaration order. So FirstHokm
    ''' is 1, HokmEdit is 5 and FirstSayer is 12. Inserting a member anywhere but at the end
    ''' renumbers every member after it, which changes any value already stored or compared as an
    ''' integer.
    ''' </summary>
    Public Enum _Selection
        ''' <summary>
        ''' None being 0 matches the default of InfoTable._Selection and the value of an enum
        ''' variable that was never assigned.
        ''' </summary>
        None = 0
        FirstHokm
        LastHokm
        ExistPish
        GetSerial
        HokmEdit
        HokmBefore
        HokmAfter
        HokmSayer
        ChangeActionTypeToEdit
        HokmTafavotTatbighModiriat
        HokmTafavotTatbighIsargaran
        FirstSayer
    End Enum
    ''' <summary>
    ''' Shared, so it is called on the class without building a table. The Integer argument picks a
    ''' column list: 0 (the default) and 1 each have one, and any other value falls through the
    ''' Select Case. The result is only the column list, with no SELECT, FROM or parentheses and no
    ''' trailing comma, so the caller wraps it into the rest of the statement. The _Selection enum
    ''' is not consulted here.
    ''' </summary>
    Public Shared Function GetSqlCommand(Optional _Var_Select As Integer = 0) As String
        ' Starting from String.Empty means an unmatched selector returns an empty string rather
        ' than Nothing.
        Dim _SQL As String = String.Empty
        Select Case _Var_Select
            ' Every column, each prefixed with the table name, so the names stay unambiguous in a
            ' query that also reads other tables with columns of the same name, such as EmpID.
            Case 0
                ' The entries are literal strings rather than the name constants. Renaming a
                ' constant or adding a column in BuildTable therefore does not change this list;
                ' both places have to be edited together.
                _SQL += "HokmKeshvaries.EmpID,"
                _SQL += "HokmKeshvaries.Serial,"
                _SQL += "HokmKeshvaries.EventCode,"
                _SQL += "HokmKeshvaries.RegionCode,"
                _SQL += "HokmKeshvaries.EmployeeServiceType,"
                _SQL += "HokmKeshvaries.HokmTypeCode,"
                _SQL += "HokmKeshvaries.HokmNo,"
                _SQL += "HokmKeshvaries.HokmDate,"
                _SQL += "HokmKeshvaries.IssueDate,"
                _SQL += "HokmKeshvaries.StartDate,"
                _SQL += "HokmKeshvaries.EndDate,"
                _SQL += "HokmKeshvaries.ActionDate,"
                _SQL += "HokmKeshvaries.MamorRegion,"
                _SQL += "HokmKeshvaries.OrganRegion,"
                _SQL += "HokmKeshvaries.JustificationDate,"
                _SQL += "HokmKeshvaries.JustificationNo,"
                _SQL += "HokmKeshvaries.ShPost,"
                _SQL += "HokmKeshvaries.SazPostCode,"
                _SQL += "HokmKeshvaries.MahaleKhedmat,"
                _SQL += "HokmKeshvaries.Consider,"
                _SQL += "HokmKeshvaries.YearBaz,"
                _SQL += "HokmKeshvaries.MonthBaz,"
                _SQL += "HokmKeshvaries.DayBaz,"
                _SQL += "HokmKeshvaries.YearGov,"
                _SQL += "HokmKeshvaries.MonthGov,"
                _SQL += "HokmKeshvaries.DayGov,"
                _SQL += "HokmKeshvaries.YearExp,"
                _SQL += "HokmKeshvaries.MonthExp,"
                _SQL += "HokmKeshvaries.DayExp,"
                _SQL += "HokmKeshvaries.PostNo,"
                _SQL += "HokmKeshvaries.ChildNo,"
                _SQL += "HokmKeshvaries.NumberOfChildren,"
                _SQL += "HokmKeshvaries.MarriageStatus,"
                _SQL += "HokmKeshvaries.UserCode,"
                _SQL += "HokmKeshvaries.EducationDocCode,"
                _SQL += "HokmKeshvaries.MainJobBranchCode,"
                _SQL += "HokmKeshvaries.RasteType,"
                _SQL += "HokmKeshvaries.Time,"
                _SQL += "HokmKeshvaries.EducationMajorCode,"
                _SQL += "HokmKeshvaries.Movement,"
                _SQL += "HokmKeshvaries.UnitCode,"
                _SQL += "HokmKeshvaries.YearErfaghi,"
                _SQL += "HokmKeshvaries.MonthErfaghi,"
                _SQL += "HokmKeshvaries.DayErfaghi,"
                _SQL += "HokmKeshvaries.RotbeKarshenas,"
                _SQL += "HokmKeshvaries.MoveToPayegahSerial,"
                _SQL += "HokmKeshvaries.IsargarType,"
                _SQL += "HokmKeshvaries.CurrentStatus,"
                _SQL += "HokmKeshvaries.CurrentStatusDate,"
                _SQL += "HokmKeshvaries.ShiftCode,"
                _SQL += "HokmKeshvaries.HokmDescription,"
                _SQL += "HokmKeshvaries.JobCode,"
                _SQL += "HokmKeshvaries.Grouh,"
                _SQL += "HokmKeshvaries.RotbehShoghli,"
                _SQL += "HokmKeshvaries.Tabageh,"
                _SQL += "HokmKeshvaries.OldTabaghe,"
                _SQL += "HokmKeshvaries.OccupationState,"
                _SQL += "HokmKeshvaries.OccupationStateDate,"
                _SQL += "HokmKeshvaries.OccupationStatus,"
                _SQL += "HokmKeshvaries.OccupationStatusDate,"
                _SQL += "HokmKeshvaries.SalaryStatus,"
                _SQL += "HokmKeshvaries.SalaryStatusDate,"
                _SQL += "HokmKeshvaries.SalaryStateType,"
                _SQL += "HokmKeshvaries.SalaryStateDate,"
                _SQL += "HokmKeshvaries.WorkTimeType,"
                _SQL += "HokmKeshvaries.WorkTimeTypeDate,"
                _SQL += "HokmKeshvaries.SalaryRaitoState,"
                _SQL += "HokmKeshvaries.SalaryRatioStateDate,"
                _SQL += "HokmKeshvaries.WorkRatioState,"
                _SQL += "HokmKeshvaries.WorkRaitoStateDate,"
                _SQL += "HokmKeshvaries.MostakhdemNo,"
                _SQL += "HokmKeshvaries.Signature,"
                _SQL += "HokmKeshvaries.DocumentScore,"
                _SQL += "HokmKeshvaries.SkillScore,"
                _SQL += "HokmKeshvaries.ZemnKhedmatScore,"
                _SQL += "HokmKeshvaries.SanavatScore,"
                _SQL += "HokmKeshvaries.ExperienceScore,"
                _SQL += "HokmKeshvaries.ManagementHistoryPercent,"
                _SQL += "HokmKeshvaries.SarparastiHistoryPercent,"
                _SQL += "HokmKeshvaries.AllScoresCalculated,"
                _SQL += "HokmKeshvaries.ActionType,"
                _SQL += "HokmKeshvaries.JobRatingDegree,"
                _SQL += "HokmKeshvaries.NeedToEditSerial,"
                _SQL += "HokmKeshvaries.UserName,"
                _SQL += "HokmKeshvaries.ExtraChilds,"
                _SQL += "HokmKeshvaries.GeographyRegionUnit,"
                _SQL += "HokmKeshvaries.ManagementLevel,"
                _SQL += "HokmKeshvaries.HashCode,"
                _SQL += "HokmKeshvaries.ReshteTadrisCode,"
                _SQL += "HokmKeshvaries.AmozeshiJobBranchCode,"
                _SQL += "HokmKeshvaries.AmozeshiSazPostCode,"
                _SQL += "HokmKeshvaries.MartabeHamtrazi,"
                _SQL += "HokmKeshvaries.PayeHamtrazi,"
                _SQL += "HokmKeshvaries.DomesticEmployee,"
                _SQL += "HokmKeshvaries.DestinationRegionCode,"
                _SQL += "HokmKeshvaries.PayeErfaghiheyatElmi,"
                _SQL += "HokmKeshvaries.ReplacingFlag,"
                _SQL += "HokmKeshvaries.ModifiedTatbighFlag,"
                _SQL += "HokmKeshvaries.GozineshOkNumber,"
                _SQL += "HokmKeshvaries.GozineshOkDate,"
                _SQL += "HokmKeshvaries.ContractStartDate,"
                _SQL += "HokmKeshvaries.InsuranceType,"
                _SQL += "HokmKeshvaries.ExpertPersonel,"
                _SQL += "HokmKeshvaries.Paye,"
                _SQL += "HokmKeshvaries.PayeTashvighi,"
                _SQL += "HokmKeshvaries.PayeIsargari,"
                _SQL += "HokmKeshvaries.TabagheTashvigi,"
                _SQL += "HokmKeshvaries.SendDate,"
                _SQL += "HokmKeshvaries.ActivityHours,"
                _SQL += "HokmKeshvaries.ScoresModified,"
                _SQL += "HokmKeshvaries.BahreVariLevel,"
                _SQL += "HokmKeshvaries.RotbehShoghliHerfe,"
                _SQL += "HokmKeshvaries.Rotbe,"
                _SQL += "HokmKeshvaries.Rank,"
                ' The last entry has no comma, which keeps the list valid SQL; a column appended
                ' after it needs a comma added here first. For example, GetSqlCommand() returns
                ' "HokmKeshvaries.EmpID,HokmKeshvaries.Serial,...,HokmKeshvaries.Rank,HokmKeshvaries.PerfectTalent".
                _SQL += "HokmKeshvaries.PerfectTalent"
            ' Unqualified names, and only a subset. Compared with case 0, this list leaves out
            ' Serial, HokmNo, HokmDate, IssueDate, ActionDate, Time, ActionType, NeedToEditSerial
            ' and SendDate. The remaining 106 columns keep the same relative order.
            Case 1
                ' For example, GetSqlCommand(1) returns
                ' "EmpID,EventCode,RegionCode,EmployeeServiceType,HokmTypeCode,StartDate,...,Rank,PerfectTalent".
                ' Because there is no table prefix, each name must be unambiguous in the statement
                ' it is placed in.
                _SQL += "EmpID,"
                _SQL += "EventCode,"
                _SQL += "RegionCode,"
                _SQL += "EmployeeServiceType,"
                _SQL += "HokmTypeCode,"
                _SQL += "StartDate,"
                _SQL += "EndDate,"
                _SQL += "MamorRegion,"
                _SQL += "OrganRegion,"
                _SQL += "JustificationDate,"
                _SQL += "JustificationNo,"
                _SQL += "ShPost,"
                _SQL += "SazPostCode,"
                _SQL += "MahaleKhedmat,"
                _SQL += "Consider,"
                _SQL += "YearBaz,"
                _SQL += "MonthBaz,"
                _SQL += "DayBaz,"
                _SQL += "YearGov,"
                _SQL += "MonthGov,"
                _SQL += "DayGov,"
                _SQL += "YearExp,"
                _SQL += "MonthExp,"
                _SQL += "DayExp,"
                _SQL += "PostNo,"
                _SQL += "ChildNo,"
                _SQL += "NumberOfChildren,"
                _SQL += "MarriageStatus,"
                _SQL += "UserCode,"
                _SQL += "EducationDocCode,"
                _SQL += "MainJobBranchCode,"
                _SQL += "RasteType,"
                _SQL += "EducationMajorCode,"
                _SQL += "Movement,"
                _SQL += "UnitCode,"
                _SQL += "YearErfaghi,"
                _SQL += "MonthErfaghi,"
                _SQL += "DayErfaghi,"
                _SQL += "RotbeKarshenas,"
                _SQL += "MoveToPayegahSerial,"
                _SQL += "IsargarType,"
                _SQL += "CurrentStatus,"
                _SQL += "CurrentStatusDate,"
                _SQL += "ShiftCode,"
                _SQL += "HokmDescription,"
                _SQL += "JobCode,"
                _SQL += "Grouh,"
                _SQL += "RotbehShoghli,"
                _SQL += "Tabageh,"
                _SQL += "OldTabaghe,"
                _SQL += "OccupationState,"
                _SQL += "OccupationStateDate,"
                _SQL += "OccupationStatus,"
                _SQL += "OccupationStatusDate,"
                _SQL += "SalaryStatus,"
                _SQL += "SalaryStatusDate,"
                _SQL += "SalaryStateType,"
                _SQL += "SalaryStateDate,"
                _SQL += "WorkTimeType,"
                _SQL += "WorkTimeTypeDate,"
                _SQL += "SalaryRaitoState,"
                _SQL += "SalaryRatioStateDate,"
                _SQL += "WorkRatioState,"
                _SQL += "WorkRaitoStateDate,"
                _SQL += "MostakhdemNo,"
                _SQL += "Signature,"
                _SQL += "DocumentScore,"
                _SQL += "SkillScore,"
                _SQL += "ZemnKhedmatScore,"
                _SQL += "SanavatScore,"
                _SQL += "ExperienceScore,"
                _SQL += "ManagementHistoryPercent,"
                _SQL += "SarparastiHistoryPercent,"
                _SQL += "AllScoresCalculated,"
                _SQL += "JobRatingDegree,"
                _SQL += "UserName,"
                _SQL += "ExtraChilds,"
                _SQL += "GeographyRegionUnit,"
                _SQL += "ManagementLevel,"
                _SQL += "HashCode,"
                _SQL += "ReshteTadrisCode,"
                _SQL += "AmozeshiJobBranchCode,"
                _SQL += "AmozeshiSazPostCode,"
                _SQL += "MartabeHamtrazi,"
                _SQL += "PayeHamtrazi,"
                _SQL += "DomesticEmployee,"
                _SQL += "DestinationRegionCode,"
                _SQL += "PayeErfaghiheyatElmi,"
                _SQL += "ReplacingFlag,"
                _SQL += "ModifiedTatbighFlag,"
                _SQL += "GozineshOkNumber,"
                _SQL += "GozineshOkDate,"
                _SQL += "ContractStartDate,"
                _SQL += "InsuranceType,"
                _SQL += "ExpertPersonel,"
                _SQL += "Paye,"
                _SQL += "PayeTashvighi,"
                _SQL += "PayeIsargari,"
                _SQL += "TabagheTashvigi,"
                _SQL += "ActivityHours,"
                _SQL += "ScoresModified,"
                _SQL += "BahreVariLevel,"
                _SQL += "RotbehShoghliHerfe,"
                _SQL += "Rotbe,"
                _SQL += "Rank,"
                ' The last name comes from the _PerfectTalent constant instead of a literal. Its
                ' value is "PerfectTalent", so the output looks the same as the other entries, and
                ' no comma follows it.
                _SQL += _PerfectTalent
        End Select
        ' For a selector other than 0 or 1, such as 2 or -1, this returns an empty string without
        ' raising an error. Callers can only spot an unknown selector by checking for an empty
        ' result.
        Return _SQL
    End Function
    ''' <summary>
    ''' A plain record for one row, with public fields named after the columns. Defaults are 0, 0.0,
    ''' String.Empty or False, so a new instance is an empty record rather than one full of Nothing.
    ''' Field names repeat the outer constant names, which hides those constants inside this class.
    ''' Here _EmpID means the Int64 field, and the column-name string must be written as
    ''' HokmKeshvariesData._EmpID.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Codes, counts and dates in this class are Int64, but the DataTable columns are
        ''' String-typed. A value read from a row, such as "12", must be parsed before it is stored
        ''' here and turned back into text when written to a row.
        ''' </summary>
        Public _EmpID As Int64 = 0
        Public _Serial As Int64 = 0
        Public _EventCode As Int64 = 0
        Public _RegionCode As Int64 = 0
        Public _EmployeeServiceType As Int64 = 0
        Public _HokmTypeCode As Int64 = 0
        Public _HokmNo As Int64 = 0
        ''' <summary>
        ''' Dates are held as Int64 numbers, not DateTime, so comparing or sorting these fields is a
        ''' plain numeric comparison.
        ''' </summary>
        Public _HokmDate As Int64 = 0
        Public _IssueDate As Int64 = 0
        Public _StartDate As Int64 = 0
        Public _EndDate As Int64 = 0
        Public _ActionDate As Int64 = 0
        Public _MamorRegion As Int64 = 0
        ''' <summary>
        ''' OrganRegion is kept as text, unlike the neighbouring MamorRegion and RegionCode, which
        ''' are Int64.
        ''' </summary>
        Public _OrganRegion As String = String.Empty
        Public _JustificationDate As Int64 = 0
        Public _JustificationNo As String = String.Empty
        ''' <summary>
        ''' ShPost and the other Boolean fields default to False. In the table they are String
        ''' columns, so the text a row holds must be converted to and from these Booleans.
        ''' </summary>
        Public _ShPost As Boolean = False
        Public _SazPostCode As Int64 = 0
        Public _MahaleKhedmat As Int64 = 0
        Public _Consider As String = String.Empty
        ''' <summary>
        ''' The Baz, Gov, Exp and Erfaghi groups are each split into year, month and day integers,
        ''' all 0 by default. Nothing in this class normalizes them, so a month value of 12 or more
        ''' is not carried into the year.
        ''' </summary>
        Public _YearBaz As Int64 = 0
        Public _MonthBaz As Int64 = 0
        Public _DayBaz As Int64 = 0
        Public _YearGov As Int64 = 0
        Public _MonthGov As Int64 = 0
        Public _DayGov As Int64 = 0
        Public _YearExp As Int64 = 0
        Public _MonthExp As Int64 = 0
        Public _DayExp As Int64 = 0
        Public _PostNo As String = String.Empty
        Public _ChildNo As Int64 = 0
        Public _NumberOfChildren As Int64 = 0
        Public _MarriageStatus As Int64 = 0
        Public _UserCode As Int64 = 0
        Public _EducationDocCode As Int64 = 0
        Public _MainJobBranchCode As Int64 = 0
        Public _RasteType As Int64 = 0
        Public _Time As Int64 = 0
        Public _EducationMajorCode As Int64 = 0
        Public _Movement As Boolean = False
        Public _UnitCode As Int64 = 0
        Public _YearErfaghi As Int64 = 0
        Public _MonthErfaghi As Int64 = 0
        Public _DayErfaghi As Int64 = 0
        Public _RotbeKarshenas As Int64 = 0
        Public _MoveToPayegahSerial As Int64 = 0
        Public _IsargarType As Int64 = 0
        Public _CurrentStatus As Int64 = 0
        Public _CurrentStatusDate As Int64 = 0
        Public _ShiftCode As Int64 = 0
        Public _HokmDescription As String = String.Empty
        Public _JobCode As Int64 = 0
        Public _Grouh As Int64 = 0
        Public _RotbehShoghli As Int64 = 0
        Public _Tabageh As Int64 = 0
        Public _OldTabaghe As Int64 = 0
        Public _OccupationState As Int64 = 0
        Public _OccupationStateDate As Int64 = 0
        Public _OccupationStatus As Int64 = 0
        Public _OccupationStatusDate As Int64 = 0
        Public _SalaryStatus As Int64 = 0
        Public _SalaryStatusDate As Int64 = 0
        Public _SalaryStateType As Int64 = 0
        Public _SalaryStateDate As Int64 = 0
        Public _WorkTimeType As Int64 = 0
        Public _WorkTimeTypeDate As Int64 = 0
        Public _SalaryRaitoState As Int64 = 0
        Public _SalaryRatioStateDate As Int64 = 0
        Public _WorkRatioState As Int64 = 0
        Public _WorkRaitoStateDate As Int64 = 0
        Public _MostakhdemNo As Int64 = 0
        Public _Signature As Boolean = False
        ''' <summary>
        ''' The five score fields are Double, so a fractional value such as 12.5 is kept exactly as
        ''' given. The two history percentages below are Int64 and hold whole numbers only.
        ''' </summary>
        Public _DocumentScore As Double = 0.0
        Public _SkillScore As Double = 0.0
        Public _ZemnKhedmatScore As Double = 0.0
        Public _SanavatScore As Double = 0.0
        Public _ExperienceScore As Double = 0.0
        Public _ManagementHistoryPercent As Int64 = 0
        Public _SarparastiHistoryPercent As Int64 = 0
        ''' <summary>
        ''' AllScoresCalculated and ScoresModified are independent Boolean flags; both are False for
        ''' a new record, and neither is set from the other here.
        ''' </summary>
        Public _AllScoresCalculated As Boolean = False
        ''' <summary>
        ''' ActionType uses the ClsGlobal._StatusKeshvari enum and starts as _New, so a newly
        ''' created record is marked new unless a caller changes it.
        ''' </summary>
        Public _ActionType As ClsGlobal._StatusKeshvari = ClsGlobal._StatusKeshvari._New
        Public _JobRatingDegree As Int64 = 0
        Public _NeedToEditSerial As Int64 = 0
        Public _UserName As String = String.Empty
        Public _ExtraChilds As Int64 = 0
        Public _GeographyRegionUnit As Int64 = 0
        Public _ManagementLevel As Int64 = 0
        ''' <summary>
        ''' HashCode is an ordinary stored field. It has no link to Object.GetHashCode, which this
        ''' class does not override.
        ''' </summary>
        Public _HashCode As Int64 = 0
        Public _ReshteTadrisCode As Int64 = 0
        Public _AmozeshiJobBranchCode As Int64 = 0
        Public _AmozeshiSazPostCode As Int64 = 0
        Public _MartabeHamtrazi As Int64 = 0
        Public _PayeHamtrazi As Int64 = 0
        Public _DomesticEmployee As Boolean = False
        Public _DestinationRegionCode As Int64 = 0
        Public _PayeErfaghiheyatElmi As Int64 = 0
        Public _ReplacingFlag As Int64 = 0
        Public _ModifiedTatbighFlag As Boolean = False
        Public _GozineshOkNumber As String = String.Empty
        Public _GozineshOkDate As Int64 = 0
        Public _ContractStartDate As Int64 = 0
        Public _InsuranceType As Int64 = 0
        Public _ExpertPersonel As Int64 = 0
        Public _Paye As Int64 = 0
        Public _PayeTashvighi As Int64 = 0
        Public _PayeIsargari As Int64 = 0
        Public _TabagheTashvigi As Int64 = 0
        Public _SendDate As Int64 = 0
        Public _ActivityHours As Int64 = 0
        Public _ScoresModified As Boolean = False
        Public _BahreVariLevel As Int64 = 0
        Public _RotbehShoghliHerfe As Int64 = 0
        Public _Rank As Int64 = 0
        Public _PerfectTalent As Int64 = 0
        ''' <summary>
        ''' These six flags default to ClsGlobal._Updated._No and pair with ActionType, EmpID,
        ''' Serial, SendDate, ActivityHours and BahreVariLevel; no other field has such a flag. This
        ''' class does not set them when the matching field changes, so whoever assigns one of those
        ''' fields must also set its flag.
        ''' </summary>
        Public _Update_ActionType As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_EmpID As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SendDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ActivityHours As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BahreVariLevel As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' This field has the same name as the outer _Selection enum, so its type is written in
        ''' full as HokmKeshvariesData._Selection. It starts at None, which is 0.
        ''' </summary>
        Public _Selection As HokmKeshvariesData._Selection = HokmKeshvariesData._Selection.None
    End Class
End Class
