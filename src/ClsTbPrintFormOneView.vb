''' <summary>
''' Defines three DataTable layouts for personnel records and builds the SQL select lists that feed
''' two of them. Each layout is fixed by the constructor, which adds one untyped (String) column per
''' name. ClstbPrs_MatchBy_EmployeesView and ClsTbPrsInsuranceView also have shared functions that
''' return a comma-separated column list with no SELECT keyword or FROM clause, for callers to place
''' inside a query. Each of those two classes nests an InfoTable holder of public fields with preset
''' defaults and no behaviour of its own. The only outside state read is ClsGlobal's current region
''' and database type, checked on every call of _GetSqlCommand.
''' </summary>
Public Class ClsTbPrintFormOneView
    Inherits DataTable
    '____________________________________________

    Public Const _TablesName As String = "Tb69"

    ''' <summary>
    ''' Each constant holds a column name, and _BuildTable adds a column for each of them except
    ''' _ID_TbPost. Changing a value renames the column for every caller that looks it up through
    ''' the constant.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _NFather As String = "NFather"

    Public Const _CMeli As String = "CMeli"
    Public Const _ShSh As String = "ShSh"
    Public Const _serialSh As String = "serialSh"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _MSodor As String = "MSodor"
    Public Const _Jensiat As String = "Jensiat"

    Public Const _madrak As String = "madrak"
    Public Const _DtMadrak As String = "DtMadrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    Public Const _Isar As String = "Isar"
    Public Const _TypeSandoughBazneshastegi As String = "TypeSandoughBazneshastegi"
    Public Const _dtEstekhdam As String = "dtEstekhdam"


    Public Const _Raste As String = "Raste"
    Public Const _Post As String = "Post"
    Public Const _ID_TbPost As String = "ID_TbPost"
    ''' <summary>
    ''' The constant's name and value differ: looking up _Rotbe reaches the column named
    ''' RotbeShoghli.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _Bimeh As String = "Bimeh"
    Public Const _MsBargharari As String = "MsBargharari"
    ''' <summary>
    ''' Here the value is dtEjra, while the same-named constant in ClstbPrs_MatchBy_EmployeesView
    ''' holds dtBazneshastegi, so the two constants are not interchangeable between the classes.
    ''' </summary>
    Public Const _dtBazneshastegi As String = "dtEjra"
    Public Const _DtFot As String = "DtFot"
    Public Const _DtBargharari As String = "DtBargharari"
    Public Const _mBargharariHoghogh As String = "mBargharariHoghogh"

    Public Const _Nbank As String = "Nbank"
    Public Const _ShHesab As String = "ShHesab"
    Public Const _Nshobe As String = "Nshobe"
    Public Const _Cshobe As String = "Cshobe"
    Public Const _Adress As String = "Address"
    Public Const _Tel As String = "Tel"
    Public Const _Mob As String = "Mob"
    Public Const _kPosti As String = "kPosti"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _Sabghe As String = "Sabghe"
    Public Const _Tedad As String = "Tedad"
    Public Const _MBorn As String = "Mborn"


    Public Const _SeriHarf As String = "SeriHarf"
    Public Const _SeriNumber As String = "SeriNumber"

    Public Const _SnDaftarKol As String = "SnDaftarKol"
    Public Const _SnForm As String = "Sn_Form"
    Public Const _DtForm As String = "Dt_Form"

    Public Const _DtStart As String = "Dtstart"
    Public Const _DtEnd As String = "DtEnd"


    ''' <summary>
    ''' The constants from _Per through _MSum become the last columns, added in this order after all
    ''' the personal, employment and bank columns.
    ''' </summary>
    Public Const _Per As String = "Per"
    Public Const _TabagheHokm As String = "TabagheHokm"
    Public Const _RotbeHokm As String = "RotbeHokm"
    Public Const _PerfectTalentHokm As String = "PerfectTalentHokm"
    Public Const _PostHokm As String = "PostHokm"
    Public Const _Shoghl As String = "Shoghl"
    Public Const _FogholadeModiriat As String = "FogholadeModiriat"
    Public Const _Shaghel As String = "Shaghel"
    Public Const _TafavotTatbigh As String = "TafavotTatbigh"
    Public Const _FogholadeIsargari As String = "FogholadeIsarGari"
    Public Const _KhGang As String = "KhGang"
    Public Const _Barjestegi As String = "Barjestegi"
    Public Const _FogholadeShoghl As String = "FogholadeShoghl"
    Public Const _FogholadeSakhtiKar As String = "FogholadeSakhtiKar"
    Public Const _Tadil As String = "Tadil"
    Public Const _FogholadeIsargari51 As String = "FogholadeIsarGari51"
    Public Const _MabeoTefavoteT2BandZM87Isaragran As String = "MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Vige As String = "Vige"
    Public Const _MSum As String = "MSum"

    ''' <summary>
    ''' Building the schema in the constructor means every instance starts with the full column set
    ''' and no rows.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub
    '_________________________________________________________________
    Sub _BuildTable()
        ' Columns.Add with only a name creates a String column, so every value stored here is text
        ' whatever its source type. Adding a name that is already present raises
        ' DuplicateNameException, so the constant values must stay distinct.
        With Me
            .TableName = _TablesName
            ' The first column takes the table's own name (Tb69), which puts it at ordinal 0 ahead
            ' of _Code.
            .Columns.Add(ClsTbPrintFormOneView._TablesName)
            .Columns.Add(_Code)
            .Columns.Add(_Name)
            .Columns.Add(_Family)
            .Columns.Add(_NFather)

            .Columns.Add(_CMeli)
            .Columns.Add(_ShSh)
            .Columns.Add(_serialSh)
            .Columns.Add(_DtBorn)
            .Columns.Add(_MSodor)
            .Columns.Add(_Jensiat)

            .Columns.Add(_madrak)
            .Columns.Add(_DtMadrak)
            .Columns.Add(_ReshteMadrak)
            .Columns.Add(_Isar)
            .Columns.Add(_TypeSandoughBazneshastegi)
            .Columns.Add(_dtEstekhdam)


            .Columns.Add(_Raste)
            .Columns.Add(_Post)
            .Columns.Add(_Rotbe)
            .Columns.Add(_PerfectTalent)
            .Columns.Add(_Tabaghe)
            .Columns.Add(_Bimeh)
            .Columns.Add(_MsBargharari)
            ' This adds a column named dtEjra, the value of _dtBazneshastegi in this class.
            .Columns.Add(_dtBazneshastegi)
            .Columns.Add(_DtFot)
            .Columns.Add(_DtBargharari)
            .Columns.Add(_mBargharariHoghogh)

            .Columns.Add(_Nbank)
            .Columns.Add(_ShHesab)
            .Columns.Add(_Nshobe)
            .Columns.Add(_Cshobe)
            .Columns.Add(_Adress)
            .Columns.Add(_Tel)
            .Columns.Add(_Mob)
            .Columns.Add(_kPosti)
            .Columns.Add(_ShMostakhdem)
            .Columns.Add(_Sabghe)
            .Columns.Add(_Tedad)
            .Columns.Add(_MBorn)


            .Columns.Add(_SeriHarf)
            .Columns.Add(_SeriNumber)

            .Columns.Add(_SnDaftarKol)
            .Columns.Add(_SnForm)
            .Columns.Add(_DtForm)

            .Columns.Add(_DtStart)
            .Columns.Add(_DtEnd)



            .Columns.Add(_Per)
            .Columns.Add(_TabagheHokm)
            .Columns.Add(_RotbeHokm)
            .Columns.Add(_PerfectTalentHokm)
            .Columns.Add(_PostHokm)
            .Columns.Add(_Shoghl)
            .Columns.Add(_FogholadeModiriat)
            .Columns.Add(_Shaghel)
            .Columns.Add(_TafavotTatbigh)
            .Columns.Add(_FogholadeIsargari)
            .Columns.Add(_KhGang)
            .Columns.Add(_Barjestegi)
            .Columns.Add(_FogholadeShoghl)
            .Columns.Add(_FogholadeSakhtiKar)
            .Columns.Add(_Tadil)
            .Columns.Add(_FogholadeIsargari51)
            .Columns.Add(_MabeoTefavoteT2BandZM87Isaragran)
            .Columns.Add(_Vige)
            .Columns.Add(_MSum)

        End With
    End Sub

End Class
''' <summary>
''' The constants hold source field names such as Code and Family. The table's columns instead use
''' target names like EmpID and LastName, which GetSqlCommand assigns as aliases to those source
''' fields.
''' </summary>
Public Class ClstbPrs_MatchBy_EmployeesView
    Inherits System.Data.DataTable
    ''' <summary>
    ''' The table name is the class name itself, and BuildTable copies it into TableName.
    ''' </summary>
    Public Const TablesName As String = "ClstbPrs_MatchBy_EmployeesView"
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShSh As String = "ShSh"
    Public Const _SerialSh As String = "serialSh"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _MSodor As String = "MSodor"
    Public Const _Jensiat As String = "Jensiat"

    Public Const _madrak As String = "madrak"
    Public Const _DtMadrak As String = "DtMadrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    Public Const _Isar As String = "Isar"
    Public Const _TypeSandoughBazneshastegi As String = "TypeSandoughBazneshastegi"
    Public Const _dtEstekhdam As String = "dtEstekhdam"


    Public Const _Raste As String = "Raste"
    Public Const _Post As String = "Post"
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _Bimeh As String = "Bimeh"
    Public Const _MsBargharari As String = "MsBargharari"
    ''' <summary>
    ''' In this class the value is dtBazneshastegi, not the dtEjra used by the same-named constant
    ''' in ClsTbPrintFormOneView.
    ''' </summary>
    Public Const _dtBazneshastegi As String = "dtBazneshastegi"
    Public Const _DtFot As String = "DtFot"
    Public Const _DtBargharari As String = "DtBargharari"
    Public Const _mBargharariHoghogh As String = "mBargharariHoghogh"

    Public Const _Nbank As String = "Nbank"
    Public Const _ShHesab As String = "ShHesab"
    Public Const _Nshobe As String = "Nshobe"
    Public Const _Cshobe As String = "Cshobe"
    Public Const _Adress As String = "Address"
    Public Const _Tel As String = "Tel"
    Public Const _Mob As String = "Mob"
    Public Const _kPosti As String = "kPosti"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _Sabghe As String = "Sabghe"
    ''' <summary>
    ''' ID_TbPrs is the first item GetSqlCommand selects, and it keeps its source name without an
    ''' alias.
    ''' </summary>
    Public Const _Id_TbPrs As String = "ID_TbPrs"
    Public Const _Tedad As String = "Tedad"
    Public Const _Month As String = "Month"
    Public Const _Day As String = "Day"
    Public Const _SeriHarf As String = "SeriHarf"
    Public Const _SeriNumber As String = "SeriNumber"
    Public Const _StateBaz As String = "StateBaz"
    Public Const _MBorn As String = "Mborn"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _SalTagrobe As String = "SalTagrobe"
    Public Const _MahTagrobe As String = "MahTagrobe"
    Public Const _RozTagrobe As String = "RozTagrobe"

    Public Const _SnDaftarKol As String = "SnDaftarKol"
    Public Const _SnForm As String = "Sn_Form"
    Public Const _DtForm As String = "Dt_Form"


    Public Const _GorohTashvighi As String = "GorohTashvighi"
    Public Const _GorohErfaghi As String = "GorohErfaghi"
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _TabagheTashvighi As String = "TabagheTashvighi"

    Public Const _Status_Taahol As String = "Status_Taahol"
    Public Const _RegionShahrdari_TbPrs As String = "RegionShahrdari_TbPrs"
    Public Const _InsuranceOmr_TbPrs As String = "InsuranceOmr_TbPrs"
    Public Const _StatusWife_TbPrs As String = "StatusWife_TbPrs"
    Public Const _Dt_Ejra As String = "Dt_Ejra"
    Public Const _ID_TbPrs_Transfer As String = "ID_TbPrs_Transfer"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _Rank As String = "Rank"
    Public Const _GradeRotbe As String = "GradeRotbe"
    '________________________________________________________________
    Public Sub New()
        ' MyBase.New creates the empty table before BuildTable adds the columns. BuildTable is
        ' public, so calling it again on the same instance would re-add existing names and throw
        ' DuplicateNameException.
        MyBase.New()
        Call BuildTable()
    End Sub
    '________________________________________________________________
    Public Sub BuildTable()
        TableName = ClstbPrs_MatchBy_EmployeesView.TablesName
        ' These names are the aliases produced by GetSqlCommand; for example, Code as EmpID fills
        ' this column. Only Name comes from a constant, because GetSqlCommand aliases Name to
        ' itself.
        Columns.Add("EmpID")
        Columns.Add("LastName")
        Columns.Add(ClstbPrs_MatchBy_EmployeesView._Name)
        Columns.Add("FatherName")
        Columns.Add("Birthplace")
        Columns.Add("IssuePlace")
        Columns.Add("BirthDate")
        Columns.Add("IdNo")
        Columns.Add("NationalCode")
        Columns.Add("Seri")
        Columns.Add("SerialId")

        Columns.Add("Gender")
        Columns.Add("SeriID")

        Columns.Add("AddressHome")
        Columns.Add("PhoneNumber")
        Columns.Add("MobileNumber")
        ' GetSqlCommand has no alias named AzmayeshiDate, while RasmiDate comes from dtEstekhdam.
        Columns.Add("AzmayeshiDate")
        Columns.Add("RasmiDate")
        Columns.Add("BankBranchCode")
        Columns.Add("BankBranchName")
        ' The three TajilTabaghe columns correspond to the literal 0 items in GetSqlCommand rather
        ' than to a source field.
        Columns.Add("TajilTabagheSal")
        Columns.Add("TajilTabagheMah")
        Columns.Add("TajilTabagheRooz")
        Columns.Add("PostCode")
        Columns.Add("EmployeeServiceType")
        Columns.Add("SazPostCode")
        Columns.Add("RasteType")
        Columns.Add("IsargarType")
        Columns.Add("RotbehShoghli")
        Columns.Add("Tabageh")
        Columns.Add("MostakhdemNo")
        Columns.Add("ActionType")
        Columns.Add("TabagheTashvigi")
        Columns.Add("EducationDocCode")
        Columns.Add("EducationMajorCode")
        Columns.Add("InsuranceType")
        Columns.Add("MarriageStatus")


        ' Date is the alias for DtMadrak and MajorCode is a literal 0, while GetSqlCommand has no
        ' alias named EduDocCode.
        Columns.Add("Date")
        Columns.Add("EduDocCode")
        Columns.Add("MajorCode")
    End Sub
    '________________________________________
    '____________________________________________
    Public Shared Function GetSqlCommand() As String
        Dim SqlSt As String = String.Empty
        ' This item is unaliased, so it arrives under the name ID_TbPrs, which is not among the
        ' columns BuildTable adds.
        SqlSt += "ID_TbPrs,"
        SqlSt += "Code as EmpID,"
        SqlSt += "Family as LastName,"
        SqlSt += "Name as Name,"
        SqlSt += "NFather as FatherName,"

        SqlSt += "Mborn as Birthplace,"

        SqlSt += "MSodor as IssuePlace,"
        SqlSt += "DtBorn as BirthDate,"
        SqlSt += "ShSh as IdNo,"
        SqlSt += "CMeli as NationalCode,"
        SqlSt += "SeriHarf as Seri,"
        SqlSt += "serialSh as SerialId,"


        SqlSt += "Jensiat as Gender,"
        SqlSt += "SeriNumber as SeriID,"


        SqlSt += "Address as AddressHome,"
        SqlSt += "Tel as PhoneNumber,"
        SqlSt += "Mob as MobileNumber,"

        SqlSt += "dtEstekhdam as RasmiDate,"
        SqlSt += "Cshobe as BankBranchCode,"
        SqlSt += "Nshobe as BankBranchName,"
        ' Literal zeros rather than columns: every row gets 0 for TajilTabagheSal, TajilTabagheMah
        ' and TajilTabagheRooz. The concatenation produces the text " 0 as TajilTabagheSal,".
        SqlSt += " 0" + " as TajilTabagheSal,"
        SqlSt += " 0" + " as TajilTabagheMah,"

        SqlSt += " 0" + " as TajilTabagheRooz,"

        SqlSt += "kPosti as PostCode,"
        SqlSt += "TypeEstekhdam as EmployeeServiceType,"


        ' ID_TbPost and Post become SazPostCode and SazPostDescription. BuildTable has a
        ' SazPostCode column but none named SazPostDescription.
        SqlSt += "ID_TbPost as SazPostCode,"
        SqlSt += "Post as SazPostDescription,"

        SqlSt += "Raste as RasteType,"
        ' The Null literal gives every row SQL NULL for IsargarType; the Isar source field is not
        ' selected at all.
        SqlSt += " Null" + " as IsargarType,"
        SqlSt += "RotbeShoghli as RotbehShoghli,"
        ' PerfectTalent is renamed ExpertPersonel, a name that does not appear among the table's
        ' columns.
        SqlSt += "PerfectTalent as ExpertPersonel,"
        SqlSt += "Tabaghe as Tabageh,"
        SqlSt += "ShMostakhdem as MostakhdemNo,"
        SqlSt += " 0" + " as ActionType,"
        SqlSt += "TabagheTashvighi as TabagheTashvigi,"

        SqlSt += "madrak as EducationDocCode,"
        SqlSt += "ReshteMadrak as MajorDescription,"
        SqlSt += "TypeSandoughBazneshastegi as InsuranceType,"
        SqlSt += "Status_Taahol as MarriageStatus,"
        SqlSt += "ChildNo as ChildNo,"

        ' RotbehShoghliHerfe is a constant 0 for every row, and GradeRotbe is selected under the
        ' alias Rotbe.
        SqlSt += " 0" + " as RotbehShoghliHerfe,"
        SqlSt += "GradeRotbe as Rotbe,"
        SqlSt += "Rank as Rank,"
        SqlSt += "ShHesab as ShHesab,"

        SqlSt += "Nbank as Nbank,"

        ' DtMadrak is selected as Date. The following MajorCode item is the last one and carries
        ' no trailing comma.
        SqlSt += "DtMadrak as Date,"
        SqlSt += " 0" + " as MajorCode"
        Return SqlSt
    End Function
    '______________________________________________
    Public Class InfoTable
        ''' <summary>
        ''' The fields mirror the outer constants but carry typed defaults: text starts as an empty
        ''' string and numbers at 0, so an unset field reads as a value rather than Nothing.
        ''' </summary>
        Public _Code As String = String.Empty
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _SerialSh As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _Jensiat As String = String.Empty

        ''' <summary>
        ''' _madrak is an Integer here, while the madrak column and constant are text, so moving the
        ''' value between them needs a conversion.
        ''' </summary>
        Public _madrak As Integer = 0
        Public _DtMadrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Isar As String = String.Empty
        Public _TypeSandoughBazneshastegi As String = String.Empty
        Public _dtEstekhdam As String = String.Empty


        Public _Raste As String = String.Empty
        Public _Post As String = String.Empty
        Public _Rotbe As String = String.Empty
        Public _Tabaghe As Integer = 0
        Public _Bimeh As String = String.Empty
        Public _MsBargharari As String = String.Empty
        Public _dtBazneshastegi As String = String.Empty
        Public _DtFot As String = String.Empty
        Public _DtBargharari As String = String.Empty
        Public _mBargharariHoghogh As String = String.Empty

        Public _Nbank As String = String.Empty
        Public _ShHesab As String = String.Empty
        Public _Nshobe As String = String.Empty
        Public _Cshobe As String = String.Empty
        Public _Adress As String = String.Empty
        Public _Tel As String = String.Empty
        Public _Mob As String = String.Empty
        Public _kPosti As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _Sabghe As String = String.Empty
        Public _tedad As String = String.Empty
        ''' <summary>
        ''' _ID_TbPrs is a Long, matching the unaliased ID_TbPrs item that GetSqlCommand selects
        ''' first.
        ''' </summary>
        Public _ID_TbPrs As Long = 0
        Public _Month As String = String.Empty
        Public _Day As String = String.Empty
        Public _SeriHarf As String = String.Empty
        Public _SeriNumber As String = String.Empty


        Public _StateBaz As Integer = 0
        Public _MBorn As String = String.Empty
        Public _TypeEstekhdam As String = String.Empty

        Public _SalTagrobe As Integer = 0
        Public _MahTagrobe As Integer = 0
        Public _RozTagrobe As Integer = 0

        Public _SnDaftarKol As String = String.Empty
        Public _SnForm As String = String.Empty
        Public _DtForm As String = String.Empty


        Public _GorohTashvighi As Integer = 0
        Public _GorohErfaghi As Integer = 0
        Public _ID_Mantaghe As Long = 0
        Public _TabagheTashvighi As Integer = 0

        ''' <summary>
        ''' Initialising the enum field with 0 selects whichever ClsGlobal._Taahol member has the
        ''' underlying value 0.
        ''' </summary>
        Public _Status_Taahol As ClsGlobal._Taahol = 0
        Public _RegionShahrdari_TbPrs As Integer = 0
        Public _InsuranceOmr_TbPrs As Integer = 0
        Public _StatusWife_TbPrs As Integer = 0
        Public _Dt_Ejra As String = String.Empty
        ''' <summary>
        ''' This field has no initializer, so it stays Nothing until assigned, unlike the other
        ''' string fields.
        ''' </summary>
        Public _ID_TbPrs_Transfer As String
        ''' <summary>
        ''' CStr(0) stores the text "0", so ChildNo starts as a numeric string, not as an empty
        ''' string.
        ''' </summary>
        Public _ChildNo As String = CStr(0)
        Public _Rank As Integer = 0
        Public _GradeRotbe As Integer = 0

        ''' <summary>
        ''' There are nine _Update_ flags, each named after one of the fields above (Status_Taahol
        ''' through GradeRotbe), and all start at ClsGlobal._Updated._No. Nothing in this class
        ''' changes them.
        ''' </summary>
        Public _Update_Status_Taahol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RegionShahrdari_TbPrs As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_InsuranceOmr_TbPrs As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_StatusWife_TbPrs As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Dt_Ejra As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Isar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The constructor is empty; every default comes from the field initializers.
        ''' </summary>
        Public Sub New()
        End Sub
    End Class

End Class

''' <summary>
''' Unlike the other two tables, no TableName is assigned, and the columns are added directly in the
''' constructor from literal names rather than constants.
''' </summary>
Public Class ClsTbPrsInsuranceView
    Inherits DataTable
    ''' <summary>
    ''' Every column added here has a same-named alias in the non-header list of _GetSqlCommand.
    ''' That list also returns NFather, DtBorn, ShSh and ID_Mantaghe, which have no column here.
    ''' </summary>
    Public Sub New()

        Columns.Add("CMeli")
        Columns.Add("Code")
        Columns.Add("Name")
        Columns.Add("Family")
        Columns.Add("ID_TbPrs")


        Columns.Add("Jensiat")

        Columns.Add("Status_Taahol")
        Columns.Add("StatusWife_TbPrs")
        Columns.Add("RegionShahrdari_TbPrs")
        Columns.Add("Isar")
        Columns.Add("SnDaftarKol")
        Columns.Add("Address")
        Columns.Add("kPosti")
        Columns.Add("Mob")
        Columns.Add("Tel")
        Columns.Add("ShHesab")
        Columns.Add("Cshobe")
        Columns.Add("Nshobe")

        ' Dt_Ejra comes before InsuranceOmr_TbPrs here, but after it in _GetSqlCommand, so
        ' matching these columns to the query relies on names, not positions.
        Columns.Add("Dt_Ejra")
        Columns.Add("InsuranceOmr_TbPrs")


        ' These four columns and ID_TbInsurance are the only ones sourced from Tb01; all the
        ' others come from Tb22.
        Columns.Add("Primary_TbInsurance")
        Columns.Add("One_TbInsurance")
        Columns.Add("Two_TbInsurance")
        Columns.Add("Three_TbInsurance")
        Columns.Add("ID_TbInsurance")
    End Sub
    '____________________________________________________________
    Public Shared Function _GetSqlCommand(Optional ByVal _Header As Boolean = False) As String
        Dim _StrSqlCommand As String = String.Empty
        If _Header Then

            ' The first item has no leading comma and every later one starts with a comma, so new
            ' items can be appended at the end of either list.
            _StrSqlCommand += "CMeli"
            _StrSqlCommand += ",Code"
            _StrSqlCommand += ",Name"
            _StrSqlCommand += ",Family"
            _StrSqlCommand += ",Jensiat"
            _StrSqlCommand += ",Status_Taahol"
            _StrSqlCommand += ",StatusWife_TbPrs"
            _StrSqlCommand += ",RegionShahrdari_TbPrs"
            _StrSqlCommand += ",Isar"
            _StrSqlCommand += ",SnDaftarKol"
            _StrSqlCommand += ",Address"
            _StrSqlCommand += ",kPosti"
            _StrSqlCommand += ",Mob"
            _StrSqlCommand += ",Tel"
            _StrSqlCommand += ",ShHesab"
            _StrSqlCommand += ",Cshobe"
            _StrSqlCommand += ",Nshobe"
            _StrSqlCommand += ",NFather"
            _StrSqlCommand += ",DtBorn"
            _StrSqlCommand += ",ShSh"
            _StrSqlCommand += ",InsuranceOmr_TbPrs"
            _StrSqlCommand += ",Dt_Ejra"
            _StrSqlCommand += ",ID_Mantaghe"
            _StrSqlCommand += ",Primary_TbInsurance"
            _StrSqlCommand += ",One_TbInsurance"
            _StrSqlCommand += ",Two_TbInsurance"
            _StrSqlCommand += ",Three_TbInsurance"
            _StrSqlCommand += ",ID_TbInsurance"

            ' Name_Mantaghe is a constant text column, the same for every row. For the
            ' _Tehran_Shahr_Bazneshastegi region it is an empty literal; for any other region it
            ' is that region's display name.
            If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                _StrSqlCommand += " , '' as Name_Mantaghe "
            Else

                ' GetString_Manategh supplies the display name, and the two Replace calls strip a
                ' fixed leading phrase and a fixed trailing phrase; Replace leaves the text
                ' unchanged when a phrase is absent. The result is wrapped in single quotes so
                ' that it enters the query as a string literal.
                _StrSqlCommand += " , '" + ClsGlobal.GetString_Manategh(ClsGlobal._CurrentMantaghe).Replace("مدیریت آموزش و پرورش منطقه ", "").Replace(" شهر تهران", "") + "'" + " as Name_Mantaghe"
            End If

        Else

            ' Or evaluates both comparisons. For the Network and Local_SqlExperss database types,
            ' each field reference is passed through ClsGlobal._GetString_DecryptByPassPhrase; all
            ' other types take the plain branch further down.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then


                ' Each call receives the source reference (Tb22.Col139 here), the alias (CMeli),
                ' and the same four trailing arguments. Its returned fragments are joined with
                ' commas, with none before the first.
                _StrSqlCommand += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col139", "CMeli", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col135", "Code", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col136", "Name", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col137", "Family", ClsGlobal._TypeItem._Select_Hedear, False, "", False)


                ' Tb22.Col170 supplies ID_TbPrs in both branches, though the header list does not
                ' include ID_TbPrs at all.
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col170", "ID_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)


                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col144", "Jensiat", ClsGlobal._TypeItem._Select_Hedear, False, "", False)


                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col888", "Status_Taahol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col891", "StatusWife_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col889", "RegionShahrdari_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col147", "Isar", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col454", "SnDaftarKol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col164", "Address", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col167", "kPosti", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col166", "Mob", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col165", "Tel", ClsGlobal._TypeItem._Select_Hedear, False, "", False)


                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col161", "ShHesab", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col163", "Cshobe", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col162", "Nshobe", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col138", "NFather", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col142", "DtBorn", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col140", "ShSh", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col138", "NFather", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col890", "InsuranceOmr_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col892", "Dt_Ejra", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col722", "ID_Mantaghe", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                ' From here on the references point at Tb01, which the surrounding query must join
                ' alongside Tb22.
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb01.Col009", "Primary_TbInsurance", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb01.Col010", "One_TbInsurance", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb01.Col011", "Two_TbInsurance", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                _StrSqlCommand += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb01.Col012", "Three_TbInsurance", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

                ' ID_TbInsurance is the one item in this branch written directly as Tb01.Col006
                ' instead of going through the helper.
                _StrSqlCommand += "," + "Tb01.Col006" + " as ID_TbInsurance"

            Else
                ' The plain branch returns the same aliases in the same order as the helper
                ' branch, each written as a direct table.column reference with an alias.
                _StrSqlCommand += "Tb22.Col139 as CMeli"

                _StrSqlCommand += ",Tb22.Col135 as Code"

                _StrSqlCommand += ",Tb22.Col136 as Name"

                _StrSqlCommand += ",Tb22.Col137 as Family"

                _StrSqlCommand += ",Tb22.Col170 as ID_TbPrs"


                _StrSqlCommand += ",Tb22.Col144 as Jensiat"

                _StrSqlCommand += ",Tb22.Col888 as Status_Taahol"

                _StrSqlCommand += ",Tb22.Col891 as StatusWife_TbPrs"
                _StrSqlCommand += ",Tb22.Col889 as RegionShahrdari_TbPrs"

                _StrSqlCommand += ",Tb22.Col147 as Isar"
                _StrSqlCommand += ",Tb22.Col454 as SnDaftarKol"

                _StrSqlCommand += ",Tb22.Col164 as Address"
                _StrSqlCommand += ",Tb22.Col167 as kPosti"
                _StrSqlCommand += ",Tb22.Col166 as Mob"
                _StrSqlCommand += ",Tb22.Col165 as Tel"

                _StrSqlCommand += ",Tb22.Col161 as ShHesab"
                _StrSqlCommand += ",Tb22.Col163 as Cshobe"
                _StrSqlCommand += ",Tb22.Col162 as Nshobe"
                _StrSqlCommand += ",Tb22.Col138 as NFather"

                _StrSqlCommand += ",Tb22.Col142 as DtBorn"
                _StrSqlCommand += ",Tb22.Col140 as ShSh"

                _StrSqlCommand += ",Tb22.Col138 as NFather"

                _StrSqlCommand += ",Tb22.Col890 as InsuranceOmr_TbPrs"
                _StrSqlCommand += ",Tb22.Col892 as Dt_Ejra"

                _StrSqlCommand += ",Tb22.Col722 as ID_Mantaghe"

                _StrSqlCommand += ",Tb01.Col009 as Primary_TbInsurance"
                _StrSqlCommand += ",Tb01.Col010 as One_TbInsurance"
                _StrSqlCommand += ",Tb01.Col011 as Two_TbInsurance"
                _StrSqlCommand += ",Tb01.Col012 as Three_TbInsurance"
                ' The final item carries no trailing comma, so the returned list can be followed
                ' directly by a FROM clause.
                _StrSqlCommand += ",Tb01.Col006 as ID_TbInsurance"
            End If
        End If

        ' The returned text has no SELECT keyword and no FROM clause; the caller places it between
        ' them.
        Return _StrSqlCommand
    End Function

    '______________________________________________
    Public Class InfoTable
        ''' <summary>
        ''' Holder for one insurance row. Its field names match the table's columns, but the types
        ''' are mixed: the ID is a Long, some codes are Integers and the rest are strings.
        ''' </summary>
        Public _CMeli As String = String.Empty
        Public _Code As String = String.Empty
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Id_TbPrs As Long = 0
        Public _Jensiat As String = String.Empty
        ''' <summary>
        ''' Here _Status_Taahol is a plain Integer, whereas the other InfoTable types the same field
        ''' as ClsGlobal._Taahol.
        ''' </summary>
        Public _Status_Taahol As Integer = 0
        ''' <summary>
        ''' CStr(0) starts StatusWife_TbPrs as the text "0", while _RegionShahrdari_TbPrs is a
        ''' numeric 0.
        ''' </summary>
        Public _StatusWife_TbPrs As String = CStr(0)
        Public _RegionShahrdari_TbPrs As Integer = 0
        Public _Isar As Integer = 0
        Public _SnDaftarKol As String = String.Empty
        Public _Adress As String = String.Empty
        Public _kPosti As String = String.Empty
        Public _Mob As String = String.Empty
        Public _Tel As String = String.Empty
        Public _ShHesab As String = String.Empty
        Public _Cshobe As String = String.Empty
        Public _Nshobe As String = String.Empty
        Public _InsuranceOmr_TbPrs As String = String.Empty
        Public _Dt_Ejra As String = String.Empty
        ''' <summary>
        ''' _Start and _End have no matching column or select item; both start at 0.
        ''' </summary>
        Public _Start As Long = 0
        Public _End As Long = 0
        Public _Primary_TbInsurance As String = String.Empty
        Public _One_TbInsurance As String = String.Empty
        Public _Two_TbInsurance As String = String.Empty
        Public _Three_TbInsurance As String = String.Empty
        Public _ID_TbInsurance As String = String.Empty

        ''' <summary>
        ''' _Selection starts at ClsGlobal._Selection_Log._None, and nothing in this class changes
        ''' it.
        ''' </summary>
        Public _Selection As ClsGlobal._Selection_Log = ClsGlobal._Selection_Log._None
        ''' <summary>
        ''' The constructor is empty; all defaults come from the field initializers.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class
    '____________________________________

End Class
