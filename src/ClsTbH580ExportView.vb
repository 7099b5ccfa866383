''' <summary>
''' Defines the shape of an in-memory DataTable and a matching SQL select list for exporting Tb69
''' records joined with Tb22 person data and several Domain lookup tables. The constants hold the
''' column names. The constructor runs _BuildTable to name the table after _TablesName and add the
''' columns. The shared _GetSqlCommand builds the column list a caller places after SELECT, with the
''' FROM and joins supplied elsewhere. Lookup columns such as RotbeShoghli, MsBargharari,
''' Type_TbH580 and Rank arrive as domain name text under aliases that equal the constants.
''' InfoTable is a separate holder with one public field per value for a single record, and it
''' carries the Selection enum.
''' </summary>
Public Class ClsTbH580ExportView : Inherits DataTable
  ''' <summary>
  ''' The table name equals the Tb69 alias used as the prefix throughout _GetSqlCommand.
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
  ''' The value is RotbeShoghli, not Rotbe, because the query aliases Domain_Rotbe.Name_Domain under
  ''' that name, so this column holds the domain's name text.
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
  ''' The value is spelled Address while the member is _Adress; the query selects Tb69.Address, so
  ''' it is the value, not the member name, that has to match.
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
  ''' <summary>
  ''' The value is Mborn with a lowercase b, matching Tb69.Mborn in the select list.
  ''' </summary>
  Public Const _MBorn As String = "Mborn"
  Public Const _TypeEstekhdam As String = "TypeEstekhdam"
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
  ''' The member name says SabegheModiriat but the value is Modiriat_TbH580, which is the Tb69 field
  ''' the query selects.
  ''' </summary>
  Public Const _SabegheModiriat_TbH580 As String = "Modiriat_TbH580"
  Public Const _Ave_TbH580 As String = "Ave_TbH580"
  Public Const _Hogh_TbH580 As String = "Hogh_TbH580"
  Public Const _Serial_TbH580 As String = "Serial_TbH580"
  Public Const _Calculated_Parameter_TbH580 As String = "Calculated_Parameter_TbH580"
  Public Const _Current_Parameter_TbH580 As String = "Current_Parameter_TbH580"
  Public Const _Code As String = "Code"
  ''' <summary>
  ''' Every instance is built with the full column set here, so callers get a ready table without
  ''' calling _BuildTable themselves.
  ''' </summary>
  Public Sub New()
    _BuildTable()
  End Sub
  ''' <summary>
  ''' Each Columns.Add(name) call creates a String-typed column, so dates, ids and amounts all sit
  ''' in this table as text. Calling this a second time on the same instance throws a
  ''' DuplicateNameException, because the constructor has already added these names.
  ''' </summary>
  Public Sub _BuildTable()
    TableName = _TablesName
    ' The column order here differs from the select list (Status_TbH580 comes first here,
    ' ID_TbH580 first there), so code that fills this table from the query must match columns by
    ' name, not by position.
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
    Columns.Add(_Code)
    Columns.Add(_Calculated_Parameter_TbH580)
    Columns.Add(_Current_Parameter_TbH580)

    ' ID_TbPost, StateBaz and the Calrorio code fields are selected by _GetSqlCommand but have no
    ' column here.
    Columns.Add(_dtBazneshastegi)
    Columns.Add(_DtFot)
    Columns.Add(_ChildNo)
    Columns.Add(_Rank)
    Columns.Add(_GradeRotbe)


  End Sub
  ''' <summary>
  ''' Returns only the comma-separated select list, with no SELECT keyword, FROM or joins. The
  ''' caller must join tables aliased Tb69, Tb22, Domain_Rotbe, Domain_MostanadBazneshastegi,
  ''' Domain_TypeBazneshastegi and Domain_Rank. The last item has no trailing comma, so text such as
  ''' " FROM ..." can be appended directly.
  ''' </summary>
  Public Shared Function _GetSqlCommand() As String
    Dim sqlCmd = String.Empty
    sqlCmd &= "Tb69.ID_TbH580,"
    ' ID_TbPrs, SnDaftarKol, StateBaz, Code and the last four fields come from Tb22, not Tb69.
    sqlCmd &= "Tb22.ID_TbPrs as ID_TbPrs,"
    sqlCmd &= "Tb69.ID_Log_TbH580,"
    sqlCmd &= "Tb69.DtRegister_TbH580,"
    sqlCmd &= "Tb69.TabagheTashvighi,"
    sqlCmd &= "Tb69.User_Modified,"
    sqlCmd &= "Tb69.Status_TbH580,"
    sqlCmd &= "Tb22.SnDaftarKol,"
    sqlCmd &= "Tb69.Name,"
    sqlCmd &= "Tb69.Family,"
    sqlCmd &= "Tb69.NFather,"
    sqlCmd &= "Tb69.CMeli,"
    sqlCmd &= "Tb69.ShSh,"
    sqlCmd &= "Tb69.serialSh,"
    sqlCmd &= "Tb69.DtBorn,"
    sqlCmd &= "Tb69.MSodor,"
    sqlCmd &= "Tb69.Jensiat,"
    sqlCmd &= "Tb69.madrak,"
    sqlCmd &= "Tb69.DtMadrak,"
    sqlCmd &= "Tb69.ReshteMadrak,"
    sqlCmd &= "Tb69.Isar,"
    sqlCmd &= "Tb69.TypeSandoughBazneshastegi,"
    sqlCmd &= "Tb69.dtEstekhdam,"
    sqlCmd &= "Tb69.Raste,"
    sqlCmd &= "Tb69.Post,"
    sqlCmd &= "Tb69.ID_TbPost,"
    ' Rotbe, MsBargharari and Type_TbH580 are read from the joined Domain tables' Name_Domain, so
    ' the column carries display text in place of Tb69's own stored field.
    sqlCmd &= "Domain_Rotbe.Name_Domain as RotbeShoghli,"
    sqlCmd &= "Tb69.PerfectTalent,"
    sqlCmd &= "Tb69.Tabaghe,"
    sqlCmd &= "Tb69.Bimeh,"
    sqlCmd &= "Domain_MostanadBazneshastegi.Name_Domain as MsBargharari,"
    sqlCmd &= "Tb69.dtEjra,"
    sqlCmd &= "Tb69.DtBargharari,"
    sqlCmd &= "Tb69.mBargharariHoghogh,"
    sqlCmd &= "Tb69.Nbank,"
    sqlCmd &= "Tb69.ShHesab,"
    sqlCmd &= "Tb69.Nshobe,"
    sqlCmd &= "Tb69.Cshobe,"
    sqlCmd &= "Tb69.Address,"
    sqlCmd &= "Tb69.Tel,"
    sqlCmd &= "Tb69.Mob,"
    sqlCmd &= "Tb69.kPosti,"
    sqlCmd &= "Tb69.ShMostakhdem,"
    sqlCmd &= "Tb69.Sabghe,"
    sqlCmd &= "Tb69.Tedad,"
    sqlCmd &= "Tb69.Month,"
    sqlCmd &= "Tb69.Day,"
    sqlCmd &= "Tb69.SeriHarf,"
    sqlCmd &= "Tb69.SeriNumber,"
    sqlCmd &= "Tb22.StateBaz,"
    sqlCmd &= "Tb69.Mborn,"
    sqlCmd &= "Tb69.TypeEstekhdam,"
    sqlCmd &= "Tb69.Sn_Form,"
    sqlCmd &= "Tb69.Dt_Form,"
    sqlCmd &= "Tb69.ID_Mantaghe,"
    sqlCmd &= "Tb69.ID_Mantaghe_Sodor,"
    sqlCmd &= "Tb69.GorohErfaghi,"
    sqlCmd &= "Tb69.GorohTashvighi,"
    ' Type_TbH580 is filled from Domain_TypeBazneshastegi's name text, while InfoTable keeps the
    ' same field as a _TypeBazneshastegi enum value.
    sqlCmd &= "Domain_TypeBazneshastegi.Name_Domain as Type_TbH580,"
    sqlCmd &= "Tb69.TimeRegister_TbH580,"
    sqlCmd &= "Tb69.Sal_Tajil_TbH580,"
    sqlCmd &= "Tb69.Mah_Tajil_TbH580,"
    sqlCmd &= "Tb69.Roz_Tajil_TbH580,"
    sqlCmd &= "Tb69.Modiriat_TbH580,"
    sqlCmd &= "Tb69.Ave_TbH580,"
    sqlCmd &= "Tb69.Hogh_TbH580,"
    sqlCmd &= "Tb69.Serial_TbH580,"
    sqlCmd &= "Tb69.Calculated_Parameter_TbH580,"
    sqlCmd &= "Tb69.Current_Parameter_TbH580,"
    sqlCmd &= "Tb69.ChildNo,"
    ' A row with no Domain_Rank match yields an empty string for Rank instead of NULL.
    sqlCmd &= "coalesce(Domain_Rank.Name_Domain,'') as Rank,"
    sqlCmd &= "Tb69.GradeRotbe,"
    ' NULL Calrorio codes become -1, the same value InfoTable uses as the default for these fields.
    sqlCmd &= "coalesce(Tb69.CodeDastgah_Calrorio,-1) as CodeDastgah_Calrorio,"
    sqlCmd &= "coalesce(Tb69.CodeMadrak_Calrorio,-1) as CodeMadrak_Calrorio,"
    sqlCmd &= "coalesce(Tb69.CodeMSodor_Calrorio,-1) as CodeMSodor_Calrorio,"
    sqlCmd &= "coalesce(Tb69.CodePost_Calrorio,-1) as CodePost_Calrorio,"
    sqlCmd &= "coalesce(Tb69.CodeReshtehMadrak_Calrorio,-1) as CodeReshtehMadrak_Calrorio,"
    sqlCmd &= "coalesce(Tb69.CodeShahresatanMahalKhedmat_Calrorio,-1) as CodeShahresatanMahalKhedmat_Calrorio,"
    sqlCmd &= "Tb22.Code,"
    ' Like the fields noted in _BuildTable, Status_Taahol, StatusWife_TbPrs, InsuranceOmr_TbPrs
    ' and RegionShahrdari_TbPrs have no column of that name in this table.
    sqlCmd &= "Tb22.Status_Taahol,"
    sqlCmd &= "Tb22.StatusWife_TbPrs,"
    sqlCmd &= "Tb22.InsuranceOmr_TbPrs,"
    sqlCmd &= "Tb22.RegionShahrdari_TbPrs"
    Return sqlCmd
  End Function
  ''' <summary>
  ''' The values run from 0 to 4. Because None is 0, an InfoTable whose _Selection is never assigned
  ''' holds None.
  ''' </summary>
  Public Enum Selection
    None = 0
    Logged = 1
    NotLogged = 2
    Sorted = 3
    UpSerial = 4
  End Enum
  ''' <summary>
  ''' Holds one record's values as public fields with defaults, so a new instance is usable before
  ''' any field is assigned. Nothing in this class fills it from the table or from the query.
  ''' </summary>
  Public Class InfoTable
    Public _ID_TbH580 As Long = 0
    Public _ID_Log_TbH580 As Long = 0
    Public _DtRegister_TbH580 As String = String.Empty
    Public _TabagheTashvighi As Integer = 0
    Public _User_Modified As String = String.Empty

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
    Public _ID_TbPost As Long = 0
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
    Public _Sabghe As Long = 0
    Public _tedad As String = String.Empty

    ''' <summary>
    ''' The Integer 0 converts to the string "0", so this field starts as "0" rather than empty.
    ''' </summary>
    Public _ID_TbPrs As String = 0
    Public _Month As Long = 0
    Public _Day As Long = 0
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
    Public _ID_Mantaghe As Long = 0
    Public _ID_Mantaghe_Sodor As Long = 0
    ''' <summary>
    ''' The status and type fields start at _StateHokm._None and _TypeBazneshastegi._Bazneshastegi,
    ''' so an untouched instance already names a type.
    ''' </summary>
    Public _Status_TbH580 As _StateHokm = _StateHokm._None
    Public _Type_TbH580 As _TypeBazneshastegi = _TypeBazneshastegi._Bazneshastegi
    Public _TimeRegister_TbH580 As String = String.Empty
    Public _Sal_Tajil_TbH580 As Integer = 0
    Public _Mah_Tajil_TbH580 As Integer = 0
    Public _Roz_Tajil_TbH580 As Integer = 0
    Public _SabegheModiriat_TbH580 As Integer = 0
    Public _Ave_TbH580 As Long = 0
    Public _hogh_TbH580 As Long = 0
    Public _ChildNo As Long = 0
    Public _Code As String = String.Empty
    Public _Calculated_Parameter_TbH580 As String = String.Empty
    Public _Current_Parameter_TbH580 As String = String.Empty

    Public _GradeRotbe As Long = 0
    Public _Selection As Selection
    ''' <summary>
    ''' The six Calrorio codes start at -1, so in both a fresh instance and a queried row, -1 marks
    ''' a code that is absent.
    ''' </summary>
    Public _CodePost_Calrorio As Long = -1
    Public _CodeDastgah_Calrorio As Long = -1
    Public _CodeShahresatanMahalKhedmat_Calrorio As Long = -1
    Public _CodeMSodor_Calrorio As Long = -1
    Public _CodeMadrak_Calrorio As Long = -1
    Public _CodeReshtehMadrak_Calrorio As Long = -1
    ''' <summary>
    ''' Unlike the Calrorio codes above, this field starts at 0 rather than -1.
    ''' </summary>
    Public _Registered_Calrorio As Long = 0
    Public _Type_Selected As ClsPrintAllFormView._Selected
    ''' <summary>
    ''' _Start and _End have no initializer and stay Nothing until set, unlike the string fields
    ''' above, which start empty.
    ''' </summary>
    Public _Start As String
    Public _End As String

    ''' <summary>
    ''' Both update flags start at _Updated._No and change only when a caller sets them.
    ''' </summary>
    Public _Update_Status_TbH580 As _Updated = _Updated._No
    Public _Update_ChildNo As _Updated = _Updated._No
    ''' <summary>
    ''' The constructor is empty; all starting state comes from the field initializers above.
    ''' </summary>
    Public Sub New()

    End Sub
  End Class
End Class
