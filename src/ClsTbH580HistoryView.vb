' Builds an in-memory table whose columns hold one history record per row, and the SQL select list
' that reads the same record fields from the database. The constructor calls _BuildTable, which
' uses the column-name constants to add every column. _GetSqlCommand uses the same strings as
' aliases, so query results can be matched to this table's columns by name. Its choice between
' decrypting each value and reading it as stored depends on ClsGlobal._Current_DataBase at the
' moment it is called. InfoTable is a separate typed holder for one record, and the enum Selection
' gives the type of its _Selection field.
Imports System.Data.SqlClient
''' <summary>
''' A DataTable subclass whose schema is fixed when it is constructed. Every column is added with
''' Columns.Add(name) and no type, so each one is a String column and holds text, including the
''' identifiers and counts.
''' </summary>
Public Class ClsTbH580HistoryView
    Inherits Data.DataTable
#Region "columns of database Name"
    ''' <summary>
    ''' Used as TableName, and matches the table alias Tb69 that _GetSqlCommand uses for most of its
    ''' fields.
    ''' </summary>
    Public Const _TablesName As String = "Tb69"
    ''' <summary>
    ''' In the encrypted branch of _GetSqlCommand this is the only Tb69 field that is read without
    ''' DecryptByPassPhrase.
    ''' </summary>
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
    ''' The constant's name and its value differ; the value "RotbeShoghli" is also the alias in the
    ''' query, so use the constant rather than spelling the column from the member name.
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
    ''' The member is spelled _Adress but the value is "Address", which is the alias the query
    ''' produces.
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
    ''' The value is "Mborn", which matches the query alias exactly, and not the casing of the
    ''' constant's name.
    ''' </summary>
    Public Const _MBorn As String = "Mborn"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    ''' <summary>
    ''' These two values contain an underscore ("Sn_Form", "Dt_Form") that the member names lack;
    ''' the query aliases use the underscored form.
    ''' </summary>
    Public Const _SnForm As String = "Sn_Form"
    Public Const _DtForm As String = "Dt_Form"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _dtBazneshastegi As String = "dtBazneshastegi"
    Public Const _DtFot As String = "DtFot"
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
    ''' The value is "Modiriat_TbH580", without the "Sabeghe" part of the member name; the query
    ''' aliases Col822 to this value.
    ''' </summary>
    Public Const _SabegheModiriat_TbH580 As String = "Modiriat_TbH580"
    Public Const _Ave_TbH580 As String = "Ave_TbH580"
    Public Const _Hogh_TbH580 As String = "Hogh_TbH580"
    Public Const _Serial_TbH580 As String = "Serial_TbH580"
    Public Const _Calculated_Parameter_TbH580 As String = "Calculated_Parameter_TbH580"
    Public Const _Current_Parameter_TbH580 As String = "Current_Parameter_TbH580"
    'columns of TbCalrorio
    Public Const _CodePost_Calrorio As String = "CodePost_Calrorio"
    Public Const _CodeDastgah_Calrorio As String = "CodeDastgah_Calrorio"
    Public Const _CodeShahresatanMahalKhedmat_Calrorio As String = "CodeShahresatanMahalKhedmat_Calrorio"
    Public Const _CodeMSodor_Calrorio As String = "CodeMSodor_Calrorio"
    Public Const _CodeMadrak_Calrorio As String = "CodeMadrak_Calrorio"
    Public Const _CodeReshtehMadrak_Calrorio As String = "CodeReshtehMadrak_Calrorio"

    ''' <summary>
    ''' Unlike most columns here, this value is read from Tb22 in the query, not from Tb69.
    ''' </summary>
    Public Const _Code As String = "Code"
