''' <summary>
''' Defines the row shape of table Tb69 and the SQL column lists used to read it, and translates
''' between the logical column names and the numbered physical names such as Col744 that the
''' source-level queries address. Constructing the class builds a DataTable whose columns carry the
''' logical names. _AddColumns and _GetString_Value turn a logical name or a
''' ClsGlobal._Columns_TbH580 value into its physical name, optionally with an "as" alias.
''' _GetSqlCommand returns whole comma-separated select lists in plain, aliased or
''' ClsGlobal._GetString_DecryptByPassPhrase-wrapped form. The nested InfoTable carries one record
''' as typed fields with update flags, and every column recurs in several parallel lists that must
''' change together.
''' </summary>
Public Class ClsTbH580Data
    Inherits DataTable
    ''' <summary>
    ''' Becomes the DataTable's TableName and the qualifier placed before each column in the source
    ''' and decrypt select lists. The COALESCE lines in _GetSqlCommand spell "Tb69" literally
    ''' instead of using this constant, so a change here must be repeated there.
    ''' </summary>
    Public Const _TablesName As String = "Tb69"

    ''' <summary>
    ''' Logical column names. Each value serves three ways: as the DataTable column name in
    ''' _BuildTable, as the alias after "as" in the aliased select lists, and as the key _AddColumns
    ''' matches. Lookups match the string value, not the constant's identifier, and a few values
    ''' differ from their identifiers.
    ''' </summary>
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_Log_TbH580 As String = "ID_Log_TbH580"
    Public Const _ID_TbPrs As String = "ID_TbPrs"

    ''' <summary>
    ''' The two ID_Mantaghe constants are separate columns with separate physical names (Col795 and
    ''' Col2157), so each needs its own entry in every list.
    ''' </summary>
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _ID_Mantaghe_Sodor As String = "ID_Mantaghe_Sodor"
    Public Const _ID_TbH580_Transfer As String = "ID_TbH580_Transfer"
    Public Const _ID_TbUser As String = "ID_TbUser"

    ''' <summary>
    ''' The _TbH580-suffixed names below keep that suffix in their values too. Code that builds
    ''' aliases from these constants and code that writes the same names as literals in
    ''' _GetString_Value and _GetSqlCommand must agree character for character.
    ''' </summary>
    Public Const _Serial_TbH580 As String = "Serial_TbH580"
    Public Const _DtRegister_TbH580 As String = "DtRegister_TbH580"
    Public Const _TabagheTashvighi As String = "TabagheTashvighi"
    Public Const _User_Modified As String = "User_Modified"
    Public Const _Type_TbH580 As String = "Type_TbH580"

    ''' <summary>
    ''' Fields that mostly stay String in the DataTable, since _BuildTable adds them without a type.
    ''' InfoTable declares some of the same names as Integer or Long, so copying between the two
    ''' needs a conversion.
    ''' </summary>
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
    ''' The value is "RotbeShoghli", so _AddColumns("RotbeShoghli") returns Col765 while
    ''' _AddColumns("Rotbe") falls through to Nothing. The select lists also alias Col765 as
    ''' RotbeShoghli.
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
    ''' The identifier reads _Adress but the value is "Address". Result columns, DataTable columns
    ''' and _AddColumns keys all use "Address".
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
    ''' The values carry an underscore ("Sn_Form", "Dt_Form") that the identifiers lack. The plain
    ''' _Select_Header list repeats those underscored spellings as literals.
    ''' </summary>
    Public Const _SnForm As String = "Sn_Form"
    Public Const _DtForm As String = "Dt_Form"
    Public Const _dtBazneshastegi As String = "dtBazneshastegi"
    Public Const _DtFot As String = "DtFot"
    Public Const _GorohTashvighi As String = "GorohTashvighi"
    Public Const _GorohErfaghi As String = "GorohErfaghi"
    Public Const _SnDaftarKol As String = "SnDaftarKol"
    Public Const _Status_TbH580 As String = "Status_TbH580"
    Public Const _TimeRegister_TbH580 As String = "TimeRegister_TbH580"
    Public Const _Sal_Tajil_TbH580 As String = "Sal_Tajil_TbH580"
    Public Const _Mah_Tajil_TbH580 As String = "Mah_Tajil_TbH580"
    Public Const _Roz_Tajil_TbH580 As String = "Roz_Tajil_TbH580"
    ''' <summary>
    ''' The value is "Modiriat_TbH580", not the identifier's text. That is the DataTable column
    ''' name, the alias in every select list, and the key _AddColumns accepts for Col822.
    ''' </summary>
    Public Const _SabegheModiriat_TbH580 As String = "Modiriat_TbH580"
    Public Const _Ave_TbH580 As String = "Ave_TbH580"
    Public Const _Hogh_TbH580 As String = "Hogh_TbH580"
    Public Const _Calculated_Parameter_TbH580 As String = "Calculated_Parameter_TbH580"
    Public Const _Current_Parameter_TbH580 As String = "Current_Parameter_TbH580"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _Rank As String = "Rank"
    Public Const _Rank_Hokm As String = "Rank_Hokm"
    ''' <summary>
    ''' The six Code..._Calrorio columns are the only typed columns in _BuildTable: Long with a
    ''' default of -1. The aliased select list maps SQL NULL to -1 for them through COALESCE, and
    ''' InfoTable starts them at -1, so -1 is the shared value for "no code".
    ''' </summary>
    Public Const _CodePost_Calrorio As String = "CodePost_Calrorio"
    Public Const _CodeDastgah_Calrorio As String = "CodeDastgah_Calrorio"
    Public Const _CodeShahresatanMahalKhedmat_Calrorio As String = "CodeShahresatanMahalKhedmat_Calrorio"
    Public Const _CodeMSodor_Calrorio As String = "CodeMSodor_Calrorio"
    Public Const _CodeMadrak_Calrorio As String = "CodeMadrak_Calrorio"
    Public Const _CodeReshtehMadrak_Calrorio As String = "CodeReshtehMadrak_Calrorio"
    ''' <summary>
    ''' The DataTable keeps this column untyped (String), but the aliased select list still wraps
    ''' Col2306 in COALESCE(..., -1). The decrypt select list passes it with the same True, "long"
    ''' arguments as the six code columns.
    ''' </summary>
    Public Const _Registered_Calrorio As String = "Registered_Calrorio"
#Region "NameColums"
    ''' <summary>
    ''' Physical column names. The select lists in _GetSqlCommand write these names as literals (for
    ''' example ".Col744") rather than through these constants. Renaming a physical column therefore
    ''' means editing this region, both lookup maps and each of the three source-level lists in
    ''' _GetSqlCommand.
    ''' </summary>
    Public Const _Col_ID_TbH580 As String = "Col744"
    Public Const _Col_ID_Log_TbH580 As String = "Col745"
    Public Const _Col_ID_TbPrs As String = "Col746"
    Public Const _Col_DtRegister_TbH580 As String = "Col747"
    Public Const _Col_Name As String = "Col748"
    Public Const _Col_Family As String = "Col749"
    Public Const _Col_NFather As String = "Col750"
    Public Const _Col_CMeli As String = "Col751"
    Public Const _Col_ShSh As String = "Col752"
    Public Const _Col_serialSh As String = "Col753"
    Public Const _Col_DtBorn As String = "Col754"
    Public Const _Col_MSodor As String = "Col755"
    Public Const _Col_Jensiat As String = "Col756"
    Public Const _Col_madrak As String = "Col757"
    Public Const _Col_DtMadrak As String = "Col758"
    Public Const _Col_ReshteMadrak As String = "Col759"
    Public Const _Col_Isar As String = "Col760"
    Public Const _Col_TypeSandoughBazneshastegi As String = "Col761"
    Public Const _Col_dtEstekhdam As String = "Col762"
    Public Const _Col_Raste As String = "Col763"
    Public Const _Col_Post As String = "Col764"
    ''' <summary>
    ''' This value begins "Co" rather than "Col". The source-level lists in _GetSqlCommand repeat
    ''' the same "Co2128" text, so the constant and those literals must stay identical.
    ''' </summary>
    Public Const _Col_ID_TbPost As String = "Co2128"
    Public Const _Col_Rotbe As String = "Col765"
    Public Const _Col_PerfectTalent As String = "Col2131"
    Public Const _Col_Tabaghe As String = "Col766"
    Public Const _Col_Bimeh As String = "Col767"
    Public Const _Col_MsBargharari As String = "Col768"
    Public Const _Col_dtEjra As String = "Col769"
    Public Const _Col_DtBargharari As String = "Col770"
    Public Const _Col_mBargharariHoghogh As String = "Col771"
    Public Const _Col_Nbank As String = "Col772"
    Public Const _Col_ShHesab As String = "Col773"
    Public Const _Col_Nshobe As String = "Col774"
    Public Const _Col_Cshobe As String = "Col775"
    Public Const _Col_Adress As String = "Col776"
    Public Const _Col_Tel As String = "Col777"
    Public Const _Col_Mob As String = "Col778"
    Public Const _Col_kPosti As String = "Col779"
    Public Const _Col_ShMostakhdem As String = "Col780"
    Public Const _Col_Sabghe As String = "Col781"
    Public Const _Col_Tedad As String = "Col782"
    Public Const _Col_Month As String = "Col783"
    Public Const _Col_Day As String = "Col784"
    Public Const _Col_SeriHarf As String = "Col785"
    Public Const _Col_SeriNumber As String = "Col786"
    Public Const _Col_MBorn As String = "Col788"
    Public Const _Col_TypeEstekhdam As String = "Col789"
    Public Const _Col_SnForm As String = "Col790"
    Public Const _Col_DtForm As String = "Col791"
    Public Const _Col_GorohTashvighi As String = "Col792"
    Public Const _Col_GorohErfaghi As String = "Col793"
    Public Const _Col_TabagheTashvighi As String = "Col794"
    Public Const _Col_ID_Mantaghe As String = "Col795"
    ''' <summary>
    ''' Sits beside _Col_ID_Mantaghe in the lists although its number is far higher. Column order in
    ''' the select lists follows the logical grouping, not the physical numbering.
    ''' </summary>
    Public Const _Col_ID_Mantaghe_Sodor As String = "Col2157"
    Public Const _Col_SnDaftarKol As String = "Col796"
    Public Const _Col_User_Modified As String = "Col797"
    Public Const _Col_Status_TbH580 As String = "Col798"
    Public Const _Col_Type_TbH580 As String = "Col799"
    Public Const _Col_TimeRegister_TbH580 As String = "Col812"
    Public Const _Col_Sal_Tajil_TbH580 As String = "Col819"
    Public Const _Col_Mah_Tajil_TbH580 As String = "Col820"
    Public Const _Col_Roz_Tajil_TbH580 As String = "Col821"
    Public Const _Col_SabegheModiriat_TbH580 As String = "Col822"
    Public Const _Col_Ave_TbH580 As String = "Col823"
    Public Const _Col_Hogh_TbH580 As String = "Col824"
    Public Const _Col_Serial_TbH580 As String = "Col825"
    Public Const _Col_ID_TbUser As String = "Col839"
    Public Const _Col_ID_TbH580_Transfer As String = "Col854"
    ''' <summary>
    ''' Pairs with InfoTable._Status_Taahol only. There is no logical-name constant, DataTable
    ''' column, _AddColumns key or select-list entry for Col888, so none of the lookup methods here
    ''' can return it.
    ''' </summary>
    Public Const _Col_Status_Taahol As String = "Col888"

    ''' <summary>
    ''' These and the later Col1043–Col1045 and Col21xx names map the calculated, rank and code
    ''' columns. In the select lists the order is Rank, Rank_Hokm, GradeRotbe, which is Col1044,
    ''' Col1045, Col1043 and not numeric order.
    ''' </summary>
    Public Const _Col_Calculated_Parameter_TbH580 As String = "Col936"
    Public Const _Col_Current_Parameter_TbH580 As String = "Col937"
    Public Const _Col_ChildNo As String = "Col967"
    Public Const _Col_GradeRotbe As String = "Col1043"
    Public Const _Col_Rank As String = "Col1044"
    Public Const _Col_Rank_Hokm As String = "Col1045"
    Public Const _Col_CodePost_Calrorio As String = "Col2115"
    Public Const _Col_CodeDastgah_Calrorio As String = "Col2116"
    Public Const _Col_CodeShahresatanMahalKhedmat_Calrorio As String = "Col2117"
    Public Const _Col_CodeMSodor_Calrorio As String = "Col2118"
    Public Const _Col_CodeMadrak_Calrorio As String = "Col2119"
    Public Const _Col_CodeReshtehMadrak_Calrorio As String = "Col2120"
    ''' <summary>
    ''' The last column in every select list. Each list ends with it without a trailing comma, so a
    ''' column added after it needs a comma inserted here.
    ''' </summary>
    Public Const _Col_Registered_Calrorio As String = "Col2306"
#End Region
    ''' <summary>
    ''' Members get the implicit values 0 to 9 in declaration order. In this file the one use is
    ''' InfoTable._Selection, which starts at None; inserting a member anywhere but the end
    ''' renumbers those after it.
    ''' </summary>
    Public Enum Selection
        None
        Logged
        NotLogged
        Sorted
        _SelectNext
        _Delete
        _serial
        _Last
        _Form580
        _Count_For_Yearly
    End Enum
    ''' <summary>
    ''' Members take the implicit values 0, 1 and 2 in declaration order, so any stored or compared
    ''' numeric value depends on that order staying fixed.
    ''' </summary>
    Public Enum _Type
        _None
        _Form580
        _MadeTen
    End Enum

    ''' <summary>
    ''' Running _BuildTable here means every instance has the full column set before any row is
    ''' added or any load fills it.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Sets the table name and adds one column per logical name. Columns.Add(name) creates a String
    ''' column, so everything here is String except the six Long code columns. Because it is public,
    ''' calling it again on an instance that already has these columns makes Columns.Add throw a
    ''' DuplicateNameException on the first repeated name.
    ''' </summary>
    Public Sub _BuildTable()
        ' Naming the table after the physical table keeps the DataTable recognisable as Tb69 when
        ' it sits in a DataSet or is matched by name.
        Me.TableName = _TablesName
        ' Column order here (Status first) differs from the select lists, which start with
        ' ID_TbH580. Result sets aliased to these logical names still line up because columns are
        ' matched by name, not position.
        Me.Columns.Add(_Status_TbH580)
        Me.Columns.Add(_ID_TbH580)
        Me.Columns.Add(_ID_Log_TbH580)
        Me.Columns.Add(_DtRegister_TbH580)
        Me.Columns.Add(_TabagheTashvighi)
        Me.Columns.Add(_User_Modified)
        Me.Columns.Add(_Name)
        Me.Columns.Add(_Family)
        Me.Columns.Add(_NFather)
        Me.Columns.Add(_CMeli)
        Me.Columns.Add(_ShSh)
        Me.Columns.Add(_serialSh)
        Me.Columns.Add(_DtBorn)
        Me.Columns.Add(_MSodor)
        Me.Columns.Add(_Jensiat)
        Me.Columns.Add(_madrak)
        Me.Columns.Add(_DtMadrak)
        Me.Columns.Add(_ReshteMadrak)
        Me.Columns.Add(_Isar)
        Me.Columns.Add(_TypeSandoughBazneshastegi)
        Me.Columns.Add(_dtEstekhdam)
        Me.Columns.Add(_Raste)
        Me.Columns.Add(_Post)
        Me.Columns.Add(_ID_TbPost)
        Me.Columns.Add(_Rotbe)
        Me.Columns.Add(_PerfectTalent)
        Me.Columns.Add(_Tabaghe)
        Me.Columns.Add(_Bimeh)
        Me.Columns.Add(_MsBargharari)
        Me.Columns.Add(_dtEjra)
        Me.Columns.Add(_DtBargharari)
        Me.Columns.Add(_mBargharariHoghogh)
        Me.Columns.Add(_Nbank)
        Me.Columns.Add(_ShHesab)
        Me.Columns.Add(_Nshobe)
        Me.Columns.Add(_Cshobe)
        Me.Columns.Add(_Adress)
        Me.Columns.Add(_Tel)
        Me.Columns.Add(_Mob)
        Me.Columns.Add(_kPosti)
        Me.Columns.Add(_ShMostakhdem)
        Me.Columns.Add(_Sabghe)
        Me.Columns.Add(_Tedad)
        Me.Columns.Add(_Month)
        Me.Columns.Add(_Day)
        Me.Columns.Add(_SeriHarf)
        Me.Columns.Add(_SeriNumber)
        Me.Columns.Add(_MBorn)
        Me.Columns.Add(_TypeEstekhdam)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_SnForm)
        Me.Columns.Add(_DtForm)
        Me.Columns.Add(_GorohErfaghi)
        Me.Columns.Add(_GorohTashvighi)
        Me.Columns.Add(_ID_Mantaghe)
        Me.Columns.Add(_ID_Mantaghe_Sodor)
        Me.Columns.Add(_SnDaftarKol)
        Me.Columns.Add(_Type_TbH580)
        Me.Columns.Add(_TimeRegister_TbH580)
        Me.Columns.Add(_Sal_Tajil_TbH580)
        Me.Columns.Add(_Mah_Tajil_TbH580)
        Me.Columns.Add(_Roz_Tajil_TbH580)
        Me.Columns.Add(_SabegheModiriat_TbH580)
        Me.Columns.Add(_Ave_TbH580)
        Me.Columns.Add(_Hogh_TbH580)
        Me.Columns.Add(_Serial_TbH580)
        Me.Columns.Add(_ID_TbH580_Transfer)
        Me.Columns.Add(_ID_TbUser)
        Me.Columns.Add(_Calculated_Parameter_TbH580)
        Me.Columns.Add(_Current_Parameter_TbH580)
        Me.Columns.Add(_ChildNo)
        Me.Columns.Add(_GradeRotbe)
        Me.Columns.Add(_Rank)
        Me.Columns.Add(_Rank_Hokm)
        ' The Long type and DefaultValue apply together: a row created through NewRow starts with
        ' -1 in each of these six columns instead of DBNull. For example, a new row with nothing
        ' assigned reports CodePost_Calrorio = -1, the same value the aliased select list gives
        ' for a NULL Col2115.
        Me.Columns.Add(_CodePost_Calrorio, GetType(Long)).DefaultValue = -1
        Me.Columns.Add(_CodeDastgah_Calrorio, GetType(Long)).DefaultValue = -1
        Me.Columns.Add(_CodeShahresatanMahalKhedmat_Calrorio, GetType(Long)).DefaultValue = -1
        Me.Columns.Add(_CodeMSodor_Calrorio, GetType(Long)).DefaultValue = -1
        Me.Columns.Add(_CodeMadrak_Calrorio, GetType(Long)).DefaultValue = -1
        Me.Columns.Add(_CodeReshtehMadrak_Calrorio, GetType(Long)).DefaultValue = -1
        ' Added by name only, so this column is String and has no default. InfoTable starts the
        ' same field at 0 and the aliased select list gives -1 for NULL.
        Me.Columns.Add(_Registered_Calrorio)
    End Sub
    ''' <summary>
    ''' Maps a logical column name to its physical name through one Select Case over the constants'
    ''' values. A name with no case returns Nothing, so callers get either a physical name or
    ''' Nothing, never an exception for an unknown name.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' Trimming lets " Name " match "Name". If the argument is Nothing, the Trim call raises a
        ' NullReferenceException before any matching; an empty or all-blank string trims to "" and
        ' reaches Case Else.
        _Var_Str = _Var_Str.Trim
        ' String cases compare under the project's Option Compare setting, which under the default
        ' Binary is case-sensitive. With that setting "name" misses and returns Nothing, while
        ' "Name" returns "Col748". The first matching case wins.
        Select Case _Var_Str
            Case _ID_Log_TbH580 : Return _Col_ID_Log_TbH580
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            Case _DtRegister_TbH580 : Return _Col_DtRegister_TbH580
            Case _TabagheTashvighi : Return _Col_TabagheTashvighi
            Case _User_Modified : Return _Col_User_Modified
            Case _Type_TbH580 : Return _Col_Type_TbH580

            ' The key is the value "Address", so the identifier's spelling _Adress is never what a
            ' caller passes in.
            Case _Adress : Return _Col_Adress
            Case _Bimeh : Return _Col_Bimeh
            Case _CMeli : Return _Col_CMeli
            Case _Cshobe : Return _Col_Cshobe

            Case _Day : Return _Col_Day
            Case _DtBargharari : Return _Col_DtBargharari
            Case _dtEjra : Return _Col_dtEjra
            Case _DtBorn : Return _Col_DtBorn
            Case _dtEstekhdam : Return _Col_dtEstekhdam
            Case _DtMadrak : Return _Col_DtMadrak
            Case _TypeSandoughBazneshastegi : Return _Col_TypeSandoughBazneshastegi
            Case _Family : Return _Col_Family
            Case _ID_TbPrs : Return _Col_ID_TbPrs

            Case _Isar : Return _Col_Isar
            Case _Jensiat : Return _Col_Jensiat
            Case _kPosti : Return _Col_kPosti
            Case _madrak : Return _Col_madrak
            Case _mBargharariHoghogh : Return _Col_mBargharariHoghogh
            Case _MBorn : Return _Col_MBorn
            Case _Mob : Return _Col_Mob
            Case _Month : Return _Col_Month
            Case _MsBargharari : Return _Col_MsBargharari
            Case _MSodor : Return _Col_MSodor
            Case _Name : Return _Col_Name
            Case _Nbank : Return _Col_Nbank
            Case _NFather : Return _Col_NFather
            Case _Nshobe : Return _Col_Nshobe
            Case _Post : Return _Col_Post
            Case _ID_TbPost : Return _Col_ID_TbPost
            Case _Raste : Return _Col_Raste
            Case _ReshteMadrak : Return _Col_ReshteMadrak
            ' Matches "RotbeShoghli", the value of _Rotbe, and returns Col765. PerfectTalent on
            ' the next line maps to Col2131.
            Case _Rotbe : Return _Col_Rotbe
            Case _PerfectTalent : Return _Col_PerfectTalent
            Case _Sabghe : Return _Col_Sabghe
            Case _serialSh : Return _Col_serialSh
            Case _SeriHarf : Return _Col_SeriHarf
            Case _SeriNumber : Return _Col_SeriNumber
            Case _ShHesab : Return _Col_ShHesab
            Case _ShMostakhdem : Return _Col_ShMostakhdem
            Case _ShSh : Return _Col_ShSh
            Case _Tabaghe : Return _Col_Tabaghe
            Case _Tedad : Return _Col_Tedad
            Case _Tel : Return _Col_Tel
            Case _TypeEstekhdam : Return _Col_TypeEstekhdam

            Case _ID_Mantaghe : Return _Col_ID_Mantaghe
            Case _ID_Mantaghe_Sodor : Return _Col_ID_Mantaghe_Sodor
            Case _Status_TbH580 : Return _Col_Status_TbH580
            Case _TimeRegister_TbH580 : Return _Col_TimeRegister_TbH580
            Case _Sal_Tajil_TbH580 : Return _Col_Sal_Tajil_TbH580
            Case _Mah_Tajil_TbH580 : Return _Col_Mah_Tajil_TbH580
            Case _Roz_Tajil_TbH580 : Return _Col_Roz_Tajil_TbH580
            ' The key here is "Modiriat_TbH580". Passing "SabegheModiriat_TbH580" gets Nothing.
            Case _SabegheModiriat_TbH580 : Return _Col_SabegheModiriat_TbH580
            Case _Ave_TbH580 : Return _Col_Ave_TbH580
            Case _Hogh_TbH580 : Return _Col_Hogh_TbH580
            Case _Serial_TbH580 : Return _Col_Serial_TbH580
            Case _ID_TbUser : Return _Col_ID_TbUser
            Case _ID_TbH580 : Return _Col_ID_TbH580
            Case _SnDaftarKol : Return _Col_SnDaftarKol
            Case _SnForm : Return _Col_SnForm
            Case _DtForm : Return _Col_DtForm

            Case _GorohErfaghi : Return _Col_GorohErfaghi
            Case _GorohTashvighi : Return _Col_GorohTashvighi
            Case _ID_TbH580_Transfer : Return _Col_ID_TbH580_Transfer
            Case _Calculated_Parameter_TbH580 : Return _Col_Calculated_Parameter_TbH580
            Case _Current_Parameter_TbH580 : Return _Col_Current_Parameter_TbH580

            Case _ChildNo : Return _Col_ChildNo
            Case _Rank : Return _Col_Rank
            Case _Rank_Hokm : Return _Col_Rank_Hokm
            Case _GradeRotbe : Return _Col_GradeRotbe
            Case _CodePost_Calrorio : Return _Col_CodePost_Calrorio
            Case _CodeDastgah_Calrorio : Return _Col_CodeDastgah_Calrorio
            Case _CodeShahresatanMahalKhedmat_Calrorio : Return _Col_CodeShahresatanMahalKhedmat_Calrorio
            Case _CodeMSodor_Calrorio : Return _Col_CodeMSodor_Calrorio
            Case _CodeMadrak_Calrorio : Return _Col_CodeMadrak_Calrorio
            Case _CodeReshtehMadrak_Calrorio : Return _Col_CodeReshtehMadrak_Calrorio
            Case _Registered_Calrorio : Return _Col_Registered_Calrorio
            ' An unknown, empty or mistyped name ends here. Code that builds SQL from the result
            ' must check for Nothing, or it will concatenate an empty column name.
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Turns a ClsGlobal._Columns_TbH580 value into select-list text for one column. With the
    ''' default index 0 it returns "physical as logical", ready for a select clause whose results
    ''' line up with _BuildTable. Any other index returns the bare physical name, for use in WHERE,
    ''' ORDER BY or SET clauses.
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_TbH580, Optional ByVal _Var_Index As Integer = 0) As String
        ' The test is only against zero. 1, -1 or any other non-zero index all take the bare-name
        ' branch.
        If _Var_Index = 0 Then
            Select Case _Var_Str
                ' Example: _Name_TbH580 with index 0 gives "Col748 as Name"; the same value with
                ' index 1 gives "Col748". Each alias here is built from the logical constants.
                Case ClsGlobal._Columns_TbH580._Adress_TbH580 : Return String.Concat(_Col_Adress, " as ", _Adress)
                Case ClsGlobal._Columns_TbH580._Bimeh_TbH580 : Return String.Concat(_Col_Bimeh, " as ", _Bimeh)
                Case ClsGlobal._Columns_TbH580._CMeli_TbH580 : Return String.Concat(_Col_CMeli, " as ", _CMeli)
                Case ClsGlobal._Columns_TbH580._Cshobe_TbH580 : Return String.Concat(_Col_Cshobe, " as ", _Cshobe)
                Case ClsGlobal._Columns_TbH580._DtBargharari_TbH580 : Return String.Concat(_Col_DtBargharari, " as ", _DtBargharari)
                Case ClsGlobal._Columns_TbH580._DtEjra_TbH580 : Return String.Concat(_Col_dtEjra, " as ", _dtEjra)
                Case ClsGlobal._Columns_TbH580._DtBorn_TbH580 : Return String.Concat(_Col_DtBorn, " as ", _DtBorn)
                Case ClsGlobal._Columns_TbH580._dtEstekhdam_TbH580 : Return String.Concat(_Col_dtEstekhdam, " as ", _dtEstekhdam)
                Case ClsGlobal._Columns_TbH580._DtForm_TbH580 : Return String.Concat(_Col_DtForm, " as ", _DtForm)
                Case ClsGlobal._Columns_TbH580._DtMadrak_TbH580 : Return String.Concat(_Col_DtMadrak, " as ", _DtMadrak)
                Case ClsGlobal._Columns_TbH580._TypeSandoughBazneshastegi_TbH580 : Return String.Concat(_Col_TypeSandoughBazneshastegi, " as ", _TypeSandoughBazneshastegi)
                Case ClsGlobal._Columns_TbH580._Family_TbH580 : Return String.Concat(_Col_Family, " as ", _Family)
                Case ClsGlobal._Columns_TbH580._GorohErfaghi_TbH580 : Return String.Concat(_Col_GorohErfaghi, " as ", _GorohErfaghi)
                Case ClsGlobal._Columns_TbH580._GorohTashvighi_TbH580 : Return String.Concat(_Col_GorohTashvighi, " as ", _GorohTashvighi)
                Case ClsGlobal._Columns_TbH580._ID_Mantaghe_TbH580 : Return String.Concat(_Col_ID_Mantaghe, " as ", _ID_Mantaghe)
                Case ClsGlobal._Columns_TbH580._ID_Mantaghe_Sodor_TbH580 : Return String.Concat(_Col_ID_Mantaghe_Sodor, " as ", _ID_Mantaghe_Sodor)
                Case ClsGlobal._Columns_TbH580._Isar_TbH580 : Return String.Concat(_Col_Isar, " as ", _Isar)
                Case ClsGlobal._Columns_TbH580._Jensiat_TbH580 : Return String.Concat(_Col_Jensiat, " as ", _Jensiat)
                Case ClsGlobal._Columns_TbH580._kPosti_TbH580 : Return String.Concat(_Col_kPosti, " as ", _kPosti)
                Case ClsGlobal._Columns_TbH580._madrak_TbH580 : Return String.Concat(_Col_madrak, " as ", _madrak)
                Case ClsGlobal._Columns_TbH580._mBargharariHoghogh_TbH580 : Return String.Concat(_Col_mBargharariHoghogh, " as ", _mBargharariHoghogh)
                Case ClsGlobal._Columns_TbH580._MBorn_TbH580 : Return String.Concat(_Col_MBorn, " as ", _MBorn)
                Case ClsGlobal._Columns_TbH580._Mob_TbH580 : Return String.Concat(_Col_Mob, " as ", _Mob)
                Case ClsGlobal._Columns_TbH580._Month_TbH580 : Return String.Concat(_Col_Month, " as ", _Month)
                Case ClsGlobal._Columns_TbH580._MsBargharari_TbH580 : Return String.Concat(_Col_MsBargharari, " as ", _MsBargharari)
                Case ClsGlobal._Columns_TbH580._MSodor_TbH580 : Return String.Concat(_Col_MSodor, " as ", _MSodor)
                Case ClsGlobal._Columns_TbH580._Name_TbH580 : Return String.Concat(_Col_Name, " as ", _Name)
                Case ClsGlobal._Columns_TbH580._ReshteMadrak_TbH580 : Return String.Concat(_Col_ReshteMadrak, " as ", _ReshteMadrak)
                Case ClsGlobal._Columns_TbH580._Nbank_TbH580 : Return String.Concat(_Col_Nbank, " as ", _Nbank)
                Case ClsGlobal._Columns_TbH580._NFather_TbH580 : Return String.Concat(_Col_NFather, " as ", _NFather)
                Case ClsGlobal._Columns_TbH580._Nshobe_TbH580 : Return String.Concat(_Col_Nshobe, " as ", _Nshobe)
                Case ClsGlobal._Columns_TbH580._Post_TbH580 : Return String.Concat(_Col_Post, " as ", _Post)
                Case ClsGlobal._Columns_TbH580._ID_TbPost_TbH580 : Return String.Concat(_Col_ID_TbPost, " as ", _ID_TbPost)
                Case ClsGlobal._Columns_TbH580._Raste_TbH580 : Return String.Concat(_Col_Raste, " as ", _Raste)
                Case ClsGlobal._Columns_TbH580._Rotbe_TbH580 : Return String.Concat(_Col_Rotbe, " as ", _Rotbe)
                Case ClsGlobal._Columns_TbH580._PerfectTalent_Tbh580 : Return String.Concat(_Col_PerfectTalent, " as ", _PerfectTalent)
                Case ClsGlobal._Columns_TbH580._Sabghe_TbH580 : Return String.Concat(_Col_Sabghe, " as ", _Sabghe)
                Case ClsGlobal._Columns_TbH580._serialSh_TbH580 : Return String.Concat(_Col_serialSh, " as ", _serialSh)
                Case ClsGlobal._Columns_TbH580._SeriHarf_TbH580 : Return String.Concat(_Col_SeriHarf, " as ", _SeriHarf)
                Case ClsGlobal._Columns_TbH580._SeriNumber_TbH580 : Return String.Concat(_Col_SeriNumber, " as ", _SeriNumber)
                Case ClsGlobal._Columns_TbH580._ShHesab_TbH580 : Return String.Concat(_Col_ShHesab, " as ", _ShHesab)
                Case ClsGlobal._Columns_TbH580._SnDaftarKol_TbH580 : Return String.Concat(_Col_SnDaftarKol, " as ", _SnDaftarKol)
                Case ClsGlobal._Columns_TbH580._SnForm_TbH580 : Return String.Concat(_Col_SnForm, " as ", _SnForm)
                Case ClsGlobal._Columns_TbH580._Tabaghe_TbH580 : Return String.Concat(_Col_Tabaghe, " as ", _Tabaghe)
                Case ClsGlobal._Columns_TbH580._Tedad_TbH580 : Return String.Concat(_Col_Tedad, " as ", _Tedad)
                Case ClsGlobal._Columns_TbH580._Tel_TbH580 : Return String.Concat(_Col_Tel, " as ", _Tel)
                Case ClsGlobal._Columns_TbH580._TypeEstekhdam_TbH580 : Return String.Concat(_Col_TypeEstekhdam, " as ", _TypeEstekhdam)
                ' From here on the aliases are literal text ("as Type_TbH580") rather than
                ' constants. They must stay equal to the constant values for results to match the
                ' DataTable columns.
                Case ClsGlobal._Columns_TbH580._Type_TbH580 : Return String.Concat(_Col_Type_TbH580, " as Type_TbH580")
                Case ClsGlobal._Columns_TbH580._Status_TbH580 : Return String.Concat(_Col_Status_TbH580, " as Status_TbH580")
                Case ClsGlobal._Columns_TbH580._TimeRegister_TbH580 : Return String.Concat(_Col_TimeRegister_TbH580, " as TimeRegister_TbH580")
                Case ClsGlobal._Columns_TbH580._Sal_Tajil_TbH580 : Return String.Concat(_Col_Sal_Tajil_TbH580, " as Sal_Tajil_TbH580")
                Case ClsGlobal._Columns_TbH580._Mah_Tajil_TbH580 : Return String.Concat(_Col_Mah_Tajil_TbH580, " as Mah_Tajil_TbH580")
                Case ClsGlobal._Columns_TbH580._Roz_Tajil_TbH580 : Return String.Concat(_Col_Roz_Tajil_TbH580, " as Roz_Tajil_TbH580")
                ' The alias is "Modiriat_TbH580", the value of _SabegheModiriat_TbH580, so the
                ' result column lands in the DataTable column of that name.
                Case ClsGlobal._Columns_TbH580._SabegheModiriat_TbH580 : Return String.Concat(_Col_SabegheModiriat_TbH580, " as Modiriat_TbH580")
                Case ClsGlobal._Columns_TbH580._Ave_TbH580 : Return String.Concat(_Col_Ave_TbH580, " as Ave_TbH580")
                Case ClsGlobal._Columns_TbH580._Hogh_TbH580 : Return String.Concat(_Col_Hogh_TbH580, " as Hogh_TbH580")
                Case ClsGlobal._Columns_TbH580._Serial_TbH580 : Return String.Concat(_Col_Serial_TbH580, " as Serial_TbH580")
                Case ClsGlobal._Columns_TbH580._Calculated_Parameter_TbH580 : Return String.Concat(_Col_Calculated_Parameter_TbH580, " as Calculated_Parameter_TbH580")
                Case ClsGlobal._Columns_TbH580._Current_Parameter_TbH580 : Return String.Concat(_Col_Current_Parameter_TbH580, " as Current_Parameter_TbH580")
                Case ClsGlobal._Columns_TbH580._ChildNo : Return String.Concat(_Col_ChildNo, " as ChildNo")
                Case ClsGlobal._Columns_TbH580._Rank : Return String.Concat(_Col_Rank, " as Rank")
                Case ClsGlobal._Columns_TbH580._Rank_Hokm : Return String.Concat(_Col_Rank_Hokm, " as Rank_Hokm")
                Case ClsGlobal._Columns_TbH580._GradeRotbe : Return String.Concat(_Col_GradeRotbe, " as GradeRotbe")
                Case ClsGlobal._Columns_TbH580._CodePost_Calrorio : Return String.Concat(_Col_CodePost_Calrorio, " as CodePost_Calrorio")
                Case ClsGlobal._Columns_TbH580._CodeDastgah_Calrorio : Return String.Concat(_Col_CodeDastgah_Calrorio, " as CodeDastgah_Calrorio")
                Case ClsGlobal._Columns_TbH580._CodeShahresatanMahalKhedmat_Calrorio : Return String.Concat(_Col_CodeShahresatanMahalKhedmat_Calrorio, " as CodeShahresatanMahalKhedmat_Calrorio")
                Case ClsGlobal._Columns_TbH580._CodeMSodor_Calrorio : Return String.Concat(_Col_CodeMSodor_Calrorio, " as CodeMSodor_Calrorio")
                Case ClsGlobal._Columns_TbH580._CodeMadrak_Calrorio : Return String.Concat(_Col_CodeMadrak_Calrorio, " as CodeMadrak_Calrorio")
                Case ClsGlobal._Columns_TbH580._CodeReshtehMadrak_Calrorio : Return String.Concat(_Col_CodeReshtehMadrak_Calrorio, " as CodeReshtehMadrak_Calrorio")
                Case ClsGlobal._Columns_TbH580._Registered_Calrorio : Return String.Concat(_Col_Registered_Calrorio, " as Registered_Calrorio")
                ' An enum value with no case here returns Nothing, and the bare-name branch below
                ' does the same for the same set of values.
                Case Else : Return Nothing
            End Select
        Else
            ' Lists the same enum values as the branch above and maps each to the same physical
            ' constant, without an alias.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbH580._Adress_TbH580 : Return _Col_Adress
                Case ClsGlobal._Columns_TbH580._Bimeh_TbH580 : Return _Col_Bimeh
                Case ClsGlobal._Columns_TbH580._CMeli_TbH580 : Return _Col_CMeli
                Case ClsGlobal._Columns_TbH580._Cshobe_TbH580 : Return _Col_Cshobe
                Case ClsGlobal._Columns_TbH580._DtBargharari_TbH580 : Return _Col_DtBargharari
                Case ClsGlobal._Columns_TbH580._DtEjra_TbH580 : Return _Col_dtEjra
                Case ClsGlobal._Columns_TbH580._DtBorn_TbH580 : Return _Col_DtBorn
                Case ClsGlobal._Columns_TbH580._dtEstekhdam_TbH580 : Return _Col_dtEstekhdam
                Case ClsGlobal._Columns_TbH580._DtForm_TbH580 : Return _Col_DtForm
                Case ClsGlobal._Columns_TbH580._DtMadrak_TbH580 : Return _Col_DtMadrak
                Case ClsGlobal._Columns_TbH580._TypeSandoughBazneshastegi_TbH580 : Return _Col_TypeSandoughBazneshastegi
                Case ClsGlobal._Columns_TbH580._Family_TbH580 : Return _Col_Family
                Case ClsGlobal._Columns_TbH580._GorohErfaghi_TbH580 : Return _Col_GorohErfaghi
                Case ClsGlobal._Columns_TbH580._GorohTashvighi_TbH580 : Return _Col_GorohTashvighi
                Case ClsGlobal._Columns_TbH580._ID_Mantaghe_TbH580 : Return _Col_ID_Mantaghe
                Case ClsGlobal._Columns_TbH580._ID_Mantaghe_Sodor_TbH580 : Return _Col_ID_Mantaghe_Sodor
                Case ClsGlobal._Columns_TbH580._Isar_TbH580 : Return _Col_Isar
                Case ClsGlobal._Columns_TbH580._Jensiat_TbH580 : Return _Col_Jensiat
                Case ClsGlobal._Columns_TbH580._kPosti_TbH580 : Return _Col_kPosti
                Case ClsGlobal._Columns_TbH580._madrak_TbH580 : Return _Col_madrak
                Case ClsGlobal._Columns_TbH580._mBargharariHoghogh_TbH580 : Return _Col_mBargharariHoghogh
                Case ClsGlobal._Columns_TbH580._MBorn_TbH580 : Return _Col_MBorn
                Case ClsGlobal._Columns_TbH580._Mob_TbH580 : Return _Col_Mob
                Case ClsGlobal._Columns_TbH580._Month_TbH580 : Return _Col_Month
                Case ClsGlobal._Columns_TbH580._MsBargharari_TbH580 : Return _Col_MsBargharari
                Case ClsGlobal._Columns_TbH580._MSodor_TbH580 : Return _Col_MSodor
                Case ClsGlobal._Columns_TbH580._Name_TbH580 : Return _Col_Name
                Case ClsGlobal._Columns_TbH580._ReshteMadrak_TbH580 : Return _Col_ReshteMadrak
                Case ClsGlobal._Columns_TbH580._Nbank_TbH580 : Return _Col_Nbank
                Case ClsGlobal._Columns_TbH580._NFather_TbH580 : Return _Col_NFather
                Case ClsGlobal._Columns_TbH580._Nshobe_TbH580 : Return _Col_Nshobe
                Case ClsGlobal._Columns_TbH580._Post_TbH580 : Return _Col_Post
                Case ClsGlobal._Columns_TbH580._ID_TbPost_TbH580 : Return _Col_ID_TbPost
                Case ClsGlobal._Columns_TbH580._Raste_TbH580 : Return _Col_Raste
                Case ClsGlobal._Columns_TbH580._Rotbe_TbH580 : Return _Col_Rotbe
                Case ClsGlobal._Columns_TbH580._PerfectTalent_Tbh580 : Return _Col_PerfectTalent
                Case ClsGlobal._Columns_TbH580._Sabghe_TbH580 : Return _Col_Sabghe
                Case ClsGlobal._Columns_TbH580._serialSh_TbH580 : Return _Col_serialSh
                Case ClsGlobal._Columns_TbH580._SeriHarf_TbH580 : Return _Col_SeriHarf
                Case ClsGlobal._Columns_TbH580._SeriNumber_TbH580 : Return _Col_SeriNumber
                Case ClsGlobal._Columns_TbH580._ShHesab_TbH580 : Return _Col_ShHesab
                Case ClsGlobal._Columns_TbH580._SnDaftarKol_TbH580 : Return _Col_SnDaftarKol
                Case ClsGlobal._Columns_TbH580._SnForm_TbH580 : Return _Col_SnForm
                Case ClsGlobal._Columns_TbH580._Tabaghe_TbH580 : Return _Col_Tabaghe
                Case ClsGlobal._Columns_TbH580._Tedad_TbH580 : Return _Col_Tedad
                Case ClsGlobal._Columns_TbH580._Tel_TbH580 : Return _Col_Tel
                Case ClsGlobal._Columns_TbH580._TypeEstekhdam_TbH580 : Return _Col_TypeEstekhdam
                Case ClsGlobal._Columns_TbH580._Type_TbH580 : Return _Col_Type_TbH580
                Case ClsGlobal._Columns_TbH580._Status_TbH580 : Return _Col_Status_TbH580
                Case ClsGlobal._Columns_TbH580._TimeRegister_TbH580 : Return _Col_TimeRegister_TbH580
                Case ClsGlobal._Columns_TbH580._Sal_Tajil_TbH580 : Return _Col_Sal_Tajil_TbH580
                Case ClsGlobal._Columns_TbH580._Mah_Tajil_TbH580 : Return _Col_Mah_Tajil_TbH580
                Case ClsGlobal._Columns_TbH580._Roz_Tajil_TbH580 : Return _Col_Roz_Tajil_TbH580
                Case ClsGlobal._Columns_TbH580._SabegheModiriat_TbH580 : Return _Col_SabegheModiriat_TbH580
                Case ClsGlobal._Columns_TbH580._Ave_TbH580 : Return _Col_Ave_TbH580
                Case ClsGlobal._Columns_TbH580._Hogh_TbH580 : Return _Col_Hogh_TbH580
                Case ClsGlobal._Columns_TbH580._Serial_TbH580 : Return _Col_Serial_TbH580
                Case ClsGlobal._Columns_TbH580._Calculated_Parameter_TbH580 : Return _Col_Calculated_Parameter_TbH580
                Case ClsGlobal._Columns_TbH580._Current_Parameter_TbH580 : Return _Col_Current_Parameter_TbH580
                Case ClsGlobal._Columns_TbH580._ChildNo : Return _Col_ChildNo
                Case ClsGlobal._Columns_TbH580._Rank : Return _Col_Rank
                Case ClsGlobal._Columns_TbH580._Rank_Hokm : Return _Col_Rank_Hokm
                Case ClsGlobal._Columns_TbH580._GradeRotbe : Return _Col_GradeRotbe
                Case ClsGlobal._Columns_TbH580._CodePost_Calrorio : Return _Col_CodePost_Calrorio
                Case ClsGlobal._Columns_TbH580._CodeDastgah_Calrorio : Return _Col_CodeDastgah_Calrorio
                Case ClsGlobal._Columns_TbH580._CodeShahresatanMahalKhedmat_Calrorio : Return _Col_CodeShahresatanMahalKhedmat_Calrorio
                Case ClsGlobal._Columns_TbH580._CodeMSodor_Calrorio : Return _Col_CodeMSodor_Calrorio
                Case ClsGlobal._Columns_TbH580._CodeMadrak_Calrorio : Return _Col_CodeMadrak_Calrorio
                Case ClsGlobal._Columns_TbH580._CodeReshtehMadrak_Calrorio : Return _Col_CodeReshtehMadrak_Calrorio
                Case ClsGlobal._Columns_TbH580._Registered_Calrorio : Return _Col_Registered_Calrorio
                ' Nothing rather than an empty string, so callers that concatenate the result must
                ' check it first.
                Case Else : Return Nothing
            End Select
        End If
    End Function
    ''' <summary>
    ''' Builds a whole comma-separated column list for one kind of query. The four select lists put
    ''' the columns in the same order: ID_TbH580, ID_TbH580_Transfer and ID_Log_TbH580 first,
    ''' Registered_Calrorio last. Adding a column means adding it at the same position in each list.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' Starts empty and is only appended to, so a ClsGlobal._Type_Value_Return value with no
        ' case below returns String.Empty rather than Nothing.
        Dim _CmdSql As String = String.Empty
        ' Each case appends to the empty _CmdSql, so the result is that one case's list and
        ' nothing else.
        Select Case _Var_Type_Value_Return_Select
            ' Lists the columns by their logical names, unqualified, so it only fits a query
            ' against something that exposes those names directly.
            Case ClsGlobal._Type_Value_Return._Select_Header
                ' Each literal ends with a comma except the last item, which is the
                ' _Registered_Calrorio constant itself. The literals repeat the constant values,
                ' including "RotbeShoghli", "Address", "Sn_Form" and "Modiriat_TbH580".
                _CmdSql &= "ID_TbH580," & _
"ID_TbH580_Transfer," & _
"ID_Log_TbH580," & _
"DtRegister_TbH580," & _
"TabagheTashvighi," & _
"User_Modified," & _
"Status_TbH580," & _
"Name," & _
"Family," & _
"NFather," & _
"CMeli," & _
"ShSh," & _
"serialSh," & _
"DtBorn," & _
"MSodor," & _
"Jensiat," & _
"madrak," & _
"DtMadrak," & _
"ReshteMadrak," & _
"Isar," & _
"TypeSandoughBazneshastegi," & _
"dtEstekhdam," & _
"Raste," & _
"Post," & _
"ID_TbPost," & _
"RotbeShoghli," & _
"PerfectTalent," & _
"Tabaghe," & _
"Bimeh," & _
"MsBargharari," & _
"dtEjra," & _
"DtBargharari," & _
"mBargharariHoghogh," & _
"Nbank," & _
"ShHesab," & _
"Nshobe," & _
"Cshobe," & _
"Address," & _
"Tel," & _
"Mob," & _
"kPosti," & _
"ShMostakhdem," & _
"Sabghe," & _
"Tedad," & _
"Month," & _
"Day," & _
"SeriHarf," & _
"SeriNumber," & _
"Mborn," & _
"TypeEstekhdam," & _
"Sn_Form," & _
"Dt_Form," & _
"ID_Mantaghe," & _
"ID_Mantaghe_Sodor," & _
"GorohErfaghi," & _
"Col792 as GorohTashvighi," & _
"Type_TbH580," & _
"TimeRegister_TbH580," & _
"Sal_Tajil_TbH580," & _
"Mah_Tajil_TbH580," & _
"Roz_Tajil_TbH580," & _
"Modiriat_TbH580," & _
"Ave_TbH580," & _
"Hogh_TbH580," & _
"Serial_TbH580," & _
"ID_TbUser," & _
"ID_TbPrs," & _
"Calculated_Parameter_TbH580," & _
"Current_Parameter_TbH580," & _
"ChildNo," & _
"Rank," & _
"Rank_Hokm," & _
"GradeRotbe," & _
"CodePost_Calrorio," & _
"CodeDastgah_Calrorio," & _
"CodeShahresatanMahalKhedmat_Calrorio," & _
"CodeMSodor_Calrorio," & _
"CodeMadrak_Calrorio," & _
"CodeReshtehMadrak_Calrorio," & _
_Registered_Calrorio

            ' Same logical-name columns as _Select_Header, but qualified with the table name and
            ' passed through ClsGlobal._GetString_DecryptByPassPhrase. Each call gets the
            ' qualified column, the logical alias and the arguments _Select_Hedear, False, "" and
            ' False.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' ID_TbH580 goes out as a plain qualified reference with its alias; every column
                ' after it is wrapped. Items are joined with "," and the last call has none after
                ' it.
                _CmdSql &= "" & _TablesName & "." & _ID_TbH580 & " as " & _ID_TbH580 & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbH580_Transfer, _ID_TbH580_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Log_TbH580, _ID_Log_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtRegister_TbH580, _DtRegister_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TabagheTashvighi, _TabagheTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _User_Modified, _User_Modified, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Status_TbH580, _Status_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Name, _Name, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Family, _Family, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _NFather, _NFather, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CMeli, _CMeli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ShSh, _ShSh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _serialSh, _serialSh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtBorn, _DtBorn, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _MSodor, _MSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Jensiat, _Jensiat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _madrak, _madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtMadrak, _DtMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ReshteMadrak, _ReshteMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Isar, _Isar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TypeSandoughBazneshastegi, _TypeSandoughBazneshastegi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _dtEstekhdam, _dtEstekhdam, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Raste, _Raste, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Post, _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPost, _ID_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Rotbe, _Rotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _PerfectTalent, _PerfectTalent, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Tabaghe, _Tabaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Bimeh, _Bimeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _MsBargharari, _MsBargharari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _dtEjra, _dtEjra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtBargharari, _DtBargharari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _mBargharariHoghogh, _mBargharariHoghogh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Nbank, _Nbank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ShHesab, _ShHesab, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Nshobe, _Nshobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Cshobe, _Cshobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Adress, _Adress, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Tel, _Tel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Mob, _Mob, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _kPosti, _kPosti, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ShMostakhdem, _ShMostakhdem, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sabghe, _Sabghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Tedad, _Tedad, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Month, _Month, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Day, _Day, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SeriHarf, _SeriHarf, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SeriNumber, _SeriNumber, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _MBorn, _MBorn, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TypeEstekhdam, _TypeEstekhdam, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SnForm, _SnForm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtForm, _DtForm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Mantaghe, _ID_Mantaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Mantaghe_Sodor, _ID_Mantaghe_Sodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _GorohErfaghi, _GorohErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _GorohTashvighi, _GorohTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_TbH580, _Type_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TimeRegister_TbH580, _TimeRegister_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sal_Tajil_TbH580, _Sal_Tajil_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Mah_Tajil_TbH580, _Mah_Tajil_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Roz_Tajil_TbH580, _Roz_Tajil_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SabegheModiriat_TbH580, _SabegheModiriat_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Ave_TbH580, _Ave_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Hogh_TbH580, _Hogh_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Serial_TbH580, _Serial_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Calculated_Parameter_TbH580, _Calculated_Parameter_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Current_Parameter_TbH580, _Current_Parameter_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ChildNo, _ChildNo, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Rank, _Rank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Rank_Hokm, _Rank_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _GradeRotbe, _GradeRotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodePost_Calrorio, _CodePost_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodeDastgah_Calrorio, _CodeDastgah_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodeShahresatanMahalKhedmat_Calrorio, _CodeShahresatanMahalKhedmat_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodeMSodor_Calrorio, _CodeMSodor_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodeMadrak_Calrorio, _CodeMadrak_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodeReshtehMadrak_Calrorio, _CodeReshtehMadrak_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
    ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Registered_Calrorio, _Registered_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' The physical columns qualified by the table name, with no aliases on nearly all of
            ' them. Result columns keep names such as Col744 rather than the logical names
            ' _BuildTable uses. GorohTashvighi is the one entry aliased to a logical name.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                ' The same order as the other lists, written as literal physical names. Co2128 and
                ' Col2157 appear between the lower-numbered columns because order follows the
                ' logical layout.
                _CmdSql &= _TablesName & ".Col744," & _
              _TablesName & ".Col854," & _
              _TablesName & ".Col745," & _
              _TablesName & ".Col747," & _
              _TablesName & ".Col794," & _
              _TablesName & ".Col797," & _
              _TablesName & ".Col798," & _
              _TablesName & ".Col748," & _
              _TablesName & ".Col749," & _
              _TablesName & ".Col750," & _
              _TablesName & ".Col751," & _
              _TablesName & ".Col752," & _
              _TablesName & ".Col753," & _
              _TablesName & ".Col754," & _
              _TablesName & ".Col755," & _
              _TablesName & ".Col756," & _
              _TablesName & ".Col757," & _
              _TablesName & ".Col758," & _
              _TablesName & ".Col759," & _
              _TablesName & ".Col760," & _
              _TablesName & ".Col761," & _
              _TablesName & ".Col762," & _
              _TablesName & ".Col763," & _
              _TablesName & ".Col764," & _
              _TablesName & ".Co2128," & _
              _TablesName & ".Col765," & _
              _TablesName & ".Col2131," & _
              _TablesName & ".Col766," & _
              _TablesName & ".Col767," & _
              _TablesName & ".Col768," & _
              _TablesName & ".Col769," & _
              _TablesName & ".Col770," & _
              _TablesName & ".Col771," & _
              _TablesName & ".Col772," & _
              _TablesName & ".Col773," & _
              _TablesName & ".Col774," & _
              _TablesName & ".Col775," & _
              _TablesName & ".Col776," & _
              _TablesName & ".Col777," & _
              _TablesName & ".Col778," & _
              _TablesName & ".Col779," & _
              _TablesName & ".Col780," & _
              _TablesName & ".Col781," & _
              _TablesName & ".Col782," & _
              _TablesName & ".Col783," & _
              _TablesName & ".Col784," & _
              _TablesName & ".Col785," & _
              _TablesName & ".Col786," & _
              _TablesName & ".Col788," & _
              _TablesName & ".Col789," & _
              _TablesName & ".Col790," & _
              _TablesName & ".Col791," & _
              _TablesName & ".Col795," & _
              _TablesName & ".Col2157," & _
              _TablesName & ".Col793," & _
              _TablesName & ".Col792 as GorohTashvighi," & _
              _TablesName & ".Col799," & _
              _TablesName & ".Col812," & _
              _TablesName & ".Col819," & _
              _TablesName & ".Col820," & _
              _TablesName & ".Col821," & _
              _TablesName & ".Col822," & _
              _TablesName & ".Col823," & _
              _TablesName & ".Col824," & _
              _TablesName & ".Col825," & _
              _TablesName & ".Col839," & _
              _TablesName & ".Col746," & _
              _TablesName & ".Col936," & _
              _TablesName & ".Col937," & _
              _TablesName & ".Col967," & _
              _TablesName & ".Col1044," & _
              _TablesName & ".Col1045," & _
              _TablesName & ".Col1043," & _
              _TablesName & ".Col2115," & _
              _TablesName & ".Col2116," & _
              _TablesName & ".Col2117," & _
              _TablesName & ".Col2118," & _
              _TablesName & ".Col2119," & _
              _TablesName & ".Col2120," & _
              _TablesName & ".Col2306"
            ' Aliases each physical column to its logical name, so a result set has column names
            ' that match _BuildTable and InfoTable's field names. For example, the first item
            ' reads "Tb69.Col744 as ID_TbH580".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' Only the aliases come from constants. The physical names and, further down, the
                ' table name inside COALESCE are literal text.
                _CmdSql &= _TablesName & ".Col744 as " & _ID_TbH580 & "," & _
              _TablesName & ".Col854 as " & _ID_TbH580_Transfer & "," & _
              _TablesName & ".Col745 as " & _ID_Log_TbH580 & "," & _
              _TablesName & ".Col747 as " & _DtRegister_TbH580 & "," & _
              _TablesName & ".Col794 as " & _TabagheTashvighi & "," & _
              _TablesName & ".Col797 as " & _User_Modified & "," & _
              _TablesName & ".Col798 as " & _Status_TbH580 & "," & _
              _TablesName & ".Col748 as " & _Name & "," & _
              _TablesName & ".Col749 as " & _Family & "," & _
              _TablesName & ".Col750 as " & _NFather & "," & _
              _TablesName & ".Col751 as " & _CMeli & "," & _
              _TablesName & ".Col752 as " & _ShSh & "," & _
              _TablesName & ".Col753 as " & _serialSh & "," & _
              _TablesName & ".Col754 as " & _DtBorn & "," & _
              _TablesName & ".Col755 as " & _MSodor & "," & _
              _TablesName & ".Col756 as " & _Jensiat & "," & _
              _TablesName & ".Col757 as " & _madrak & "," & _
              _TablesName & ".Col758 as " & _DtMadrak & "," & _
              _TablesName & ".Col759 as " & _ReshteMadrak & "," & _
              _TablesName & ".Col760  as " & _Isar & "," & _
              _TablesName & ".Col761 as " & _TypeSandoughBazneshastegi & "," & _
              _TablesName & ".Col762 as " & _dtEstekhdam & "," & _
              _TablesName & ".Col763 as " & _Raste & "," & _
              _TablesName & ".Col764 as " & _Post & "," & _
              _TablesName & ".Co2128 as " & _ID_TbPost & "," & _
              _TablesName & ".Col765 as " & _Rotbe & "," & _
              _TablesName & ".Col2131 as " & _PerfectTalent & "," & _
              _TablesName & ".Col766 as " & _Tabaghe & "," & _
              _TablesName & ".Col767 as " & _Bimeh & "," & _
              _TablesName & ".Col768 as " & _MsBargharari & "," & _
              _TablesName & ".Col769 as " & _dtEjra & "," & _
              _TablesName & ".Col770 as " & _DtBargharari & "," & _
              _TablesName & ".Col771 as " & _mBargharariHoghogh & "," & _
              _TablesName & ".Col772 as " & _Nbank & "," & _
              _TablesName & ".Col773 as " & _ShHesab & "," & _
              _TablesName & ".Col774 as " & _Nshobe & "," & _
              _TablesName & ".Col775 as " & _Cshobe & "," & _
              _TablesName & ".Col776 as " & _Adress & "," & _
              _TablesName & ".Col777 as " & _Tel & "," & _
              _TablesName & ".Col778 as " & _Mob & "," & _
              _TablesName & ".Col779 as " & _kPosti & "," & _
              _TablesName & ".Col780 as " & _ShMostakhdem & "," & _
              _TablesName & ".Col781 as " & _Sabghe & "," & _
              _TablesName & ".Col782 as " & _Tedad & "," & _
              _TablesName & ".Col783 as " & _Month & "," & _
              _TablesName & ".Col784 as " & _Day & "," & _
              _TablesName & ".Col785 as " & _SeriHarf & "," & _
              _TablesName & ".Col786 as " & _SeriNumber & "," & _
              _TablesName & ".Col788 as " & _MBorn & "," & _
              _TablesName & ".Col789 as " & _TypeEstekhdam & "," & _
              _TablesName & ".Col790 as " & _SnForm & "," & _
              _TablesName & ".Col791 as " & _DtForm & "," & _
              _TablesName & ".Col795 as " & _ID_Mantaghe & "," & _
              _TablesName & ".Col2157 as " & _ID_Mantaghe_Sodor & "," & _
              _TablesName & ".Col793 as " & _GorohErfaghi & "," & _
              _TablesName & ".Col792 as " & _GorohTashvighi & "," & _
              _TablesName & ".Col799 as " & _Type_TbH580 & "," & _
              _TablesName & ".Col812 as " & _TimeRegister_TbH580 & "," & _
              _TablesName & ".Col819 as " & _Sal_Tajil_TbH580 & "," & _
              _TablesName & ".Col820 as " & _Mah_Tajil_TbH580 & "," & _
              _TablesName & ".Col821 as " & _Roz_Tajil_TbH580 & "," & _
              _TablesName & ".Col822 as " & _SabegheModiriat_TbH580 & "," & _
              _TablesName & ".Col823 as " & _Ave_TbH580 & "," & _
              _TablesName & ".Col824 as " & _Hogh_TbH580 & "," & _
              _TablesName & ".Col825 as " & _Serial_TbH580 & "," & _
              _TablesName & ".Col839 as " & _ID_TbUser & "," & _
              _TablesName & ".Col746 as " & _ID_TbPrs & "," & _
              _TablesName & ".Col936 as " & _Calculated_Parameter_TbH580 & "," & _
              _TablesName & ".Col937 as " & _Current_Parameter_TbH580 & "," & _
              _TablesName & ".Col967 as " & _ChildNo & "," & _
              _TablesName & ".Col1044 as " & _Rank & "," & _
              _TablesName & ".Col1045 as " & _Rank_Hokm & "," & _
              _TablesName & ".Col1043 as " & _GradeRotbe & "," & _
              "COALESCE(Tb69.Col2115, -1) as " & _CodePost_Calrorio & "," & _
              "COALESCE(Tb69.Col2116, -1) as " & _CodeDastgah_Calrorio & "," & _
              "COALESCE(Tb69.Col2117, -1) as " & _CodeShahresatanMahalKhedmat_Calrorio & "," & _
              "COALESCE(Tb69.Col2118, -1) as " & _CodeMSodor_Calrorio & "," & _
              "COALESCE(Tb69.Col2119, -1) as " & _CodeMadrak_Calrorio & "," & _
              "COALESCE(Tb69.Col2120, -1) as " & _CodeReshtehMadrak_Calrorio & "," & _
              "COALESCE(Tb69.Col2306, -1) as " & _Registered_Calrorio
            ' Like the aliased list, but every column after ID_TbH580 goes through
            ' ClsGlobal._GetString_DecryptByPassPhrase with its physical name as the expression
            ' and its logical name as the alias. The six Code..._Calrorio columns and
            ' Registered_Calrorio pass True and "long" where all other columns pass False and "".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' The key column Col744 is the one item not wrapped; it is aliased to ID_TbH580
                ' directly.
                _CmdSql &= _TablesName & ".Col744 as " & _ID_TbH580 & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col854", _ID_TbH580_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col745", _ID_Log_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col747", _DtRegister_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col794", _TabagheTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col797", _User_Modified, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col798", _Status_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col748", _Name, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col749", _Family, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col750", _NFather, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col751", _CMeli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col752", _ShSh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col753", _serialSh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col754", _DtBorn, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col755", _MSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col756", _Jensiat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col757", _madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col758", _DtMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col759", _ReshteMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col760", _Isar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col761", _TypeSandoughBazneshastegi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col762", _dtEstekhdam, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col763", _Raste, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col764", _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Co2128", _ID_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col765", _Rotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2131", _PerfectTalent, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col766", _Tabaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col767", _Bimeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col768", _MsBargharari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col769", _dtEjra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col770", _DtBargharari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col771", _mBargharariHoghogh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col772", _Nbank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col773", _ShHesab, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col774", _Nshobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col775", _Cshobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col776", _Adress, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col777", _Tel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col778", _Mob, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col779", _kPosti, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col780", _ShMostakhdem, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col781", _Sabghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col782", _Tedad, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col783", _Month, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col784", _Day, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col785", _SeriHarf, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col786", _SeriNumber, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col788", _MBorn, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col789", _TypeEstekhdam, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col790", _SnForm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col791", _DtForm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col795", _ID_Mantaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2157", _ID_Mantaghe_Sodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col793", _GorohErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col792", _GorohTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col799", _Type_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col812", _TimeRegister_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col819", _Sal_Tajil_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col820", _Mah_Tajil_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col821", _Roz_Tajil_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col822", _SabegheModiriat_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col823", _Ave_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col824", _Hogh_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col825", _Serial_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col839", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col746", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col936", _Calculated_Parameter_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col937", _Current_Parameter_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col967", _ChildNo, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1044", _Rank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1045", _Rank_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1043", _GradeRotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2115", _CodePost_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2116", _CodeDastgah_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2117", _CodeShahresatanMahalKhedmat_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2118", _CodeMSodor_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2119", _CodeMadrak_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2120", _CodeReshtehMadrak_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col2306", _Registered_Calrorio, ClsGlobal._TypeItem._Select_Hedear, True, "long", False)
            ' Builds its text from the _Select_Header list, so the insert column list follows the
            ' same order as the plain select list.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                ' Calls this method recursively for _Select_Header, then runs a String.Replace
                ' whose search and replacement text are built from _TablesName and Chr(34) quote
                ' characters. Because _CmdSql is still empty, the result is that replaced list
                ' alone.
                _CmdSql = _CmdSql & _GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("" & _TablesName & " + " & Chr(34) & "." & Chr(34) & " + ", Chr(34).ToString & "." & Chr(34).ToString + " + _Col")
        End Select
        ' For any value outside the six cases this is String.Empty.
        Return (_CmdSql)
    End Function
    ''' <summary>
    ''' A plain record of one Tb69 row as public fields with typed defaults, plus one _Update_ flag
    ''' per updatable column. Several fields are Integer or Long where the DataTable column is
    ''' String, so values copied between the two need conversion.
    ''' </summary>
    Public Class InfoTable

        ''' <summary>
        ''' Numeric identifiers default to 0 and text fields to String.Empty, so an InfoTable
        ''' constructed without assignments never holds Nothing in a String field.
        ''' </summary>
        Public _ID_TbH580 As Long = 0
        Public _ID_Log_TbH580 As Long = 0
        Public _DtRegister_TbH580 As String = String.Empty
        Public _TabagheTashvighi As Integer = 0
        Public _User_Modified As String = String.Empty
        ''' <summary>
        ''' Starts at ClsGlobal._StateHokm._None, while _Type_TbH580 further down starts at the
        ''' numeric 0 of its enum.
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
        ''' <summary>
        ''' Integer here, while the DataTable column madrak is String. _Isar, _Rotbe, _PerfectTalent
        ''' and _Tabaghe below are in the same position.
        ''' </summary>
        Public _madrak As Integer = 0
        Public _DtMadrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Isar As Integer = 0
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
        ''' Declared String but initialised with the number 0, which converts to the text "0". A
        ''' check for String.Empty does not see this field as unset.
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
        ''' Set to 0 directly, so it starts at whichever ClsGlobal._TypeBazneshastegi member has the
        ''' value 0.
        ''' </summary>
        Public _Type_TbH580 As ClsGlobal._TypeBazneshastegi = 0
        Public _TimeRegister_TbH580 As String = String.Empty
        Public _Sal_Tajil_TbH580 As Integer = 0
        Public _Mah_Tajil_TbH580 As Integer = 0
        Public _Roz_Tajil_TbH580 As Integer = 0
        Public _Ave_TbH580 As Long = 0
        Public _Hogh_TbH580 As Long = 0
        Public _SabegheModiriat_TbH580 As Integer = 0
        Public _Serial_TbH580 As Long = 0
        Public _ID_TbUser As Long = 0
        Public _ID_TbH580_Transfer As Long = 0
        ''' <summary>
        ''' Has no initializer, so it starts at the enum's zero value. There is no matching
        ''' DataTable column or select-list entry for it here.
        ''' </summary>
        Public _Status_Taahol As ClsGlobal._Taahol
        Public _Calculated_Parameter_TbH580 As String = String.Empty
        Public _Current_Parameter_TbH580 As String = String.Empty
        Public _ChildNo As Long = 0

        ''' <summary>
        ''' The one field typed with this class's Selection enum; it starts at None.
        ''' </summary>
        Public _Selection As Selection = Selection.None
        Public _GradeRotbe As Integer = 0
        Public _Rank As Integer = 0
        Public _Rank_Hokm As Integer = 0
        ''' <summary>
        ''' The six code fields start at -1, matching the Long DataTable default and the
        ''' COALESCE(..., -1) in the aliased select list, so -1 means "no code" in all three.
        ''' </summary>
        Public _CodePost_Calrorio As Long = -1
        Public _CodeDastgah_Calrorio As Long = -1
        Public _CodeShahresatanMahalKhedmat_Calrorio As Long = -1
        Public _CodeMSodor_Calrorio As Long = -1
        Public _CodeMadrak_Calrorio As Long = -1
        Public _CodeReshtehMadrak_Calrorio As Long = -1
        ''' <summary>
        ''' Starts at 0, unlike the six code fields above, while the aliased select list gives -1
        ''' for a NULL Col2306.
        ''' </summary>
        Public _Registered_Calrorio As Long = 0
        ''' <summary>
        ''' One flag per column that can be updated. Each starts at ClsGlobal._Updated._No, and
        ''' nothing in this class sets them, so a flag only changes when outside code assigns it.
        ''' </summary>
        Public _Update_PerfectTalent As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SnDaftarKol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GorohTashvighi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GorohErfaghi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TabagheTashvighi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sal_Tajil_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Mah_Tajil_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Roz_Tajil_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SabegheModiriat_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Ave_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Hogh_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Isar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank_Hokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodePost_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodeDastgah_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodeShahresatanMahalKhedmat_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodeMSodor_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodeMadrak_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CodeReshtehMadrak_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Registered_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Does nothing; the field initializers above run before this body and provide every
        ''' default.
        ''' </summary>
        Public Sub New()

        End Sub
    End Class
End Class
