' Defines an in-memory table named "Tb69" whose schema is built from string constants, a plain
' data holder (InfoTable) for one record of the same data, and the column list of a SQL query that
' returns that data. The constructor calls _BuildTable, so every instance has its columns as soon
' as it is created. _GetSqlCommand returns only the comma-separated select list. A caller must add
' the SELECT keyword and a FROM clause that defines the aliases Tb69, Tb22, Domain_Rotbe,
' Domain_MostanadBazneshastegi, Domain_TypeBazneshastegi and Domain_Rank. The constants are the
' link between the query output and the table, because both use the same column names.
Imports System.Data
Imports System.Data.SqlClient
Public Class ClsTbH580Vige_1400_1401View
    Inherits DataTable

#Region " BuildTable "

    ''' <summary>
    ''' "Tb69" is both the DataTable's TableName and the alias the select list uses for the main
    ''' source table. The other constants serve as column names in _BuildTable, so their values must
    ''' match the names the query returns.
    ''' </summary>
    Public Const _TablesName As String = "Tb69"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_Log_TbH580 As String = "ID_Log_TbH580"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _DtRegister_TbH580 As String = "DtRegister_TbH580"
    Public Const _TabagheTashvighi As String = "TabagheTashvighi"
    Public Const _User_Modified As String = "User_Modified"
    Public Const _Type_TbH580 As String = "Type_TbH580"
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
    ''' The constant name and its value differ. "RotbeShoghli" is the alias given to
    ''' Domain_Rotbe.Name_Domain in the select list, so this column receives the rank's display name
    ''' rather than a stored code.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _Bimeh As String = "Bimeh"
    Public Const _MsBargharari As String = "MsBargharari"
    Public Const _dtEjra As String = "dtEjra"
    Public Const _DtBargharari As String = "DtBargharari"
    Public Const _mBargharariHoghogh As String = "mBargharariHoghogh"
    Public Const _Nbank As String = "Nbank"
    Public Const _ShHesab As String = "ShHesab"
    Public Const _Nshobe As String = "Nshobe"
    Public Const _Cshobe As String = "Cshobe"
    ''' <summary>
    ''' The value is "Address", spelled as the query column Tb69.Address, not as the constant's
    ''' name.
    ''' </summary>
    Public Const _Adress As String = "Address"
    Public Const _Tel As String = "Tel"
    Public Const _Mob As String = "Mob"
    Public Const _kPosti As String = "kPosti"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _Sabghe As String = "Sabghe"
    Public Const _Tedad As String = "Tedad"
    Public Const _Month As String = "Month"
    Public Const _Day As String = "Day"
    Public Const _SeriHarf As String = "SeriHarf"
    Public Const _SeriNumber As String = "SeriNumber"
    Public Const _MBorn As String = "Mborn"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    ''' <summary>
    ''' The values "Sn_Form" and "Dt_Form" keep the underscores used by the query columns
    ''' Tb69.Sn_Form and Tb69.Dt_Form.
    ''' </summary>
    Public Const _SnForm As String = "Sn_Form"
    Public Const _DtForm As String = "Dt_Form"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _dtBazneshastegi As String = "dtBazneshastegi"
    Public Const _DtFot As String = "DtFot"
    Public Const _Rank As String = "Rank"
    Public Const _GorohTashvighi As String = "GorohTashvighi"
    Public Const _GorohErfaghi As String = "GorohErfaghi"
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _ID_Mantaghe_Sodor As String = "ID_Mantaghe_Sodor"
    Public Const _SnDaftarKol As String = "SnDaftarKol"
    Public Const _Status_TbH580 As String = "Status_TbH580"
    Public Const _TimeRegister_TbH580 As String = "TimeRegister_TbH580"
    Public Const _Sal_Tajil_TbH580 As String = "Sal_Tajil_TbH580"
    Public Const _Mah_Tajil_TbH580 As String = "Mah_Tajil_TbH580"
    Public Const _Roz_Tajil_TbH580 As String = "Roz_Tajil_TbH580"
    ''' <summary>
    ''' The value is "Modiriat_TbH580", which is the column name the select list reads, not the
    ''' constant's own name.
    ''' </summary>
    Public Const _SabegheModiriat_TbH580 As String = "Modiriat_TbH580"
    Public Const _Ave_TbH580 As String = "Ave_TbH580"
    Public Const _Hogh_TbH580 As String = "Hogh_TbH580"
    Public Const _Serial_TbH580 As String = "Serial_TbH580"
    Public Const _Calculated_Parameter_TbH580 As String = "Calculated_Parameter_TbH580"
    Public Const _Current_Parameter_TbH580 As String = "Current_Parameter_TbH580"
    Public Const _Code As String = "Code"

    ''' <summary>
    ''' Building the schema in the constructor means rows can be added right after New with no other
    ''' setup call.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Each Columns.Add(name) creates a DataColumn with the default String type, so every value is
    ''' held as text whatever its type in InfoTable. No primary key or constraint is set, so
    ''' duplicate ID_TbH580 values are accepted. Calling this a second time on the same instance
    ''' throws DuplicateNameException, because every name already exists.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        ' The column order here differs from the select list; for example, Status_TbH580 is first
        ' here but seventh in the query. Match query results to these columns by name, not by
        ' position.
        Columns.Add(_Status_TbH580)
        Columns.Add(_ID_TbH580)
        Columns.Add(_ID_Log_TbH580)
        Columns.Add(_DtRegister_TbH580)
        Columns.Add(_TabagheTashvighi)
        Columns.Add(_User_Modified)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_NFather)
        Columns.Add(_CMeli)
        Columns.Add(_ShSh)
        Columns.Add(_serialSh)
        Columns.Add(_DtBorn)
        Columns.Add(_MSodor)
        Columns.Add(_Jensiat)
        Columns.Add(_madrak)
        Columns.Add(_DtMadrak)
        Columns.Add(_ReshteMadrak)
        Columns.Add(_Isar)
        Columns.Add(_TypeSandoughBazneshastegi)
        Columns.Add(_dtEstekhdam)
        Columns.Add(_Raste)
        Columns.Add(_Post)
        ' The column named by _Rotbe is "RotbeShoghli", which matches the alias in the select
        ' list.
        Columns.Add(_Rotbe)
        Columns.Add(_PerfectTalent)
        Columns.Add(_Tabaghe)
        Columns.Add(_Bimeh)
        Columns.Add(_MsBargharari)
        Columns.Add(_dtEjra)
        Columns.Add(_DtBargharari)
        Columns.Add(_mBargharariHoghogh)
        Columns.Add(_Nbank)
        Columns.Add(_ShHesab)
        Columns.Add(_Nshobe)
        Columns.Add(_Cshobe)
        Columns.Add(_Adress)
        Columns.Add(_Tel)
        Columns.Add(_Mob)
        Columns.Add(_kPosti)
        Columns.Add(_ShMostakhdem)
        Columns.Add(_Sabghe)
        Columns.Add(_Tedad)
        Columns.Add(_Month)
        Columns.Add(_Day)
        Columns.Add(_SeriHarf)
        Columns.Add(_SeriNumber)
        Columns.Add(_MBorn)
        Columns.Add(_TypeEstekhdam)
        Columns.Add(_ID_TbPrs)
        Columns.Add(_SnForm)
        Columns.Add(_DtForm)
        Columns.Add(_GorohErfaghi)
        Columns.Add(_GorohTashvighi)
        Columns.Add(_ID_Mantaghe)
        Columns.Add(_ID_Mantaghe_Sodor)
        Columns.Add(_SnDaftarKol)
        Columns.Add(_Type_TbH580)
        Columns.Add(_TimeRegister_TbH580)
        Columns.Add(_Sal_Tajil_TbH580)
        Columns.Add(_Mah_Tajil_TbH580)
        Columns.Add(_Roz_Tajil_TbH580)
        Columns.Add(_SabegheModiriat_TbH580)
        Columns.Add(_Ave_TbH580)
        Columns.Add(_Hogh_TbH580)
        Columns.Add(_Serial_TbH580)
        ' Code comes from Tb22 in the select list, not from Tb69.
        Columns.Add(_Code)
        Columns.Add(_Calculated_Parameter_TbH580)
        Columns.Add(_Current_Parameter_TbH580)
        Columns.Add(_dtBazneshastegi)
        Columns.Add(_DtFot)
        Columns.Add(_ChildNo)
        Columns.Add(_Rank)
        Columns.Add(_GradeRotbe)
    End Sub