#End Region
    ''' <summary>
    ''' The values are given explicitly, so stored or compared integers stay stable if members are
    ''' reordered. A variable of this type with no initializer, such as InfoTable._Selection, starts
    ''' as None (0).
    ''' </summary>
    Public Enum Selection
        None = 0
        _DtEjra = 1
        _DtRegister = 2
        _DtSodor = 3
    End Enum
    ''' <summary>
    ''' A plain field holder for one record, kept apart from the DataTable rows. Many of its fields
    ''' are Int32, Int64 or enums while every table column is a String, so copying between a row and
    ''' an instance needs a conversion for each non-String field. Empty or non-numeric text would
    ''' fail that conversion.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbH580 As Int64 = 0
        Public _ID_Log_TbH580 As Int64 = 0
        ''' <summary>
        ''' Date and time fields are kept as text here, matching the String columns, so no date
        ''' parsing happens in this class.
        ''' </summary>
        Public _DtRegister_TbH580 As String = String.Empty
        Public _TabagheTashvighi As Int32 = 0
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
        Public _madrak As Int32 = 0
        Public _DtMadrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Isar As Int32 = 0
        Public _TypeSandoughBazneshastegi As String = String.Empty
        Public _dtEstekhdam As String = String.Empty
        Public _Raste As String = String.Empty
        Public _Post As String = String.Empty
        Public _Rotbe As Int32 = 0
        Public _PerfectTalent As Int32 = 0
        Public _Tabaghe As Int32 = 0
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
        ''' Declared As String but initialised with the number 0. VB converts it implicitly, so a
        ''' new instance holds "0" here and not an empty string like the other String fields.
        ''' </summary>
        Public _ID_TbPrs As String = 0
        Public _Month As Int64 = 0
        Public _Day As Int64 = 0
        Public _SeriHarf As String = String.Empty
        Public _SeriNumber As String = String.Empty
        ''' <summary>
        ''' No column constant or table column has this name, so it exists only on the holder.
        ''' </summary>
        Public _StateBaz As String = String.Empty
        Public _MBorn As String = String.Empty
        Public _TypeEstekhdam As String = String.Empty
        Public _SnDaftarKol As String = String.Empty
        Public _SnForm As String = String.Empty
        Public _DtForm As String = String.Empty
        Public _GorohTashvighi As Int32 = 0
        Public _GorohErfaghi As Int32 = 0
        Public _ID_Mantaghe As Int64 = 0
        Public _ID_Mantaghe_Sodor As Int64 = 0
        ''' <summary>
        ''' Status starts at the enum's _None member. _Type_TbH580 starts at 0 cast to its enum,
        ''' which is whichever member has value 0.
        ''' </summary>
        Public _Status_TbH580 As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _Type_TbH580 As ClsGlobal._TypeBazneshastegi = 0
        Public _TimeRegister_TbH580 As String = String.Empty
        Public _Sal_Tajil_TbH580 As Int32 = 0
        Public _Mah_Tajil_TbH580 As Int32 = 0
        Public _Roz_Tajil_TbH580 As Int32 = 0
        Public _SabegheModiriat_TbH580 As Int32 = 0
        Public _Ave_TbH580 As Int64 = 0
        Public _hogh_TbH580 As Int64 = 0
        Public _Code As String = String.Empty
        Public _Calculated_Parameter_TbH580 As String = String.Empty
        Public _Current_Parameter_TbH580 As String = String.Empty
        Public _ChildNo As Int64 = 0
        ''' <summary>
        ''' These three fields have no matching column. _Selection starts at None, and the two
        ''' update flags start at _No.
        ''' </summary>
        Public _Selection As ClsTbH580HistoryView.Selection
        Public _Update_Status_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

    ''' <summary>
    ''' MyBase.New must run first so the base DataTable exists before _BuildTable sets TableName and
    ''' adds columns. A new instance therefore always has the full schema and no rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Sets the name and adds the columns in a fixed order, which sets each column's ordinal. It is
    ''' Public, but a second call on the same instance would throw, because Columns.Add rejects a
    ''' name that is already in the collection.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        ' Status is added first, so it has ordinal 0. Index-based access depends on this order,
        ' which differs from the order of aliases in _GetSqlCommand.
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
        ' ID_TbPrs comes after the personal and employment fields here. In the query it appears
        ' much later, which does not matter when values are matched by name.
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
        ' The Code column takes its value from Tb22 in the query. The two parameter columns that
        ' follow hold whatever text the record stores.
        Columns.Add(_Code)
        Columns.Add(_Calculated_Parameter_TbH580)
        Columns.Add(_Current_Parameter_TbH580)
        Columns.Add(_dtBazneshastegi)
        Columns.Add(_DtFot)
        ' ChildNo is the last column, so its ordinal equals Columns.Count minus one for as long as
        ' nothing is appended after it.
        Columns.Add(_ChildNo)
    End Sub
    ''' <summary>
    ''' Returns only a comma-separated select list, with no SELECT keyword, FROM clause or joins. A
    ''' caller must add SELECT before it and a FROM that makes the aliases Tb69, Tb22 and Tb17
    ''' available. Because it is Shared and reads a global setting, the text reflects the database
    ''' type current at each call.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        ' The list is built by repeated string concatenation into this variable, starting empty.
        ' The order of the appends is the order of the result columns.
        Dim _Sql As String = String.Empty
        ' Or evaluates both comparisons, which is harmless since both only read the same global.
        ' The decrypting form is chosen only for the Network and Local_SqlExperss types; every
        ' other value takes the plain branch.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
            ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' Col744 is selected as stored, not decrypted, so in this branch ID_TbH580 keeps its
            ' column type and comes back untouched.
            _Sql += "Tb69.Col744 as ID_TbH580,"
            ' DecryptByPassPhrase returns varbinary or NULL. NULL is returned when the input is
            ' NULL or the passphrase does not match. convert to nvarchar(MAX) reads the bytes as
            ' Unicode text, so each value comes back as a string, including numbers. The key text
            ' is put straight into the statement every time the list is built.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col745)) as ID_Log_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col747)) as DtRegister_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col794)) as TabagheTashvighi,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col797)) as User_Modified,"
            ' Status is selected after the identifier and user fields, not first as in
            ' _BuildTable, so callers must match result columns to table columns by name, not by
            ' position.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col798)) as Status_TbH580,"
            ' SnDaftarKol is read from Tb22, not Tb69. The query therefore depends on Tb22 being
            ' joined in the caller's FROM clause, even though the alias sits among the Tb69
            ' fields.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb22.Col454)) as SnDaftarKol,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col748)) as Name,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col749)) as Family,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col750)) as NFather,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col751)) as CMeli,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col752)) as ShSh,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col753)) as serialSh,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col754)) as DtBorn,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col755)) as MSodor,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col756)) as Jensiat,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col757)) as madrak,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col758)) as DtMadrak,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col759)) as ReshteMadrak,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col760)) as Isar,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col761)) as TypeSandoughBazneshastegi,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col762)) as dtEstekhdam,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col763)) as Raste,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col764)) as Post,"
            ' ID_TbPost is selected here, although _BuildTable adds no column with this name.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Co2128)) as ID_TbPost,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col765)) as RotbeShoghli,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col2131)) as PerfectTalent,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col766)) as Tabaghe,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col767)) as Bimeh,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col768)) as MsBargharari,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col769)) as dtEjra,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col770)) as DtBargharari,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col771)) as mBargharariHoghogh,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col772)) as Nbank,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col773)) as ShHesab,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col774)) as Nshobe,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col775)) as Cshobe,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col776)) as Address,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col777)) as Tel,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col778)) as Mob,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col779)) as kPosti,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col780)) as ShMostakhdem,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col781)) as Sabghe,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col782)) as Tedad,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col783)) as Month,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col784)) as Day,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col785)) as SeriHarf,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col786)) as SeriNumber,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col788)) as Mborn,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col789)) as TypeEstekhdam,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col790)) as Sn_Form,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col791)) as Dt_Form,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col795)) as ID_Mantaghe,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col2157)) as ID_Mantaghe_Sodor,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col793)) as GorohErfaghi,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col792)) as GorohTashvighi,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col799)) as Type_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col812)) as TimeRegister_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col819)) as Sal_Tajil_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col820)) as Mah_Tajil_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col821)) as Roz_Tajil_TbH580,"
            ' ID_TbPrs is read from Col746, which sits early in Tb69's numbering but late in this
            ' list; the alias, not the position, ties it to the table's column.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col746)) as ID_TbPrs,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col822)) as Modiriat_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col823)) as Ave_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col824)) as Hogh_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col825)) as Serial_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col936)) as Calculated_Parameter_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col937)) as Current_Parameter_TbH580,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb69.Col967)) as ChildNo,"
            ' From here the values come from Tb22 and Tb17. Besides Code, these aliases
            ' (Status_Taahol, StatusWife_TbPrs and the rest) have no matching constant in this
            ' class.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb22.Col135)) as Code,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb22.Col888)) as Status_Taahol,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb22.Col891)) as StatusWife_TbPrs,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb22.Col890)) as InsuranceOmr_TbPrs,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb22.Col889)) as RegionShahrdari_TbPrs,"
            ' Tb17 supplies the user-related names. A FROM clause without Tb17 would make the
            ' whole statement fail, not just these three values.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb17.Col87)) as NameK,"
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb17.Col89)) as Name_TbUser,"
            ' The final entry has no trailing comma so the list can be followed directly by a FROM
            ' clause. A new field added after it needs a comma put on this entry first.
            _Sql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & misarel.ClsDataBase._Keys & "',Tb17.Col90)) as Family_TbUser"
        Else
            ' As in the other branch, this is the first entry and has no leading space, so the
            ' caller's SELECT must end with a space.
            _Sql += "Tb69.Col744 as ID_TbH580,"
            _Sql += "Tb69.Col745 as ID_Log_TbH580,"
            _Sql += "Tb69.Col747 as DtRegister_TbH580,"
            _Sql += "Tb69.Col794 as TabagheTashvighi,"
            _Sql += "Tb69.Col797 as User_Modified,"
            _Sql += "Tb69.Col798 as Status_TbH580,"
            _Sql += "Tb22.Col454 as SnDaftarKol,"
            _Sql += "Tb69.Col748 as Name,"
            _Sql += "Tb69.Col749 as Family,"
            _Sql += "Tb69.Col750 as NFather,"
            _Sql += "Tb69.Col751 as CMeli,"
            _Sql += "Tb69.Col752 as ShSh,"
            _Sql += "Tb69.Col753 as serialSh,"
            _Sql += "Tb69.Col754 as DtBorn,"
            _Sql += "Tb69.Col755 as MSodor,"
            _Sql += "Tb69.Col756 as Jensiat,"
            _Sql += "Tb69.Col757 as madrak,"
            _Sql += "Tb69.Col758 as DtMadrak,"
            _Sql += "Tb69.Col759 as ReshteMadrak,"
            ' The extra spaces before "as" are insignificant to SQL, and the alias is still Isar.
            _Sql += "Tb69.Col760   as Isar,"
            _Sql += "Tb69.Col761 as TypeSandoughBazneshastegi,"
            _Sql += "Tb69.Col762 as dtEstekhdam,"
            _Sql += "Tb69.Col763 as Raste,"
            _Sql += "Tb69.Col764 as Post,"
            ' The source column here is written Co2128 in both branches, so both read the same
            ' column and give it the same alias.
            _Sql += "Tb69.Co2128 as ID_TbPost,"
            _Sql += "Tb69.Col765 as RotbeShoghli,"
            _Sql += "Tb69.Col2131 as PerfectTalent,"
            _Sql += "Tb69.Col766 as Tabaghe,"
            _Sql += "Tb69.Col767 as Bimeh,"
            _Sql += "Tb69.Col768 as MsBargharari,"
            _Sql += "Tb69.Col769 as dtEjra,"
            _Sql += "Tb69.Col770 as DtBargharari,"
            _Sql += "Tb69.Col771 as mBargharariHoghogh,"
            _Sql += "Tb69.Col772 as Nbank,"
            _Sql += "Tb69.Col773 as ShHesab,"
            _Sql += "Tb69.Col774 as Nshobe,"
            _Sql += "Tb69.Col775 as Cshobe,"
            _Sql += "Tb69.Col776 as Address,"
            _Sql += "Tb69.Col777 as Tel,"
            _Sql += "Tb69.Col778 as Mob,"
            _Sql += "Tb69.Col779 as kPosti,"
            _Sql += "Tb69.Col780 as ShMostakhdem,"
            _Sql += "Tb69.Col781 as Sabghe,"
            _Sql += "Tb69.Col782 as Tedad,"
            _Sql += "Tb69.Col783 as Month,"
            _Sql += "Tb69.Col784 as Day,"
            _Sql += "Tb69.Col785 as SeriHarf,"
            _Sql += "Tb69.Col786 as SeriNumber,"
            _Sql += "Tb69.Col788 as Mborn,"
            _Sql += "Tb69.Col789 as TypeEstekhdam,"
            _Sql += "Tb69.Col790 as Sn_Form,"
            _Sql += "Tb69.Col791 as Dt_Form,"
            _Sql += "Tb69.Col795 as ID_Mantaghe,"
            _Sql += "Tb69.Col2157 as ID_Mantaghe_Sodor,"
            _Sql += "Tb69.Col793 as GorohErfaghi,"
            _Sql += "Tb69.Col792 as GorohTashvighi,"
            _Sql += "Tb69.Col799 as Type_TbH580,"
            _Sql += "Tb69.Col812 as TimeRegister_TbH580,"
            _Sql += "Tb69.Col819 as Sal_Tajil_TbH580,"
            _Sql += "Tb69.Col820 as Mah_Tajil_TbH580,"
            _Sql += "Tb69.Col821 as Roz_Tajil_TbH580,"
            _Sql += "Tb69.Col746 as ID_TbPrs,"
            _Sql += "Tb69.Col822 as Modiriat_TbH580,"
            _Sql += "Tb69.Col823 as Ave_TbH580,"
            _Sql += "Tb69.Col824 as Hogh_TbH580,"
            _Sql += "Tb69.Col825 as Serial_TbH580,"
            _Sql += "Tb69.Col936 as Calculated_Parameter_TbH580,"
            _Sql += "Tb69.Col937 as Current_Parameter_TbH580,"
            _Sql += "Tb69.Col967 as ChildNo,"
            ' Code again comes from Tb22 rather than Tb69 in this branch, matching the encrypted
            ' form.
            _Sql += "Tb22.Col135 as Code,"
            _Sql += "Tb22.Col888 as Status_Taahol,"
            _Sql += "Tb22.Col891 as StatusWife_TbPrs,"
            _Sql += "Tb22.Col890 as InsuranceOmr_TbPrs,"
            _Sql += "Tb22.Col889 as RegionShahrdari_TbPrs,"
            _Sql += "Tb17.Col87 as NameK,"
            _Sql += "Tb17.Col89 as Name_TbUser,"
            ' As in the other branch, the last entry ends without a comma so the select list stays
            ' valid SQL once a FROM clause is added.
            _Sql += "Tb17.Col90 as Family_TbUser"
        End If
        ' Returns the list as built, with no surrounding spaces or parentheses. The caller
        ' supplies the rest of the statement and runs it.
        Return _Sql
    End Function

End Class
