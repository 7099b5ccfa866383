''' <summary>
''' Describes the MastPrses table and the input checks for its fields. The constructor builds 45
''' columns from the name constants. Validationfield, GetMaxLength and GetSqlCommand list the same
''' 45 fields in the same order, and GetMaxLength maps each enum value to a character limit.
''' GetValidationResults turns a ValidationResult code into a user message. InfoTable is a typed
''' holder for one row. Adding a field therefore takes a constant, a BuildTable line, an enum member
''' with the next number, a GetMaxLength case and a GetSqlCommand line, each in the same position.
''' </summary>
Public Class MastPrsesData

#Region "Declare"
    Inherits DataTable
    ''' <summary>
    ''' Used by BuildTable as the DataTable name and by GetSqlCommand as the prefix before every
    ''' column.
    ''' </summary>
    Public Const TablesName As String = "MastPrses"
    ''' <summary>
    ''' Column names for BuildTable; each matching Validationfield member uses the same identifier,
    ''' one per constant.
    ''' </summary>
    Public Const _EmpID As String = "EmpID"
    Public Const _IsarType As String = "IsarType"
    Public Const _IsarPercent As String = "IsarPercent"
    Public Const _MilitaryType As String = "MilitaryType"
    Public Const _MilitaryLife As String = "MilitaryLife"
    Public Const _EsaratLife As String = "EsaratLife"
    Public Const _RazmandegiTime As String = "RazmandegiTime"
    Public Const _IsarRelation As String = "IsarRelation"
    Public Const _AddressHome As String = "AddressHome"
    Public Const _PostCode As String = "PostCode"
    Public Const _UnitPostCode As String = "UnitPostCode"
    Public Const _PhoneNumber As String = "PhoneNumber"
    Public Const _MobileNumber As String = "MobileNumber"
    Public Const _AzmayeshiDate As String = "AzmayeshiDate"
    Public Const _RasmiDate As String = "RasmiDate"
    Public Const _EnterKhedmatDate As String = "EnterKhedmatDate"
    Public Const _LeaveKhedmatDate As String = "LeaveKhedmatDate"
    Public Const _ReligionType As String = "ReligionType"
    Public Const _FileNumber As String = "FileNumber"
    Public Const _EmpNo As String = "EmpNo"
    Public Const _InsuranceNumber As String = "InsuranceNumber"
    Public Const _TabagheGetDate As String = "TabagheGetDate"
    Public Const _NextTabagheGetDate As String = "NextTabagheGetDate"
    Public Const _RotbeGetDate As String = "RotbeGetDate"
    Public Const _NextRotbeGetDate As String = "NextRotbeGetDate"
    Public Const _HashCode As String = "HashCode"
    Public Const _End20Date As String = "End20Date"
    Public Const _JangiRegionTime As String = "JangiRegionTime"
    Public Const _EMail As String = "EMail"
    Public Const _MarriageDate As String = "MarriageDate"
    Public Const _SoldierDegree As String = "SoldierDegree"
    Public Const _InsuranceType As String = "InsuranceType"
    Public Const _SendDate As String = "SendDate"
    Public Const _JebheTimeInSoldiery As String = "JebheTimeInSoldiery"
    Public Const _MaskanStatus As String = "MaskanStatus"
    Public Const _AccNo As String = "AccNo"
    Public Const _BankBranchCode As String = "BankBranchCode"
    Public Const _BankBranchName As String = "BankBranchName"
    Public Const _ServiceStatus As String = "ServiceStatus"
    Public Const _TajilTabagheSal As String = "TajilTabagheSal"
    Public Const _TajilTabagheMah As String = "TajilTabagheMah"
    Public Const _TajilTabagheRooz As String = "TajilTabagheRooz"
    Public Const _TajilRotbeSal As String = "TajilRotbeSal"
    Public Const _TajilRotbeMah As String = "TajilRotbeMah"
    Public Const _TajilRotbeRooz As String = "TajilRotbeRooz"
