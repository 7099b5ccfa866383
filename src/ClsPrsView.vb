''' <summary>
''' Describes three in-memory DataTable schemas and pairs each with the SQL it is meant to be filled
''' from. Each class inherits DataTable and holds its table and column names as string constants.
''' Its constructor calls its build method, so every instance has all its columns before any row is
''' added. The two lower classes also provide a shared function that returns a bare, comma-separated
''' select list whose aliases equal those constants, so query results can be matched to columns by
''' name. Each also has a nested InfoTable that holds one record's values as plain fields.
''' </summary>
Public Class ClsPrsView
    Inherits DataTable
    ''' <summary>
    ''' The constants are both the table name and the column names, so callers should read and write
    ''' cells through them rather than literals. Several constants differ from their string value:
    ''' _Rotbe is "RotbeShoghli", _Adress is "Address", _MBorn is "Mborn", _SnForm is "Sn_Form",
    ''' _DtForm is "Dt_Form" and _DtStart is "Dtstart". Match database or report fields by the
    ''' string, not by the constant's name.
    ''' </summary>
    Public Const _TablesName As String = "TbPrs"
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
    Public Const _Estekhdam As String = "Estekhdam"
    Public Const _dtEstekhdam As String = "dtEstekhdam"
    Public Const _Raste As String = "Raste"
    Public Const _Post As String = "Post"
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _Bimeh As String = "Bimeh"
    Public Const _MsBargharari As String = "MsBargharari"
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
    Public Const _Tedad As String = "Tedad"
    Public Const _MBorn As String = "Mborn"
    Public Const _SeriHarf As String = "SeriHarf"
    Public Const _SeriNumber As String = "SeriNumber"
    Public Const _SnDaftarKol As String = "SnDaftarKol"
    Public Const _SnForm As String = "Sn_Form"
    Public Const _DtForm As String = "Dt_Form"
    Public Const _DtStart As String = "Dtstart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Per As String = "Per"
    Public Const _TabagheHokm As String = "TabagheHokm"
    Public Const _RotbeHokm As String = "RotbeHokm"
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
    ''' Runs the column build exactly once per instance, so the schema exists before the first
    ''' NewRow call.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Columns.Add with only a name creates a String column with no default, so every value here is
    ''' stored as text and numbers or dates must be formatted by the caller. The order of the Add
    ''' calls fixes each column's ordinal, which any index-based access depends on. Calling this
    ''' method again on the same instance throws DuplicateNameException, because every name already
    ''' exists in the collection.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName

        ' The first column takes the table-name constant, so the schema holds a column named
        ' "TbPrs", the same as TableName, ahead of Code.
        Columns.Add(_TablesName)
        Columns.Add(_Code)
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
        Columns.Add(_Estekhdam)
        Columns.Add(_dtEstekhdam)
        Columns.Add(_Raste)
        Columns.Add(_Post)
        Columns.Add(_Rotbe)
        Columns.Add(_Tabaghe)
        Columns.Add(_Bimeh)
        Columns.Add(_MsBargharari)
        Columns.Add(_dtBazneshastegi)
        Columns.Add(_DtFot)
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
        Columns.Add(_MBorn)
        Columns.Add(_SeriHarf)
        Columns.Add(_SeriNumber)
        Columns.Add(_SnDaftarKol)
        Columns.Add(_SnForm)
        Columns.Add(_DtForm)
        Columns.Add(_DtStart)
        Columns.Add(_DtEnd)
        Columns.Add(_Per)
        Columns.Add(_TabagheHokm)
        Columns.Add(_RotbeHokm)
        Columns.Add(_PostHokm)
        Columns.Add(_Shoghl)
        Columns.Add(_FogholadeModiriat)
        Columns.Add(_Shaghel)
        Columns.Add(_TafavotTatbigh)
        Columns.Add(_FogholadeIsargari)
        Columns.Add(_KhGang)
        Columns.Add(_Barjestegi)
        Columns.Add(_FogholadeShoghl)
        Columns.Add(_FogholadeSakhtiKar)
        Columns.Add(_Tadil)
        Columns.Add(_FogholadeIsargari51)
        Columns.Add(_MabeoTefavoteT2BandZM87Isaragran)
        Columns.Add(_Vige)
        Columns.Add(_MSum)
    End Sub
End Class
''' <summary>
''' TableName is "Tb67", the same text used as a table prefix in _GetSqlCommand.
''' </summary>
Public Class ClsTbColumnsReportView
    Inherits DataTable
    Public Const _TablesName As String = "Tb67"
    Public Const _CodeColumns As String = "CodeColumns"
    Public Const _Id_TbTablesReport As String = "Id_TbTablesReport"
    Public Const _Id_TbColumnsReport As String = "Id_TbColumnsReport"
    ''' <summary>
    ''' The string value keeps its leading underscore, "_Index", and the select list aliases
    ''' Tb66.Col731 to exactly that text, so the two must change together.
    ''' </summary>
    Public Const _Index As String = "_Index"
    Public Const _CodeTables As String = "CodeTables"
    Public Const _Type As String = "Type"
    Public Const _Id_TbHdrReport As String = "Id_TbHdrReport"
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' All columns are untyped strings. Their order differs from the order of the constants:
    ''' Id_TbColumnsReport comes before Id_TbTablesReport. The last column, named "Tb67", gets no
    ''' value from the select list in _GetSqlCommand.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_CodeColumns)
        Columns.Add(_Id_TbColumnsReport)
        Columns.Add(_Id_TbTablesReport)
        Columns.Add(_Id_TbHdrReport)
        Columns.Add(_Index)
        Columns.Add(_CodeTables)
        Columns.Add(_Type)
        Columns.Add(_TablesName)
    End Sub
    ''' <summary>
    ''' Returns only the column list, with no SELECT, FROM, join or trailing comma, so the caller
    ''' must wrap it in a query that brings both Tb67 and Tb66 into scope. Each alias is one of this
    ''' class's column-name constants, so a row can be matched to the table by name. For example,
    ''' Tb66.Col731 comes back as _Index, and Tb66.Col728 as CodeTables.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Str As String = String.Empty
        _Str += "Tb67.Col733 as CodeColumns,"
        ' Col735 feeds Id_TbTablesReport and Col734 feeds Id_TbColumnsReport. Swapping these
        ' aliases would swap the two IDs without any error.
        _Str += "Tb67.Col735 as Id_TbTablesReport,"
        _Str += "Tb67.Col734 as Id_TbColumnsReport,"
        _Str += "Tb66.Col730 as Id_TbHdrReport,"
        _Str += "Tb66.Col728 as CodeTables,"
        _Str += "Tb66.Col731 as _Index,"
        _Str += "Tb66.Col732 as Type"
        Return _Str
    End Function
    ''' <summary>
    ''' Holds one row as Long fields that all start at 0, so a field that was never set cannot be
    ''' told apart from a stored 0.
    ''' </summary>
    Public Class InfoTable
        Public _CodeColumns As Long = 0
        Public _Id_TbTablesReport As Long = 0
        Public _Id_TbColumnsReport As Long = 0
        Public _Id_TbHdrReport As Long = 0
        Public _Index As Long = 0
        Public _CodeTables As Long = 0
        Public _Type As Long = 0
    End Class
End Class
''' <summary>
''' Only fifteen of the constants become columns in BuildTable. The rest name fields that
''' GetSqlCommand returns or that InfoTable holds.
''' </summary>
Public Class ClsTbConnect_HeaderFormFiveOne_HokmsView
    Inherits DataTable
    Public Const _TablesName As String = "TbHeaderFormFiveOneView"
    Public Const _ID_TbHeaderFormFiveOne As String = "ID_TbHeaderFormFiveOne"
    Public Const _ID_Log_TbHeaderFormFiveOne As String = "ID_Log_TbHeaderFormFiveOne"
    Public Const _Sn_TbHeaderFormFiveOne As String = "Sn_TbHeaderFormFiveOne"
    Public Const _DtSodor_TbHeaderFormFiveOne As String = "DtSodor_TbHeaderFormFiveOne"
    Public Const _DtRegister_TbHeaderFormFiveOne As String = "DtRegister_TbHeaderFormFiveOne"
    Public Const _ID_TbUser_TbHeaderFormFiveOne As String = "ID_TbUser_TbHeaderFormFiveOne"
    Public Const _TimeRegister_TbHeaderFormFiveOne As String = "TimeRegister_TbHeaderFormFiveOne"
    Public Const _Sum_TbHeaderFormFiveOne As String = "Sum_TbHeaderFormFiveOne"
    Public Const _Status_TbHeaderFormFiveOne As String = "Status_TbHeaderFormFiveOne"
    Public Const _DtStart_TbHeaderFormFiveOne As String = "DtStart_TbHeaderFormFiveOne"
    Public Const _DtEnd_TbHeaderFormFiveOne As String = "DtEnd_TbHeaderFormFiveOne"
    Public Const _Serial_TbHeaderFormFiveOne As String = "Serial_TbHeaderFormFiveOne"
    Public Const _ID_TbRegion As String = "ID_TbRegion"
    Public Const _ID_TbHeaderFormFiveOne_Transfer As String = "ID_TbHeaderFormFiveOne_Transfer"
    Public Const _Type_TbHeaderFormFiveOne As String = "Type_TbHeaderFormFiveOne"
    Public Const _ID_TbConnect_HeaderFormFiveOne_Hokms As String = "ID_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _ID_Log_TbConnect_HeaderFormFiveOne_Hokms As String = "ID_Log_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _DtLog_TbConnect_HeaderFormFiveOne_Hokms As String = "DtLog_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _Time_TbConnect_HeaderFormFiveOne_Hokms As String = "Time_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer As String = "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _Serial As String = "Serial"
    Public Const _TypeHokm As String = "TypeHokm"
    Public Const _Goroh As String = "Goroh"
    Public Const _Goroh_Past As String = "Goroh_Past"
    Public Const _ID_TbDetailFormFiveOne As String = "ID_TbDetailFormFiveOne"
    Public Const _DtRegister_TbDetailFormFiveOne As String = "DtRegister_TbDetailFormFiveOne"
    Public Const _ID_TbUser_TbDetailFormFiveOne As String = "ID_TbUser_TbDetailFormFiveOne"
    Public Const _TimeRegister_TbDetailFormFiveOne As String = "TimeRegister_TbDetailFormFiveOne"
    Public Const _Code_TbDetailFormFiveOne As String = "Code_TbDetailFormFiveOne"
    Public Const _FiCurrentMonth_TbDetailFormFiveOne As String = "FiCurrentMonth_TbDetailFormFiveOne"
    Public Const _FiLastMonth_TbDetailFormFiveOne As String = "FiLastMonth_TbDetailFormFiveOne"
    Public Const _FiLastYear_TbDetailFormFiveOne As String = "FiLastYear_TbDetailFormFiveOne"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Unlike the other classes, these columns are typed. Assigning text that cannot convert to an
    ''' Int64 column throws, while dates and times stay String columns. Sorting on a date column
    ''' therefore compares text, which gives time order only if every value has the same fixed-width
    ''' layout.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName
        ' A fresh DataColumn is created before each Add, because adding the same instance to the
        ' collection twice throws.
        Dim dc As DataColumn = New DataColumn(_Sn_TbHeaderFormFiveOne, GetType(System.String))
        Me.Columns.Add(dc)
        dc = New DataColumn(_DtSodor_TbHeaderFormFiveOne, GetType(System.String))
        Me.Columns.Add(dc)
        dc = New DataColumn(_DtRegister_TbHeaderFormFiveOne, GetType(System.String))
        Me.Columns.Add(dc)
        dc = New DataColumn(_ID_TbUser_TbHeaderFormFiveOne, GetType(System.Int64))
        Me.Columns.Add(dc)
        dc = New DataColumn(_TimeRegister_TbHeaderFormFiveOne, GetType(System.String))
        Me.Columns.Add(dc)
        dc = New DataColumn(_Sum_TbHeaderFormFiveOne, GetType(System.Int64))
        Me.Columns.Add(dc)
        dc = New DataColumn(_Status_TbHeaderFormFiveOne, GetType(System.Int64))
        Me.Columns.Add(dc)
        dc = New DataColumn(_ID_TbHeaderFormFiveOne, GetType(System.Int64))
        Me.Columns.Add(dc)
        dc = New DataColumn(_ID_TbHokms, GetType(System.Int64))
        Me.Columns.Add(dc)
        dc = New DataColumn(_DtEjra, GetType(System.String))
        Me.Columns.Add(dc)
        dc = New DataColumn(_DtSodor, GetType(System.String))
        Me.Columns.Add(dc)
        dc = New DataColumn(_Serial, GetType(System.Int64))
        Me.Columns.Add(dc)
        dc = New DataColumn(_TypeHokm, GetType(System.Int64))
        Me.Columns.Add(dc)
        dc = New DataColumn(_Goroh, GetType(System.Int64))
        ' With DefaultValue 0, rows made by NewRow start with 0 in Goroh instead of DBNull, so
        ' readers do not need a DBNull check unless a caller stores DBNull explicitly.
        dc.DefaultValue = 0
        Me.Columns.Add(dc)
        ' Goroh_Past gets the same 0 default as Goroh.
        dc = New DataColumn(_Goroh_Past, GetType(System.Int64))
        dc.DefaultValue = 0
        Me.Columns.Add(dc)
    End Sub
    ''' <summary>
    ''' Both branches return the same 30 output names in the same order, drawn from Tb73, Tb74 and
    ''' Tb34. With _Isheader True, the physical column names already equal the output names. With
    ''' the default False, Col-numbered columns are aliased to them, so name-based reads work either
    ''' way. For example, Tb73.Col993 and Tb73.Sn_TbHeaderFormFiveOne both surface as
    ''' Sn_TbHeaderFormFiveOne. The caller supplies SELECT, FROM and the joins that define the three
    ''' prefixes.
    ''' </summary>
    Public Shared Function GetSqlCommand(Optional _Isheader As Boolean = False) As String
        Dim _Str As String = String.Empty
        If _Isheader = True Then
            _Str += "Tb73.ID_TbHeaderFormFiveOne,"
            _Str += "Tb73.ID_Log_TbHeaderFormFiveOne,"
            _Str += "Tb73.Sn_TbHeaderFormFiveOne,"
            _Str += "Tb73.DtSodor_TbHeaderFormFiveOne,"
            _Str += "Tb73.DtRegister_TbHeaderFormFiveOne,"
            _Str += "Tb73.ID_TbUser_TbHeaderFormFiveOne,"
            _Str += "Tb73.TimeRegister_TbHeaderFormFiveOne,"
            _Str += "Tb73.Sum_TbHeaderFormFiveOne,"
            _Str += "Tb73.Status_TbHeaderFormFiveOne,"
            _Str += "Tb73.DtStart_TbHeaderFormFiveOne,"
            _Str += "Tb73.DtEnd_TbHeaderFormFiveOne,"
            _Str += "Tb73.Serial_TbHeaderFormFiveOne,"
            _Str += "Tb73.ID_TbRegion,"
            _Str += "Tb73.ID_TbHeaderFormFiveOne_Transfer,"
            _Str += "Tb73.Type_TbHeaderFormFiveOne,"
            _Str += "Tb74.ID_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.ID_Log_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.DtLog_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.Time_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.ID_TbHokms,"
            _Str += "Tb74.ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer,"
            _Str += "Tb34.DtEjra,"
            _Str += "Tb34.DtSodor,"
            _Str += "Tb34.Serial,"
            _Str += "Tb34.TypeHokm,"
            ' State and DtRegister are selected but have no column in BuildTable. InfoTable has a
            ' _State field but no DtRegister field.
            _Str += "Tb34.State,"
            _Str += "Tb34.DtRegister,"
            _Str += "Tb34.Goroh,"
            _Str += "Tb34.Goroh_Past,"
            ' The last item has no trailing comma, so a FROM clause can follow directly. A new
            ' item needs a comma added to the line before it. The output name here is Id_TbPrs,
            ' which differs in case from the constant "ID_TbPrs".
            _Str += "Tb34.Id_TbPrs"
        Else
            _Str += "Tb73.Col991 as ID_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col992 as ID_Log_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col993 as Sn_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col994 as DtSodor_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col995 as DtRegister_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col996 as ID_TbUser_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col997 as TimeRegister_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col998 as Sum_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col999 as Status_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col1000 as DtStart_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col1001 as DtEnd_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col1002 as Serial_TbHeaderFormFiveOne,"
            _Str += "Tb73.Col1003 as ID_TbRegion,"
            _Str += "Tb73.Col1004 as ID_TbHeaderFormFiveOne_Transfer,"
            _Str += "Tb73.Col1005 as Type_TbHeaderFormFiveOne,"
            _Str += "Tb74.Col1006 as ID_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.Col1007 as ID_Log_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.Col1008 as DtLog_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.Col1009 as Time_TbConnect_HeaderFormFiveOne_Hokms,"
            _Str += "Tb74.Col1011 as ID_TbHokms,"
            _Str += "Tb74.Col1012 as ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer,"
            _Str += "Tb34.Col332 as DtEjra,"
            _Str += "Tb34.Col333 as DtSodor,"
            _Str += "Tb34.Col346 as Serial,"
            _Str += "Tb34.Col345 as TypeHokm,"
            _Str += "Tb34.Col347 as State,"
            _Str += "Tb34.Col990 as DtRegister,"
            _Str += "Tb34.Col334 as Goroh,"
            _Str += "Tb34.Col366 as Goroh_Past,"
            ' The output name here is also Id_TbPrs, which keeps both branches identical.
            _Str += "Tb34.Col365 as Id_TbPrs"
        End If
        Return _Str
    End Function
    ''' <summary>
    ''' Holds one joined header, link and Hokms record. Each field named _Update_ plus a field name
    ''' carries a ClsGlobal._Updated flag for the value field of that name. _ID_TbHeaderFormFiveOne,
    ''' _ID_TbConnect_HeaderFormFiveOne_Hokms, _ID_TbHokms, _ID_TbDetailFormFiveOne,
    ''' _Code_TbDetailFormFiveOne, _ID_TbPrs, _DtEjra, _DtSodor, _Serial, _TypeHokm and _State have
    ''' no such flag.
    ''' </summary>
    Public Class InfoTable

        Public _ID_TbHeaderFormFiveOne As Long = 0
        ''' <summary>
        ''' With no initializer, a Long is still 0, so this starts the same as its neighbours with =
        ''' 0.
        ''' </summary>
        Public _ID_Log_TbHeaderFormFiveOne As Long
        Public _Sn_TbHeaderFormFiveOne As String = String.Empty
        Public _DtSodor_TbHeaderFormFiveOne As String = String.Empty
        Public _DtRegister_TbHeaderFormFiveOne As String = String.Empty
        Public _ID_TbUser_TbHeaderFormFiveOne As Long = 0
        Public _TimeRegister_TbHeaderFormFiveOne As String = String.Empty
        Public _Sum_TbHeaderFormFiveOne As Long=0
        Public _Status_TbHeaderFormFiveOne As Long=0
        ''' <summary>
        ''' These two strings have no initializer and start as Nothing, unlike the String.Empty
        ''' fields above. Calling a member such as Length on them throws until they are assigned,
        ''' although &amp; concatenation treats Nothing as empty.
        ''' </summary>
        Public _DtStart_TbHeaderFormFiveOne As String
        Public _DtEnd_TbHeaderFormFiveOne As String
        Public _Serial_TbHeaderFormFiveOne As Long
        Public _ID_TbRegion As Long
        Public _ID_TbHeaderFormFiveOne_Transfer As Long
        Public _Type_TbHeaderFormFiveOne As Long
        Public _Selection As ClsTbHeaderFormFiveOneData._Selection
        ''' <summary>
        ''' This flag and the ones from _Update_DtStart_TbHeaderFormFiveOne to
        ''' _Update_Type_TbHeaderFormFiveOne have no initializer, so they hold the enum's zero
        ''' value. That equals _No only if _No's underlying value is 0.
        ''' </summary>
        Public _Update_ID_Log_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_Sn_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtRegister_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbUser_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TimeRegister_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sum_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtStart_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_DtEnd_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_Serial_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_ID_TbRegion As ClsGlobal._Updated
        Public _Update_ID_TbHeaderFormFiveOne_Transfer As ClsGlobal._Updated
        Public _Update_Type_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _ID_TbConnect_HeaderFormFiveOne_Hokms As Long = 0
        Public _ID_Log_TbConnect_HeaderFormFiveOne_Hokms As Long = 0
        Public _DtLog_TbConnect_HeaderFormFiveOne_Hokms As String = String.Empty
        Public _Time_TbConnect_HeaderFormFiveOne_Hokms As String = String.Empty
        Public _ID_TbHokms As Long = 0
        Public _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer As Long = 0
        Public _Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Time_TbConnect_HeaderFormFiveOne_Hokms As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _Serial As Long = 0
        ''' <summary>
        ''' _TypeHokm and _State are Integer, while the TypeHokm column is Int64. Converting a
        ''' column value above Integer.MaxValue into these fields throws OverflowException.
        ''' </summary>
        Public _TypeHokm As Integer = 0
        Public _State As Integer = 0
        ''' <summary>
        ''' The detail-form fields from here down have no column in BuildTable and no item in
        ''' GetSqlCommand, so nothing in this file sets them.
        ''' </summary>
        Public _ID_TbDetailFormFiveOne As Long = 0
        Public _DtRegister_TbDetailFormFiveOne As String = String.Empty
        Public _ID_TbUser_TbDetailFormFiveOne As Long = 0
        Public _TimeRegister_TbDetailFormFiveOne As String = String.Empty
        Public _Code_TbDetailFormFiveOne As Long = 0
        Public _FiCurrentMonth_TbDetailFormFiveOne As Long = 0
        Public _FiLastMonth_TbDetailFormFiveOne As Long = 0
        Public _FiLastYear_TbDetailFormFiveOne As Long = 0
        Public _ID_TbPrs As Long = 0
        Public _Update_DtRegister_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbUser_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TimeRegister_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiCurrentMonth_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiLastMonth_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiLastYear_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
End Class
