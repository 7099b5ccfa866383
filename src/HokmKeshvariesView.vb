''' <summary>
''' Defines an in-memory table for records of the HokmKeshvaries table, with one column for each
''' string constant except _TablesName. It also holds the SQL column lists and a plain record type
''' for those rows. The constructor calls BuildTable, so every instance starts with the full schema
''' and no rows. GetSqlCommand is shared and needs no instance: it returns one of three
''' comma-separated column lists, each with nineteen items in the same order. InfoTable carries one
''' record as typed public fields, plus a few update flags and a _Selection value for code that
''' reads or writes that record.
''' </summary>
Public Class HokmKeshvariesView
    Inherits DataTable
    ''' <summary>
    ''' Name given to the DataTable in BuildTable; it is the only constant here that does not become
    ''' a column.
    ''' </summary>
    Public Const _TablesName As String = "HokmKeshvaries"
    ''' <summary>
    ''' Each constant from here down to _RotbehShoghliHerfe holds its own member name without the
    ''' leading underscore, so a member can be looked up by the column name it stands for.
    ''' </summary>
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _EventCode As String = "EventCode"
    Public Const _RegionCode As String = "RegionCode"
    Public Const _EmployeeServiceType As String = "EmployeeServiceType"
    Public Const _HokmTypeCode As String = "HokmTypeCode"
    Public Const _HokmNo As String = "HokmNo"
    ''' <summary>
    ''' HokmDate, IssueDate, StartDate, EndDate and ActionDate are held as Long in InfoTable, not as
    ''' dates, while their columns here are plain text.
    ''' </summary>
    Public Const _HokmDate As String = "HokmDate"
    Public Const _IssueDate As String = "IssueDate"
    Public Const _StartDate As String = "StartDate"
    Public Const _EndDate As String = "EndDate"
    Public Const _ActionDate As String = "ActionDate"
    Public Const _MamorRegion As String = "MamorRegion"
    Public Const _OrganRegion As String = "OrganRegion"
    Public Const _JustificationDate As String = "JustificationDate"
    Public Const _JustificationNo As String = "JustificationNo"
    ''' <summary>
    ''' InfoTable keeps ShPost as a Boolean, so this column holds that flag's text form when values
    ''' are copied across.
    ''' </summary>
    Public Const _ShPost As String = "ShPost"
    Public Const _SazPostCode As String = "SazPostCode"
    Public Const _MahaleKhedmat As String = "MahaleKhedmat"
    Public Const _Consider As String = "Consider"
    ''' <summary>
    ''' The Baz, Gov, Exp and Erfaghi values each come as Year/Month/Day triples stored in three
    ''' separate Long fields, not as a single value.
    ''' </summary>
    Public Const _YearBaz As String = "YearBaz"
    Public Const _MonthBaz As String = "MonthBaz"
    Public Const _DayBaz As String = "DayBaz"
    ''' <summary>
    ''' YearGov, MonthGov, DayGov and the matching Exp triple appear in all three GetSqlCommand
    ''' lists, always at positions 12 to 17.
    ''' </summary>
    Public Const _YearGov As String = "YearGov"
    Public Const _MonthGov As String = "MonthGov"
    Public Const _DayGov As String = "DayGov"
    Public Const _YearExp As String = "YearExp"
    Public Const _MonthExp As String = "MonthExp"
    Public Const _DayExp As String = "DayExp"
    Public Const _PostNo As String = "PostNo"
    ''' <summary>
    ''' ChildNo closes every GetSqlCommand list; the _Header list takes its text from this constant
    ''' rather than from a literal.
    ''' </summary>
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
    ''' <summary>
    ''' RotbehShoghli (with "h") and the _Rotbe column "RotbeShoghli" (without "h") are two separate
    ''' columns, and both are selected side by side in the _Header list.
    ''' </summary>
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
    ''' <summary>
    ''' InfoTable types ActionType as ClsGlobal._StatusKeshvari, not as a number, and marks it with
    ''' one of the update flags.
    ''' </summary>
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
    ''' <summary>
    ''' SendDate, ActivityHours and BahreVariLevel each have an _Update_ flag in InfoTable, as do
    ''' ActionType, EmpID and Serial.
    ''' </summary>
    Public Const _SendDate As String = "SendDate"
    Public Const _ActivityHours As String = "ActivityHours"
    Public Const _ScoresModified As String = "ScoresModified"
    Public Const _BahreVariLevel As String = "BahreVariLevel"
    Public Const _RotbehShoghliHerfe As String = "RotbehShoghliHerfe"
    ''' <summary>
    ''' The value "RotbeShoghli" differs from the member name. The _Header select list uses
    ''' "RotbeShoghli", the name the _Khadamat list gives the table column Rotbe.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    ''' <summary>
    ''' A new instance is built with its full schema, so callers can add rows at once without
    ''' calling BuildTable themselves.
    ''' </summary>
    Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Columns are added with Add(name) only, so each one has the DataColumn default type String.
    ''' Their ordinal order follows the order of the calls below. Calling BuildTable a second time
    ''' on the same instance makes DataColumnCollection throw, because every name would already
    ''' exist.
    ''' </summary>
    Public Sub BuildTable()
        ' TableName is set first, from _TablesName, so the table has its name before any column is
        ' added.
        Me.TableName = HokmKeshvariesView._TablesName
        ' EmpID and Serial are the first two columns, at ordinals 0 and 1; code that reads columns
        ' by index depends on this order.
        Me.Columns.Add(HokmKeshvariesView._EmpID)
        Me.Columns.Add(HokmKeshvariesView._Serial)
        Me.Columns.Add(HokmKeshvariesView._EventCode)
        Me.Columns.Add(HokmKeshvariesView._RegionCode)
        Me.Columns.Add(HokmKeshvariesView._EmployeeServiceType)
        Me.Columns.Add(HokmKeshvariesView._HokmTypeCode)
        Me.Columns.Add(HokmKeshvariesView._HokmNo)
        Me.Columns.Add(HokmKeshvariesView._HokmDate)
        Me.Columns.Add(HokmKeshvariesView._IssueDate)
        Me.Columns.Add(HokmKeshvariesView._StartDate)
        Me.Columns.Add(HokmKeshvariesView._EndDate)
        Me.Columns.Add(HokmKeshvariesView._ActionDate)
        Me.Columns.Add(HokmKeshvariesView._MamorRegion)
        Me.Columns.Add(HokmKeshvariesView._OrganRegion)
        Me.Columns.Add(HokmKeshvariesView._JustificationDate)
        Me.Columns.Add(HokmKeshvariesView._JustificationNo)
        Me.Columns.Add(HokmKeshvariesView._ShPost)
        Me.Columns.Add(HokmKeshvariesView._SazPostCode)
        Me.Columns.Add(HokmKeshvariesView._MahaleKhedmat)
        Me.Columns.Add(HokmKeshvariesView._Consider)
        Me.Columns.Add(HokmKeshvariesView._YearBaz)
        Me.Columns.Add(HokmKeshvariesView._MonthBaz)
        Me.Columns.Add(HokmKeshvariesView._DayBaz)
        Me.Columns.Add(HokmKeshvariesView._YearGov)
        Me.Columns.Add(HokmKeshvariesView._MonthGov)
        Me.Columns.Add(HokmKeshvariesView._DayGov)
        Me.Columns.Add(HokmKeshvariesView._YearExp)
        Me.Columns.Add(HokmKeshvariesView._MonthExp)
        Me.Columns.Add(HokmKeshvariesView._DayExp)
        Me.Columns.Add(HokmKeshvariesView._PostNo)
        Me.Columns.Add(HokmKeshvariesView._ChildNo)
        Me.Columns.Add(HokmKeshvariesView._NumberOfChildren)
        Me.Columns.Add(HokmKeshvariesView._MarriageStatus)
        Me.Columns.Add(HokmKeshvariesView._UserCode)
        Me.Columns.Add(HokmKeshvariesView._EducationDocCode)
        Me.Columns.Add(HokmKeshvariesView._MainJobBranchCode)
        Me.Columns.Add(HokmKeshvariesView._RasteType)
        Me.Columns.Add(HokmKeshvariesView._Time)
        Me.Columns.Add(HokmKeshvariesView._EducationMajorCode)
        Me.Columns.Add(HokmKeshvariesView._Movement)
        Me.Columns.Add(HokmKeshvariesView._UnitCode)
        Me.Columns.Add(HokmKeshvariesView._YearErfaghi)
        Me.Columns.Add(HokmKeshvariesView._MonthErfaghi)
        Me.Columns.Add(HokmKeshvariesView._DayErfaghi)
        Me.Columns.Add(HokmKeshvariesView._RotbeKarshenas)
        Me.Columns.Add(HokmKeshvariesView._MoveToPayegahSerial)
        Me.Columns.Add(HokmKeshvariesView._IsargarType)
        Me.Columns.Add(HokmKeshvariesView._CurrentStatus)
        Me.Columns.Add(HokmKeshvariesView._CurrentStatusDate)
        Me.Columns.Add(HokmKeshvariesView._ShiftCode)
        Me.Columns.Add(HokmKeshvariesView._HokmDescription)
        Me.Columns.Add(HokmKeshvariesView._JobCode)
        Me.Columns.Add(HokmKeshvariesView._Grouh)
        ' Column for RotbehShoghli; keep it apart from the _Rotbe column added last, whose name
        ' differs from this one by a single letter.
        Me.Columns.Add(HokmKeshvariesView._RotbehShoghli)
        Me.Columns.Add(HokmKeshvariesView._Tabageh)
        Me.Columns.Add(HokmKeshvariesView._OldTabaghe)
        Me.Columns.Add(HokmKeshvariesView._OccupationState)
        Me.Columns.Add(HokmKeshvariesView._OccupationStateDate)
        Me.Columns.Add(HokmKeshvariesView._OccupationStatus)
        Me.Columns.Add(HokmKeshvariesView._OccupationStatusDate)
        Me.Columns.Add(HokmKeshvariesView._SalaryStatus)
        Me.Columns.Add(HokmKeshvariesView._SalaryStatusDate)
        Me.Columns.Add(HokmKeshvariesView._SalaryStateType)
        Me.Columns.Add(HokmKeshvariesView._SalaryStateDate)
        Me.Columns.Add(HokmKeshvariesView._WorkTimeType)
        Me.Columns.Add(HokmKeshvariesView._WorkTimeTypeDate)
        Me.Columns.Add(HokmKeshvariesView._SalaryRaitoState)
        Me.Columns.Add(HokmKeshvariesView._SalaryRatioStateDate)
        Me.Columns.Add(HokmKeshvariesView._WorkRatioState)
        Me.Columns.Add(HokmKeshvariesView._WorkRaitoStateDate)
        Me.Columns.Add(HokmKeshvariesView._MostakhdemNo)
        Me.Columns.Add(HokmKeshvariesView._Signature)
        Me.Columns.Add(HokmKeshvariesView._DocumentScore)
        Me.Columns.Add(HokmKeshvariesView._SkillScore)
        Me.Columns.Add(HokmKeshvariesView._ZemnKhedmatScore)
        Me.Columns.Add(HokmKeshvariesView._SanavatScore)
        Me.Columns.Add(HokmKeshvariesView._ExperienceScore)
        Me.Columns.Add(HokmKeshvariesView._ManagementHistoryPercent)
        Me.Columns.Add(HokmKeshvariesView._SarparastiHistoryPercent)
        Me.Columns.Add(HokmKeshvariesView._AllScoresCalculated)
        Me.Columns.Add(HokmKeshvariesView._ActionType)
        Me.Columns.Add(HokmKeshvariesView._JobRatingDegree)
        Me.Columns.Add(HokmKeshvariesView._NeedToEditSerial)
        Me.Columns.Add(HokmKeshvariesView._UserName)
        Me.Columns.Add(HokmKeshvariesView._ExtraChilds)
        Me.Columns.Add(HokmKeshvariesView._GeographyRegionUnit)
        Me.Columns.Add(HokmKeshvariesView._ManagementLevel)
        Me.Columns.Add(HokmKeshvariesView._HashCode)
        Me.Columns.Add(HokmKeshvariesView._ReshteTadrisCode)
        Me.Columns.Add(HokmKeshvariesView._AmozeshiJobBranchCode)
        Me.Columns.Add(HokmKeshvariesView._AmozeshiSazPostCode)
        Me.Columns.Add(HokmKeshvariesView._MartabeHamtrazi)
        Me.Columns.Add(HokmKeshvariesView._PayeHamtrazi)
        Me.Columns.Add(HokmKeshvariesView._DomesticEmployee)
        Me.Columns.Add(HokmKeshvariesView._DestinationRegionCode)
        Me.Columns.Add(HokmKeshvariesView._PayeErfaghiheyatElmi)
        Me.Columns.Add(HokmKeshvariesView._ReplacingFlag)
        Me.Columns.Add(HokmKeshvariesView._ModifiedTatbighFlag)
        Me.Columns.Add(HokmKeshvariesView._GozineshOkNumber)
        Me.Columns.Add(HokmKeshvariesView._GozineshOkDate)
        Me.Columns.Add(HokmKeshvariesView._ContractStartDate)
        Me.Columns.Add(HokmKeshvariesView._InsuranceType)
        Me.Columns.Add(HokmKeshvariesView._ExpertPersonel)
        Me.Columns.Add(HokmKeshvariesView._Paye)
        Me.Columns.Add(HokmKeshvariesView._PayeTashvighi)
        Me.Columns.Add(HokmKeshvariesView._PayeIsargari)
        Me.Columns.Add(HokmKeshvariesView._TabagheTashvigi)
        Me.Columns.Add(HokmKeshvariesView._SendDate)
        Me.Columns.Add(HokmKeshvariesView._ActivityHours)
        Me.Columns.Add(HokmKeshvariesView._ScoresModified)
        Me.Columns.Add(HokmKeshvariesView._BahreVariLevel)
        Me.Columns.Add(HokmKeshvariesView._RotbehShoghliHerfe)
        ' Added last, this is the 113th column, which makes its ordinal 112 when counting from 0.
        Me.Columns.Add(HokmKeshvariesView._Rotbe)
    End Sub
    ''' <summary>
    ''' Chooses which column list GetSqlCommand builds: _Header with plain names, _Hamahang over
    ''' HokmHamahangs, or _Khadamat over HokmKeshvaries.
    ''' </summary>
    Public Enum _Select
        _Header
        _Hamahang
        _Khadamat
    End Enum
    ''' <summary>
    ''' Returns only the text between SELECT and FROM; the caller adds the keyword, the source and
    ''' any conditions. Every case appends nineteen items, each ending in a comma except the last,
    ''' so the result never ends with a comma. For example, _Header gives
    ''' "EmpID,MarriageStatus,Tabageh,...,TabagheTashvigi,ChildNo". Positions match across the three
    ''' lists, so the third item is always the group-like value and the last is always ChildNo.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Select As _Select) As String
        ' Starts empty, which is also what is returned when no case matches.
        Dim _StrSelect As String = String.Empty
        Select Case _Var_Select
            ' Every name is qualified with HokmKeshvaries, so the list stays unambiguous when the
            ' query joins tables that share column names such as EmpID.
            Case _Select._Khadamat
                _StrSelect &= "HokmKeshvaries.EmpID,"
                _StrSelect &= "HokmKeshvaries.MarriageStatus,"
                _StrSelect &= "HokmKeshvaries.Tabageh,"
                _StrSelect &= "HokmKeshvaries.EducationDocCode,"
                _StrSelect &= "HokmKeshvaries.EducationMajorCode,"
                ' RotbehShoghli, RotbehShoghliHerfe and the aliased Rotbe fill positions 6 to 8,
                ' the same slots that the _Hamahang list fills with RotbeKarshenas and two zero
                ' constants.
                _StrSelect &= "HokmKeshvaries.RotbehShoghli,"
                _StrSelect &= "HokmKeshvaries.RotbehShoghliHerfe,"
                ' The table's column is Rotbe; the alias gives it the name RotbeShoghli used at
                ' this position in the other two lists.
                _StrSelect &= "HokmKeshvaries.Rotbe as RotbeShoghli,"
                _StrSelect &= "HokmKeshvaries.EmployeeServiceType,"
                _StrSelect &= "HokmKeshvaries.RasteType,"
                _StrSelect &= "HokmKeshvaries.SazPostCode,"
                _StrSelect &= "HokmKeshvaries.YearGov,"
                _StrSelect &= "HokmKeshvaries.MonthGov,"
                _StrSelect &= "HokmKeshvaries.DayGov,"
                _StrSelect &= "HokmKeshvaries.YearExp,"
                _StrSelect &= "HokmKeshvaries.MonthExp,"
                _StrSelect &= "HokmKeshvaries.DayExp,"
                _StrSelect &= "HokmKeshvaries.TabagheTashvigi,"
                _StrSelect &= "HokmKeshvaries.ChildNo"
            ' Reads HokmHamahangs and keeps the nineteen-item layout. Gorooh at position 3 and
            ' RastehType at position 10 are not aliased, so their output names differ from Tabageh
            ' and RasteType in the other lists. RotbeKarshenas also differs, at position 6. Only
            ' the zero constants are renamed to match.
            Case _Select._Hamahang
                _StrSelect &= "HokmHamahangs.EmpID,"
                _StrSelect &= "HokmHamahangs.MarriageStatus,"
                _StrSelect &= "HokmHamahangs.Gorooh,"
                _StrSelect &= "HokmHamahangs.EducationDocCode,"
                _StrSelect &= "HokmHamahangs.EducationMajorCode,"
                _StrSelect &= "HokmHamahangs.RotbeKarshenas,"
                ' HokmHamahangs supplies no value here, so a literal 0 under the expected name
                ' keeps the item count and the later positions aligned; the leading space has no
                ' effect on the SQL.
                _StrSelect &= " 0 as RotbehShoghliHerfe,"
                _StrSelect &= " 0 as RotbeShoghli,"
                _StrSelect &= "HokmHamahangs.EmployeeServiceType,"
                _StrSelect &= "HokmHamahangs.RastehType,"
                _StrSelect &= "HokmHamahangs.SazPostCode,"
                _StrSelect &= "HokmHamahangs.YearGov,"
                _StrSelect &= "HokmHamahangs.MonthGov,"
                _StrSelect &= "HokmHamahangs.DayGov,"
                _StrSelect &= "HokmHamahangs.YearExp,"
                _StrSelect &= "HokmHamahangs.MonthExp,"
                _StrSelect &= "HokmHamahangs.DayExp,"
                ' TabagheTashvigi is filled with 0 in the same way, so position 18 exists in every
                ' list.
                _StrSelect &= " 0 as TabagheTashvigi,"
                _StrSelect &= "HokmHamahangs.ChildNo"
            ' Names are unqualified, so this list fits a source where each name resolves to a
            ' single column, such as a result whose columns already carry the alias names from the
            ' other two lists.
            Case _Select._Header
                _StrSelect &= "EmpID,"
                _StrSelect &= "MarriageStatus,"
                _StrSelect &= "Tabageh,"
                _StrSelect &= "EducationDocCode,"
                _StrSelect &= "EducationMajorCode,"
                _StrSelect &= "RotbehShoghli,"
                _StrSelect &= "RotbehShoghliHerfe,"
                _StrSelect &= "RotbeShoghli,"
                _StrSelect &= "EmployeeServiceType,"
                _StrSelect &= "RasteType,"
                _StrSelect &= "SazPostCode,"
                _StrSelect &= "YearGov,"
                _StrSelect &= "MonthGov,"
                _StrSelect &= "DayGov,"
                _StrSelect &= "YearExp,"
                _StrSelect &= "MonthExp,"
                _StrSelect &= "DayExp,"
                _StrSelect &= "TabagheTashvigi,"
                ' The constant's value is "ChildNo", so this item matches the last item of the
                ' other two cases.
                _StrSelect &= HokmKeshvariesView._ChildNo
            ' Reached only by a value cast to _Select outside its three members; the empty string
            ' is then returned as is.
            Case Else

        End Select
        ' Empty only from the Case Else path; each named case returns its nineteen items.
        Return _StrSelect
    End Function
    ''' <summary>
    ''' Mode value kept in InfoTable._Selection. Nothing here reads it, so its meaning comes from
    ''' the code that sets and checks that field. None is the default.
    ''' </summary>
    Public Enum _Selection
        None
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
    ''' Holds one record as typed public fields named like the constants above, but it has no field
    ''' for _Rotbe. Numbers start at 0, text at String.Empty and flags at False, so a field that was
    ''' never set cannot be told apart from one set to those values.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' EmpID and Serial are Long here, though the matching table columns hold text.
        ''' </summary>
        Public _EmpID As Long = 0
        Public _Serial As Long = 0
        Public _EventCode As Long = 0
        Public _RegionCode As Long = 0
        Public _EmployeeServiceType As Long = 0
        Public _HokmTypeCode As Long = 0
        Public _HokmNo As Long = 0
        ''' <summary>
        ''' Date fields are numeric Longs that start at 0, so 0 is what an unset date reads as.
        ''' </summary>
        Public _HokmDate As Long = 0
        Public _IssueDate As Long = 0
        Public _StartDate As Long = 0
        Public _EndDate As Long = 0
        Public _ActionDate As Long = 0
        Public _MamorRegion As Long = 0
        ''' <summary>
        ''' OrganRegion is text while MamorRegion just above is a Long, even though both are region
        ''' values.
        ''' </summary>
        Public _OrganRegion As String = String.Empty
        Public _JustificationDate As Long = 0
        Public _JustificationNo As String = String.Empty
        ''' <summary>
        ''' ShPost, Movement, Signature, AllScoresCalculated, DomesticEmployee, ModifiedTatbighFlag
        ''' and ScoresModified are the Boolean fields; all start False.
        ''' </summary>
        Public _ShPost As Boolean = False
        Public _SazPostCode As Long = 0
        Public _MahaleKhedmat As Long = 0
        Public _Consider As String = String.Empty
        Public _YearBaz As Long = 0
        Public _MonthBaz As Long = 0
        Public _DayBaz As Long = 0
        Public _YearGov As Long = 0
        Public _MonthGov As Long = 0
        Public _DayGov As Long = 0
        Public _YearExp As Long = 0
        Public _MonthExp As Long = 0
        Public _DayExp As Long = 0
        Public _PostNo As String = String.Empty
        Public _ChildNo As Long = 0
        Public _NumberOfChildren As Long = 0
        Public _MarriageStatus As Long = 0
        Public _UserCode As Long = 0
        Public _EducationDocCode As Long = 0
        Public _MainJobBranchCode As Long = 0
        Public _RasteType As Long = 0
        Public _Time As Long = 0
        Public _EducationMajorCode As Long = 0
        Public _Movement As Boolean = False
        Public _UnitCode As Long = 0
        Public _YearErfaghi As Long = 0
        Public _MonthErfaghi As Long = 0
        Public _DayErfaghi As Long = 0
        Public _RotbeKarshenas As Long = 0
        Public _MoveToPayegahSerial As Long = 0
        Public _IsargarType As Long = 0
        Public _CurrentStatus As Long = 0
        Public _CurrentStatusDate As Long = 0
        Public _ShiftCode As Long = 0
        Public _HokmDescription As String = String.Empty
        Public _JobCode As Long = 0
        Public _Grouh As Long = 0
        Public _RotbehShoghli As Long = 0
        Public _Tabageh As Long = 0
        Public _OldTabaghe As Long = 0
        Public _OccupationState As Long = 0
        Public _OccupationStateDate As Long = 0
        Public _OccupationStatus As Long = 0
        Public _OccupationStatusDate As Long = 0
        Public _SalaryStatus As Long = 0
        Public _SalaryStatusDate As Long = 0
        Public _SalaryStateType As Long = 0
        Public _SalaryStateDate As Long = 0
        Public _WorkTimeType As Long = 0
        Public _WorkTimeTypeDate As Long = 0
        Public _SalaryRaitoState As Long = 0
        Public _SalaryRatioStateDate As Long = 0
        Public _WorkRatioState As Long = 0
        Public _WorkRaitoStateDate As Long = 0
        Public _MostakhdemNo As Long = 0
        Public _Signature As Boolean = False
        ''' <summary>
        ''' The five score fields are Double so they can hold fractions; the two history percents
        ''' below are whole-number Longs.
        ''' </summary>
        Public _DocumentScore As Double = 0
        Public _SkillScore As Double = 0
        Public _ZemnKhedmatScore As Double = 0
        Public _SanavatScore As Double = 0
        Public _ExperienceScore As Double = 0
        Public _ManagementHistoryPercent As Long = 0
        Public _SarparastiHistoryPercent As Long = 0
        Public _AllScoresCalculated As Boolean = False
        ''' <summary>
        ''' A fresh record starts with ActionType set to ClsGlobal._StatusKeshvari._New.
        ''' </summary>
        Public _ActionType As ClsGlobal._StatusKeshvari = ClsGlobal._StatusKeshvari._New
        Public _JobRatingDegree As Long = 0
        Public _NeedToEditSerial As Long = 0
        Public _UserName As String = String.Empty
        Public _ExtraChilds As Long = 0
        Public _GeographyRegionUnit As Long = 0
        Public _ManagementLevel As Long = 0
        Public _HashCode As Long = 0
        Public _ReshteTadrisCode As Long = 0
        Public _AmozeshiJobBranchCode As Long = 0
        Public _AmozeshiSazPostCode As Long = 0
        Public _MartabeHamtrazi As Long = 0
        Public _PayeHamtrazi As Long = 0
        Public _DomesticEmployee As Boolean = False
        Public _DestinationRegionCode As Long = 0
        Public _PayeErfaghiheyatElmi As Long = 0
        Public _ReplacingFlag As Long = 0
        Public _ModifiedTatbighFlag As Boolean = False
        Public _GozineshOkNumber As String = String.Empty
        Public _GozineshOkDate As Long = 0
        Public _ContractStartDate As Long = 0
        Public _InsuranceType As Long = 0
        Public _ExpertPersonel As Long = 0
        Public _Paye As Long = 0
        Public _PayeTashvighi As Long = 0
        Public _PayeIsargari As Long = 0
        Public _TabagheTashvigi As Long = 0
        Public _SendDate As Long = 0
        Public _ActivityHours As Long = 0
        Public _ScoresModified As Boolean = False
        Public _BahreVariLevel As Long = 0
        Public _RotbehShoghliHerfe As Long = 0
        ''' <summary>
        ''' Six fields carry an update flag, and each flag starts at ClsGlobal._Updated._No:
        ''' ActionType, EmpID, Serial, SendDate, ActivityHours and BahreVariLevel. No other field
        ''' has one.
        ''' </summary>
        Public _Update_ActionType As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_EmpID As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SendDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ActivityHours As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BahreVariLevel As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The enum is named through HokmKeshvariesView so that it refers to the _Selection enum
        ''' and not to this field of the same name; it starts at None.
        ''' </summary>
        Public _Selection As _Selection = HokmKeshvariesView._Selection.None
    End Class
End Class