#End Region

    ''' <summary>
    ''' Builds the columns at construction, so a new instance is ready for rows with no further
    ''' call.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Every column is added by name only, so each one holds String values, even those kept as Long
    ''' in InfoTable. Column N here is Validationfield value N.
    ''' </summary>
    Public Sub BuildTable()
        ' The table name is set before the columns, and a second call on the same instance throws,
        ' because DataColumnCollection.Add rejects a name already present.
        Me.TableName = TablesName
        Me.Columns.Add(_EmpID)
        Me.Columns.Add(_IsarType)
        Me.Columns.Add(_IsarPercent)
        Me.Columns.Add(_MilitaryType)
        Me.Columns.Add(_MilitaryLife)
        Me.Columns.Add(_EsaratLife)
        Me.Columns.Add(_RazmandegiTime)
        Me.Columns.Add(_IsarRelation)
        Me.Columns.Add(_AddressHome)
        Me.Columns.Add(_PostCode)
        Me.Columns.Add(_UnitPostCode)
        Me.Columns.Add(_PhoneNumber)
        Me.Columns.Add(_MobileNumber)
        Me.Columns.Add(_AzmayeshiDate)
        Me.Columns.Add(_RasmiDate)
        Me.Columns.Add(_EnterKhedmatDate)
        Me.Columns.Add(_LeaveKhedmatDate)
        Me.Columns.Add(_ReligionType)
        Me.Columns.Add(_FileNumber)
        Me.Columns.Add(_EmpNo)
        Me.Columns.Add(_InsuranceNumber)
        Me.Columns.Add(_TabagheGetDate)
        Me.Columns.Add(_NextTabagheGetDate)
        Me.Columns.Add(_RotbeGetDate)
        Me.Columns.Add(_NextRotbeGetDate)
        Me.Columns.Add(_HashCode)
        Me.Columns.Add(_End20Date)
        Me.Columns.Add(_JangiRegionTime)
        Me.Columns.Add(_EMail)
        Me.Columns.Add(_MarriageDate)
        Me.Columns.Add(_SoldierDegree)
        Me.Columns.Add(_InsuranceType)
        Me.Columns.Add(_SendDate)
        Me.Columns.Add(_JebheTimeInSoldiery)
        Me.Columns.Add(_MaskanStatus)
        Me.Columns.Add(_AccNo)
        Me.Columns.Add(_BankBranchCode)
        Me.Columns.Add(_BankBranchName)
        Me.Columns.Add(_ServiceStatus)
        Me.Columns.Add(_TajilTabagheSal)
        Me.Columns.Add(_TajilTabagheMah)
        Me.Columns.Add(_TajilTabagheRooz)
        Me.Columns.Add(_TajilRotbeSal)
        Me.Columns.Add(_TajilRotbeMah)
        Me.Columns.Add(_TajilRotbeRooz)
    End Sub


    ''' <summary>
    ''' Values run from 0 to 44 with no gaps, one per column. GetMaxLength switches on these values,
    ''' so a new member needs a matching case there, or its limit comes back as 0.
    ''' </summary>
    Enum Validationfield
        _EmpID = 0
        _IsarType = 1
        _IsarPercent = 2
        _MilitaryType = 3
        _MilitaryLife = 4
        _EsaratLife = 5
        _RazmandegiTime = 6
        _IsarRelation = 7
        _AddressHome = 8
        _PostCode = 9
        _UnitPostCode = 10
        _PhoneNumber = 11
        _MobileNumber = 12
        _AzmayeshiDate = 13
        _RasmiDate = 14
        _EnterKhedmatDate = 15
        _LeaveKhedmatDate = 16
        _ReligionType = 17
        _FileNumber = 18
        _EmpNo = 19
        _InsuranceNumber = 20
        _TabagheGetDate = 21
        _NextTabagheGetDate = 22
        _RotbeGetDate = 23
        _NextRotbeGetDate = 24
        _HashCode = 25
        _End20Date = 26
        _JangiRegionTime = 27
        _EMail = 28
        _MarriageDate = 29
        _SoldierDegree = 30
        _InsuranceType = 31
        _SendDate = 32
        _JebheTimeInSoldiery = 33
        _MaskanStatus = 34
        _AccNo = 35
        _BankBranchCode = 36
        _BankBranchName = 37
        _ServiceStatus = 38
        _TajilTabagheSal = 39
        _TajilTabagheMah = 40
        _TajilTabagheRooz = 41
        _TajilRotbeSal = 42
        _TajilRotbeMah = 43
        _TajilRotbeRooz = 44
    End Enum

    ''' <summary>
    ''' Outcome codes for checking one field; only the first four have a message in
    ''' GetValidationResults.
    ''' </summary>
    Enum ValidationResult
        FieldIsMissing = 0
        FieldIsNotValid = 1
        FieldIsToLong = 2
        FieldIsRepeat = 3
        ''' <summary>
        ''' With no explicit value this member takes 4, one more than FieldIsRepeat, and Valid then
        ''' takes 5. Inserting a member above them would shift both numbers.
        ''' </summary>
        NotValid
        Valid
    End Enum

    ''' <summary>
    ''' Returns the greatest number of characters accepted for a field. A value outside the enum,
    ''' such as CType(45, Validationfield), matches no case and returns 0, the default of the
    ''' function's return variable. A check of Len(text) &gt; limit would then reject any non-empty
    ''' text, e.g. Len("a") = 1 &gt; 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal ObjValidationfield As Validationfield) As Integer
        Select Case ObjValidationfield
            ' 19 is the digit count of Long.MaxValue (9223372036854775807), the type InfoTable
            ' uses for EmpID. PostCode, UnitPostCode and EmpNo use the same limit and are also
            ' Long there.
            Case Validationfield._EmpID
                GetMaxLength = 19
            Case Validationfield._IsarType
                GetMaxLength = 10
            Case Validationfield._IsarPercent
                GetMaxLength = 10
            Case Validationfield._MilitaryType
                GetMaxLength = 10
            Case Validationfield._MilitaryLife
                GetMaxLength = 10
            Case Validationfield._EsaratLife
                GetMaxLength = 10
            Case Validationfield._RazmandegiTime
                GetMaxLength = 10
            Case Validationfield._IsarRelation
                GetMaxLength = 10
            ' AddressHome has the largest free-text limit, 400. PhoneNumber, MobileNumber,
            ' FileNumber, InsuranceNumber, EMail and BankBranchName allow 100, and all of these
            ' are String in InfoTable.
            Case Validationfield._AddressHome
                GetMaxLength = 400
            Case Validationfield._PostCode
                GetMaxLength = 19
            Case Validationfield._UnitPostCode
                GetMaxLength = 19
            Case Validationfield._PhoneNumber
                GetMaxLength = 100
            Case Validationfield._MobileNumber
                GetMaxLength = 100
            ' Every field whose name ends in Date, this one through SendDate, is limited to 10
            ' characters and held as Long in InfoTable.
            Case Validationfield._AzmayeshiDate
                GetMaxLength = 10
            Case Validationfield._RasmiDate
                GetMaxLength = 10
            Case Validationfield._EnterKhedmatDate
                GetMaxLength = 10
            Case Validationfield._LeaveKhedmatDate
                GetMaxLength = 10
            Case Validationfield._ReligionType
                GetMaxLength = 10
            Case Validationfield._FileNumber
                GetMaxLength = 100
            Case Validationfield._EmpNo
                GetMaxLength = 19
            Case Validationfield._InsuranceNumber
                GetMaxLength = 100
            Case Validationfield._TabagheGetDate
                GetMaxLength = 10
            Case Validationfield._NextTabagheGetDate
                GetMaxLength = 10
            Case Validationfield._RotbeGetDate
                GetMaxLength = 10
            Case Validationfield._NextRotbeGetDate
                GetMaxLength = 10
            Case Validationfield._HashCode
                GetMaxLength = 10
            Case Validationfield._End20Date
                GetMaxLength = 10
            Case Validationfield._JangiRegionTime
                GetMaxLength = 10
            Case Validationfield._EMail
                GetMaxLength = 100
            Case Validationfield._MarriageDate
                GetMaxLength = 10
            Case Validationfield._SoldierDegree
                GetMaxLength = 10
            Case Validationfield._InsuranceType
                GetMaxLength = 10
            Case Validationfield._SendDate
                GetMaxLength = 10
            Case Validationfield._JebheTimeInSoldiery
                GetMaxLength = 10
            Case Validationfield._MaskanStatus
                GetMaxLength = 10
            ' AccNo is held as String in InfoTable, so every digit up to this limit is kept.
            Case Validationfield._AccNo
                GetMaxLength = 53
            Case Validationfield._BankBranchCode
                GetMaxLength = 10
            Case Validationfield._BankBranchName
                GetMaxLength = 100
            Case Validationfield._ServiceStatus
                GetMaxLength = 10
            ' The six Tajil fields each allow 10 characters and are Long in InfoTable.
            Case Validationfield._TajilTabagheSal
                GetMaxLength = 10
            Case Validationfield._TajilTabagheMah
                GetMaxLength = 10
            Case Validationfield._TajilTabagheRooz
                GetMaxLength = 10
            Case Validationfield._TajilRotbeSal
                GetMaxLength = 10
            Case Validationfield._TajilRotbeMah
                GetMaxLength = 10
            Case Validationfield._TajilRotbeRooz
                GetMaxLength = 10
        End Select
    End Function

    ''' <summary>
    ''' Maps a code to the fixed Persian text shown for it; nothing else is looked up.
    ''' </summary>
    Public Shared Function GetValidationResults(ByVal ObjValidationResult As ValidationResult) As String
        Select Case ObjValidationResult
            Case ValidationResult.FieldIsMissing
                GetValidationResults = "وجود مقدار الزامي مي باشد"
            Case ValidationResult.FieldIsNotValid
                GetValidationResults = "مقدار ورودي معتبر نمي باشد"
            Case ValidationResult.FieldIsToLong
                GetValidationResults = "طول ورودي بيش از حد مجاز مي باشد"
            Case ValidationResult.FieldIsRepeat
                GetValidationResults = "اطلاعات وارد شده ، تكراري مي باشد"
            ' NotValid (4), Valid (5) and any out-of-range value fall here and give an empty
            ' string, so an empty result means there is no message to show.
            Case Else
                GetValidationResults = ""
        End Select
    End Function

    ''' <summary>
    ''' Concatenates 45 table-qualified names, e.g.
    ''' "MastPrses.EmpID,MastPrses.IsarType,...,MastPrses.TajilRotbeRooz". They follow BuildTable's
    ''' order, so results read by position line up with the table's columns.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        GetSqlCommand = String.Empty
        ' The column part of each entry is a literal rather than the matching constant, so
        ' renaming a constant does not change this list.
        GetSqlCommand &= TablesName & ".EmpID,"
        GetSqlCommand &= TablesName & ".IsarType,"
        GetSqlCommand &= TablesName & ".IsarPercent,"
        GetSqlCommand &= TablesName & ".MilitaryType,"
        GetSqlCommand &= TablesName & ".MilitaryLife,"
        GetSqlCommand &= TablesName & ".EsaratLife,"
        GetSqlCommand &= TablesName & ".RazmandegiTime,"
        GetSqlCommand &= TablesName & ".IsarRelation,"
        GetSqlCommand &= TablesName & ".AddressHome,"
        GetSqlCommand &= TablesName & ".PostCode,"
        GetSqlCommand &= TablesName & ".UnitPostCode,"
        GetSqlCommand &= TablesName & ".PhoneNumber,"
        GetSqlCommand &= TablesName & ".MobileNumber,"
        GetSqlCommand &= TablesName & ".AzmayeshiDate,"
        GetSqlCommand &= TablesName & ".RasmiDate,"
        GetSqlCommand &= TablesName & ".EnterKhedmatDate,"
        GetSqlCommand &= TablesName & ".LeaveKhedmatDate,"
        GetSqlCommand &= TablesName & ".ReligionType,"
        GetSqlCommand &= TablesName & ".FileNumber,"
        GetSqlCommand &= TablesName & ".EmpNo,"
        GetSqlCommand &= TablesName & ".InsuranceNumber,"
        GetSqlCommand &= TablesName & ".TabagheGetDate,"
        GetSqlCommand &= TablesName & ".NextTabagheGetDate,"
        GetSqlCommand &= TablesName & ".RotbeGetDate,"
        GetSqlCommand &= TablesName & ".NextRotbeGetDate,"
        GetSqlCommand &= TablesName & ".HashCode,"
        GetSqlCommand &= TablesName & ".End20Date,"
        GetSqlCommand &= TablesName & ".JangiRegionTime,"
        GetSqlCommand &= TablesName & ".EMail,"
        GetSqlCommand &= TablesName & ".MarriageDate,"
        GetSqlCommand &= TablesName & ".SoldierDegree,"
        GetSqlCommand &= TablesName & ".InsuranceType,"
        GetSqlCommand &= TablesName & ".SendDate,"
        GetSqlCommand &= TablesName & ".JebheTimeInSoldiery,"
        GetSqlCommand &= TablesName & ".MaskanStatus,"
        GetSqlCommand &= TablesName & ".AccNo,"
        GetSqlCommand &= TablesName & ".BankBranchCode,"
        GetSqlCommand &= TablesName & ".BankBranchName,"
        GetSqlCommand &= TablesName & ".ServiceStatus,"
        GetSqlCommand &= TablesName & ".TajilTabagheSal,"
        GetSqlCommand &= TablesName & ".TajilTabagheMah,"
        GetSqlCommand &= TablesName & ".TajilTabagheRooz,"
        GetSqlCommand &= TablesName & ".TajilRotbeSal,"
        GetSqlCommand &= TablesName & ".TajilRotbeMah,"
        ' The last entry has no trailing comma, so text appended after the list must supply its
        ' own separator.
        GetSqlCommand &= TablesName & ".TajilRotbeRooz"
    End Function

#Region "Infrastructure"

    ''' <summary>
    ''' Typed holder for one row. Text fields and AccNo are String, and the rest are Long.
    ''' Unset numeric fields stay 0 and text fields stay empty, so 0 and empty cannot be told apart
    ''' from a stored value of 0 or empty.
    ''' </summary>
    Public Class InfoTable


        ''' <summary>
        ''' Fields follow the column order, one per column and 45 in all, followed by the update
        ''' flags.
        ''' </summary>
        Public _EmpID As Long = 0
        Public _IsarType As Long = 0
        Public _IsarPercent As Long = 0
        Public _MilitaryType As Long = 0
        Public _MilitaryLife As Long = 0
        Public _EsaratLife As Long = 0
        Public _RazmandegiTime As Long = 0
        Public _IsarRelation As Long = 0
        Public _AddressHome As String = String.Empty
        Public _PostCode As Long = 0
        Public _UnitPostCode As Long = 0
        Public _PhoneNumber As String = String.Empty
        Public _MobileNumber As String = String.Empty
        Public _AzmayeshiDate As Long = 0
        Public _RasmiDate As Long = 0
        Public _EnterKhedmatDate As Long = 0
        Public _LeaveKhedmatDate As Long = 0
        Public _ReligionType As Long = 0
        Public _FileNumber As String = String.Empty
        Public _EmpNo As Long = 0
        Public _InsuranceNumber As String = String.Empty
        Public _TabagheGetDate As Long = 0
        Public _NextTabagheGetDate As Long = 0
        Public _RotbeGetDate As Long = 0
        Public _NextRotbeGetDate As Long = 0
        Public _HashCode As Long = 0
        Public _End20Date As Long = 0
        Public _JangiRegionTime As Long = 0
        Public _EMail As String = String.Empty
        Public _MarriageDate As Long = 0
        Public _SoldierDegree As Long = 0
        Public _InsuranceType As Long = 0
        Public _SendDate As Long = 0
        Public _JebheTimeInSoldiery As Long = 0
        Public _MaskanStatus As Long = 0
        ''' <summary>
        ''' String rather than Long, as an account number may be longer than a Long holds (see the
        ''' AccNo length limit in GetMaxLength).
        ''' </summary>
        Public _AccNo As String = String.Empty
        Public _BankBranchCode As Long = 0
        Public _BankBranchName As String = String.Empty
        Public _ServiceStatus As Long = 0
        Public _TajilTabagheSal As Long = 0
        Public _TajilTabagheMah As Long = 0
        Public _TajilTabagheRooz As Long = 0
        Public _TajilRotbeSal As Long = 0
        Public _TajilRotbeMah As Long = 0
        Public _TajilRotbeRooz As Long = 0

        ''' <summary>
        ''' Only six fields carry an update flag: EmpID, SendDate, JebheTimeInSoldiery,
        ''' MaskanStatus, AccNo and BankBranchCode, each starting as _No. The other 39 fields have
        ''' none, so a change to them cannot be marked this way.
        ''' </summary>
        Public _Update_EmpID As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SendDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_JebheTimeInSoldiery As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MaskanStatus As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_AccNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BankBranchCode As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

#End Region

End Class