#End Region

#Region " InfoTable "
    ''' <summary>
    ''' InfoTable holds one record in typed fields. Numbers start at 0, most strings start empty and
    ''' enum fields start at their zero or default member, so an unfilled field has a known value
    ''' rather than Nothing.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbH580 As Int64 = 0
        Public _ID_Log_TbH580 As Int64 = 0
        Public _DtRegister_TbH580 As String = String.Empty
        Public _TabagheTashvighi As Integer = 0
        Public _User_Modified As String = String.Empty
        ''' <summary>
        ''' A new record starts at _StateHokm._None until a status is assigned.
        ''' </summary>
        Public _Status_TbH580 As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _serialSh As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _Jensiat As String = String.Empty
        Public _madrak As Integer = 0
        Public _DtMadrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Isar As Integer = 0
        Public _Rank As Integer = 0
        Public _TypeSandoughBazneshastegi As String = String.Empty
        Public _dtEstekhdam As String = String.Empty
        Public _Raste As String = String.Empty
        Public _Post As String = String.Empty
        Public _ID_TbPost As Int64 = 0
        Public _Rotbe As Integer = 0
        Public _PerfectTalent As Integer = 0
        Public _Tabaghe As Integer = 0
        Public _Bimeh As String = String.Empty
        Public _MsBargharari As String = String.Empty
        Public _dtEjra As String = String.Empty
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
        Public _Sabghe As Int64 = 0
        Public _tedad As String = String.Empty
        ''' <summary>
        ''' Unlike the other ID fields, which are Int64, this ID is a String. CStr(0) starts it as
        ''' the text "0", not an empty string.
        ''' </summary>
        Public _ID_TbPrs As String = CStr(0)
        Public _Month As Int64 = 0
        Public _Day As Int64 = 0
        Public _SeriHarf As String = String.Empty
        Public _SeriNumber As String = String.Empty
        Public _StateBaz As String = String.Empty
        Public _MBorn As String = String.Empty
        Public _TypeEstekhdam As String = String.Empty
        Public _SnDaftarKol As String = String.Empty
        Public _SnForm As String = String.Empty
        Public _DtForm As String = String.Empty
        Public _GorohTashvighi As Integer = 0
        Public _GorohErfaghi As Integer = 0
        Public _ID_Mantaghe As Int64 = 0
        Public _ID_Mantaghe_Sodor As Int64 = 0
        ''' <summary>
        ''' This field has no initializer, so it starts at the enum's underlying value 0.
        ''' </summary>
        Public _Type_TbH580 As ClsGlobal._TypeBazneshastegi
        Public _TimeRegister_TbH580 As String = String.Empty
        Public _Sal_Tajil_TbH580 As Integer = 0
        Public _Mah_Tajil_TbH580 As Integer = 0
        Public _Roz_Tajil_TbH580 As Integer = 0
        Public _SabegheModiriat_TbH580 As Integer = 0
        Public _Ave_TbH580 As Int64 = 0
        Public _hogh_TbH580 As Int64 = 0
        Public _Code As String = String.Empty
        Public _Calculated_Parameter_TbH580 As String = String.Empty
        Public _Current_Parameter_TbH580 As String = String.Empty
        Public _ChildNo As Int64 = 0
        Public _GradeRotbe As Int64 = 0
        ''' <summary>
        ''' This field has no initializer, so it starts at Selection.None, the member whose value is
        ''' 0.
        ''' </summary>
        Public _Selection As Selection
        ''' <summary>
        ''' -1 marks an unset Calrorio code, the same value the coalesce calls in _GetSqlCommand return
        ''' for NULL. _Registered_Calrorio starts at 0 instead.
        ''' </summary>
        Public _CodePost_Calrorio As Int64 = -1
        Public _CodeDastgah_Calrorio As Int64 = -1
        Public _CodeShahresatanMahalKhedmat_Calrorio As Int64 = -1
        Public _CodeMSodor_Calrorio As Int64 = -1
        Public _CodeMadrak_Calrorio As Int64 = -1
        Public _CodeReshtehMadrak_Calrorio As Int64 = -1
        ''' <summary>
        ''' This value starts at 0, while the Calrorio code fields above start at -1.
        ''' </summary>
        Public _Registered_Calrorio As Int64 = 0
        Public _Type_Selected As ClsPrintAllFormView._Selected
        ''' <summary>
        ''' _Start and _End have no initializer, so they start as Nothing. Code that reads them must
        ''' allow for that, unlike the other string fields, which start empty.
        ''' </summary>
        Public _Start As String
        Public _End As String
        ''' <summary>
        ''' Both update flags start at _Updated._No, so a record counts as unchanged until code sets
        ''' a flag.
        ''' </summary>
        Public _Update_Status_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

    ''' <summary>
    ''' The members have the implicit values None = 0, Logged = 1, NotLogged = 2, Sorted = 3 and
    ''' UpSerial = 4. None is what an unassigned _Selection holds.
    ''' </summary>
    Public Enum Selection
        None
        Logged
        NotLogged
        Sorted
        UpSerial
    End Enum

#End Region

#Region " Get Data DataTable "
    ''' <summary>
    ''' The list is built by appending fixed fragments, each ending in a comma except the last. The
    ''' result can be placed straight after SELECT, followed by a FROM clause. It takes no input, so
    ''' it returns the same text on every call.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Str As String = String.Empty
        ' The trailing numbers mark result ordinals. ID_TbH580 is ordinal 0, ID_TbPrs is 1 and
        ' ID_Log_TbH580 is 2. Inserting an entry before any of these shifts every later ordinal.
        _Str += "Tb69.ID_TbH580," '0
        _Str += "Tb22.ID_TbPrs as ID_TbPrs,"
        _Str += "Tb69.ID_Log_TbH580," '2
        _Str += "Tb69.DtRegister_TbH580,"
        _Str += "Tb69.TabagheTashvighi,"
        _Str += "Tb69.User_Modified,"
        _Str += "Tb69.Status_TbH580,"
        _Str += "Tb22.SnDaftarKol,"
        _Str += "Tb69.Name,"
        _Str += "Tb69.Family,"
        _Str += "Tb69.NFather,"
        _Str += "Tb69.CMeli,"
        _Str += "Tb69.ShSh,"
        _Str += "Tb69.serialSh,"
        _Str += "Tb69.DtBorn,"
        _Str += "Tb69.MSodor,"
        _Str += "Tb69.Jensiat,"
        _Str += "Tb69.madrak,"
        _Str += "Tb69.DtMadrak,"
        _Str += "Tb69.ReshteMadrak,"
        _Str += "Tb69.Isar,"
        _Str += "Tb69.TypeSandoughBazneshastegi,"
        _Str += "Tb69.dtEstekhdam,"
        _Str += "Tb69.Raste,"
        _Str += "Tb69.Post,"
        _Str += "Tb69.ID_TbPost,"
        _Str += "Domain_Rotbe.Name_Domain as RotbeShoghli,"
        _Str += "Tb69.PerfectTalent,"
        _Str += "Tb69.Tabaghe,"
        _Str += "Tb69.Bimeh,"
        ' As with RotbeShoghli and Type_TbH580, this column is a Domain table's Name_Domain under
        ' an alias, so results carry display names for these three fields.
        _Str += "Domain_MostanadBazneshastegi.Name_Domain as MsBargharari,"
        _Str += "Tb69.dtEjra,"
        _Str += "Tb69.DtBargharari,"
        _Str += "Tb69.mBargharariHoghogh,"
        _Str += "Tb69.Nbank,"
        _Str += "Tb69.ShHesab,"
        _Str += "Tb69.Nshobe,"
        _Str += "Tb69.Cshobe,"
        _Str += "Tb69.Address,"
        _Str += "Tb69.Tel,"
        _Str += "Tb69.Mob,"
        _Str += "Tb69.kPosti,"
        _Str += "Tb69.ShMostakhdem,"
        _Str += "Tb69.Sabghe,"
        _Str += "Tb69.Tedad,"
        _Str += "Tb69.Month,"
        _Str += "Tb69.Day,"
        _Str += "Tb69.SeriHarf,"
        _Str += "Tb69.SeriNumber,"
        ' StateBaz, the Tb22 fields below and the Calrorio codes are returned by the query, but
        ' _BuildTable creates no columns for them; InfoTable does have fields for StateBaz and for
        ' the Calrorio codes.
        _Str += "Tb22.StateBaz,"
        _Str += "Tb69.Mborn,"
        _Str += "Tb69.TypeEstekhdam,"
        _Str += "Tb69.Sn_Form,"
        _Str += "Tb69.Dt_Form,"
        _Str += "Tb69.ID_Mantaghe,"
        _Str += "Tb69.ID_Mantaghe_Sodor,"
        _Str += "Tb69.GorohErfaghi,"
        _Str += "Tb69.GorohTashvighi,"
        _Str += "Domain_TypeBazneshastegi.Name_Domain as Type_TbH580,"
        _Str += "Tb69.TimeRegister_TbH580,"
        _Str += "Tb69.Sal_Tajil_TbH580,"
        _Str += "Tb69.Mah_Tajil_TbH580,"
        _Str += "Tb69.Roz_Tajil_TbH580,"
        _Str += "Tb69.Modiriat_TbH580,"
        _Str += "Tb69.Ave_TbH580,"
        _Str += "Tb69.Hogh_TbH580,"
        _Str += "Tb69.Serial_TbH580,"
        _Str += "Tb69.Calculated_Parameter_TbH580,"
        _Str += "Tb69.Current_Parameter_TbH580,"
        _Str += "Tb69.ChildNo,"
        ' A missing rank comes back as an empty string instead of NULL, so readers of Rank do not
        ' need to check for DBNull.
        _Str += "coalesce(Domain_Rank.Name_Domain,'') as Rank,"
        _Str += "Tb69.GradeRotbe,"
        ' NULL codes come back as -1, the value InfoTable uses for an unset Calrorio code, so a
        ' missing code and an unset field read alike.
        _Str += "coalesce(Tb69.CodeDastgah_Calrorio,-1) as CodeDastgah_Calrorio,"
        _Str += "coalesce(Tb69.CodeMadrak_Calrorio,-1) as CodeMadrak_Calrorio,"
        _Str += "coalesce(Tb69.CodeMSodor_Calrorio,-1) as CodeMSodor_Calrorio,"
        _Str += "coalesce(Tb69.CodePost_Calrorio,-1) as CodePost_Calrorio,"
        _Str += "coalesce(Tb69.CodeReshtehMadrak_Calrorio,-1) as CodeReshtehMadrak_Calrorio,"
        _Str += "coalesce(Tb69.CodeShahresatanMahalKhedmat_Calrorio,-1) as CodeShahresatanMahalKhedmat_Calrorio,"
        ' These Tb22 fields close the list. Status_Taahol, StatusWife_TbPrs, InsuranceOmr_TbPrs
        ' and RegionShahrdari_TbPrs have no matching constant in this class.
        _Str += "Tb22.Code,"
        _Str += "Tb22.Status_Taahol,"
        _Str += "Tb22.StatusWife_TbPrs,"
        _Str += "Tb22.InsuranceOmr_TbPrs,"
        ' This is the only entry with no trailing comma. Any entry added after it must add the
        ' missing comma here, or the SQL will not parse.
        _Str += "Tb22.RegionShahrdari_TbPrs"
        Return _Str
    End Function
#End Region

End Class
