' Keeps one staff table described three ways in step: a DataTable whose String columns carry field
' names, a map from each field name to its ColNNN physical column, and Persian captions. The
' constructor builds the schema through _BuildTable, and every lookup and query builder is Shared,
' so none of them needs an instance. _GetSqlCommand returns only the column list of a query, in a
' form picked by its first argument, and it reads the shared _CurrentMantaghe on every call.
' Several names used without qualification, among them _Columns_Prs, _CurrentMantaghe and
' _GetString_DecryptByPassPhrase, are declared outside this class.
Imports misarel.ClsGlobal

''' <summary>
''' A DataTable for the staff table, with two parallel sets of string constants. The field names
''' serve as DataTable column names, SQL aliases and caption keys. The ColNNN names are the stored
''' columns. A new field needs a constant in both sets plus entries in _BuildTable, _AddColumns,
''' _GetString_Value and each of the four lists in _GetSqlCommand. Entries in _GetStringName and
''' _Get_MaxLength are needed only where a caption or length applies.
''' </summary>
Public Class ClsPrs
    Inherits DataTable

    ''' <summary>
    ''' Holds the values of one staff record in plain fields, one per column, plus selection and
    ''' update flags. Unlike the DataTable's string columns, some fields here are Integer, Int64 or
    ''' enums. They keep their initial values until set.
    ''' </summary>
    Class InfoTable
        '//for column________________________core Tables
        Public _Code As String = String.Empty
        ''' <summary>
        ''' The String fields start as empty strings, with four exceptions. _ID_TbPost, _ID_TbPrs
        ''' and _ChildNo start as "0", and _ID_TbPrs_Transfer starts as Nothing. A test for an unset
        ''' value therefore has to know which of these three starting states the field uses.
        ''' </summary>
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty
        ''' <summary>
        ''' Identity-style values such as this one, _ShSh and _SerialSh are held as text. A value
        ''' such as "0012" keeps its leading zeros, and the DataTable columns they mirror are String
        ''' as well.
        ''' </summary>
        Public _CMeli As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _SerialSh As String = String.Empty
        ''' <summary>
        ''' _DtBorn, like every date field in InfoTable, is a plain String, and nothing in this
        ''' class checks its format. Comparing two such values with = or &lt; compares text, not
        ''' calendar order.
        ''' </summary>
        Public _DtBorn As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _Jensiat As String = String.Empty
        ''' <summary>
        ''' This field is Integer, but the DataTable column of the same name is String, like every
        ''' column _BuildTable adds. Copying a row value into it needs a conversion, and under
        ''' implicit conversion an empty or non-numeric text such as "" throws InvalidCastException
        ''' rather than giving 0.
        ''' </summary>
        Public _madrak As Integer = 0
        Public _DtMadrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Isar As String = String.Empty
        Public _TypeSandoughBazneshastegi As String = String.Empty
        Public _dtEstekhdam As String = String.Empty
        Public _Raste As String = String.Empty
        Public _Post As String = String.Empty
        ''' <summary>
        ''' _ID_TbPost is a String initialised with the Integer 0. The implicit conversion stores
        ''' "0", so an untouched value is "0", not an empty string.
        ''' </summary>
        Public _ID_TbPost As String = 0
        ''' <summary>
        ''' The field is _Rotbe, but the DataTable column and the query alias it pairs with are
        ''' named RotbeShoghli, which is the value of the class constant _Rotbe.
        ''' </summary>
        Public _Rotbe As String = String.Empty
        Public _PerfectTalent As String = String.Empty
        ''' <summary>
        ''' Integer, like _madrak, so copying it from the String column of the same name needs the
        ''' same care with empty or non-numeric text.
        ''' </summary>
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
        ''' <summary>
        ''' The field keeps the _Adress spelling, while the column, the caption key and the query
        ''' alias all use the constant's value, "Address".
        ''' </summary>
        Public _Adress As String = String.Empty
        Public _Tel As String = String.Empty
        Public _Mob As String = String.Empty
        Public _kPosti As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _Sabghe As String = String.Empty
        ''' <summary>
        ''' Spelled _tedad, while the class constant is _Tedad with the value "Tedad". VB ignores
        ''' identifier case, so inside InfoTable this field hides that outer constant.
        ''' </summary>
        Public _tedad As String = String.Empty
        ''' <summary>
        ''' Like _ID_TbPost, this starts as "0" rather than empty, so a test for an empty string
        ''' does not detect an unset id.
        ''' </summary>
        Public _ID_TbPrs As String = 0
        ''' <summary>
        ''' _Month and _Day are text, while the experience fields _SalTagrobe, _MahTagrobe and
        ''' _RozTagrobe below are Integer. The two groups need different conversions when filled
        ''' from the String columns.
        ''' </summary>
        Public _Month As String = String.Empty
        Public _Day As String = String.Empty
        Public _SeriHarf As String = String.Empty
        Public _SeriNumber As String = String.Empty
        ''' <summary>
        ''' Integer fields such as this one start at 0, so a record never filled cannot be told
        ''' apart from one whose stored value really is 0.
        ''' </summary>
        Public _StateBaz As Integer = 0
        Public _MBorn As String = String.Empty
        Public _TypeEstekhdam As String = String.Empty
        ''' <summary>
        ''' Each of these three Integer fields defaults to 0. The DataTable and every query list
        ''' keep them as separate columns, physically Col241, Col243 and Col244.
        ''' </summary>
        Public _SalTagrobe As Integer = 0
        Public _MahTagrobe As Integer = 0
        Public _RozTagrobe As Integer = 0
        ''' <summary>
        ''' The _Selection enum has a member named after this field, but nothing in this class
        ''' connects the two.
        ''' </summary>
        Public _SnDaftarKol As String = String.Empty
        Public _SnForm As String = String.Empty
        Public _DtForm As String = String.Empty
        Public _GorohTashvighi As Integer = 0
        Public _GorohErfaghi As Integer = 0
        ''' <summary>
        ''' This is the only Int64 field. The region that steers _GetSqlCommand comes from the
        ''' shared _CurrentMantaghe, and nothing in this class reads this field for that purpose.
        ''' </summary>
        Public _ID_Mantaghe As Int64 = 0
        Public _TabagheTashvighi As Integer = 0
        ''' <summary>
        ''' _selection and _selectedType are not record columns. They have no field-name constant,
        ''' no ColNNN mapping and no place in any query list.
        ''' </summary>
        Public _selection As _Selection = _Selection._None
        Public _selectedType As _SelectedType = _SelectedType.None
        ''' <summary>
        ''' Initialised with 0, the _Taahol member whose value is 0.
        ''' </summary>
        Public _Status_Taahol As ClsGlobal._Taahol = 0
        ''' <summary>
        ''' These three Integers each have an _Update_ flag below. Assigning one of them leaves its
        ''' flag at _No unless the caller changes the flag as well, because both are plain public
        ''' fields with no property logic.
        ''' </summary>
        Public _RegionShahrdari_TbPrs As Integer = 0
        Public _InsuranceOmr_TbPrs As Integer = 0
        Public _StatusWife_TbPrs As Integer = 0
        ''' <summary>
        ''' A String date with its own _Update_Dt_Ejra flag. Like the other dates, it is not
        ''' validated here.
        ''' </summary>
        Public _Dt_Ejra As String = String.Empty
        ''' <summary>
        ''' This field has no initialiser and stays Nothing until set. The = operator treats Nothing
        ''' as equal to an empty string, but calling a method on it throws.
        ''' </summary>
        Public _ID_TbPrs_Transfer As String
        ''' <summary>
        ''' A String initialised from 0, so it starts as "0". _Get_MaxLength allows this field 3
        ''' characters.
        ''' </summary>
        Public _ChildNo As String = 0
        ''' <summary>
        ''' _Rank and _GradeRotbe are Integers. Both have captions in _GetStringName, and both have
        ''' update flags.
        ''' </summary>
        Public _Rank As Integer = 0
        Public _GradeRotbe As Integer = 0
        Public _DtMoafiatKosor As String = String.Empty
        ''' <summary>
        ''' Held as text, starting empty. _GetStringName gives this field a caption, and its
        ''' physical column is the last one listed, Col2292.
        ''' </summary>
        Public _FlgCheck_Id_Mantaghe_TbPrs As String = String.Empty
        ''' <summary>
        ''' Each _Update_ flag starts at _No and pairs by name with one field of this class.
        ''' </summary>
        Public _Update_Status_Taahol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RegionShahrdari_TbPrs As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_InsuranceOmr_TbPrs As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_StatusWife_TbPrs As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Dt_Ejra As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Ten record fields have a flag. _Isar is the only one from the early block of columns;
        ''' the rest were declared from _Status_Taahol on, plus _DtMoafiatKosor. Fields such as
        ''' _Code have no flag at all.
        ''' </summary>
        Public _Update_Isar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtMoafiatKosor As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

    ''' <summary>
    ''' Members take implicit values: _None 0, _Update_SnDaftarKol 1, _Version 2.
    ''' InfoTable._selection starts at _None.
    ''' </summary>
    Enum _Selection
        _None
        _Update_SnDaftarKol
        ''' <summary>
        ''' _Version is the highest member, at 2. VB does not check enum ranges, so a cast can still
        ''' store a larger number in a _Selection field.
        ''' </summary>
        _Version
    End Enum
    ''' <summary>
    ''' Members without an explicit value continue from the previous one, so explicit values placed
    ''' mid-list restart the count. The gaps are 8, 17, 18 and 29. When adding or moving a member,
    ''' check that its implicit value does not land on 28 (HokmPish) or 35 (HokmAll), both of which
    ''' sit out of sequence. None is 0, and HokmValid and HokmEdit are 6 and 7.
    ''' </summary>
    Enum _SelectedType
        ''' <summary>
        ''' Zero, and the starting value of InfoTable._selectedType, so an instance whose type was
        ''' never set reads as None.
        ''' </summary>
        None
        ''' <summary>
        ''' This is the first implicit value, 1. The members after it count up by one until the
        ''' first explicit value.
        ''' </summary>
        Form580All
        FormHerasat
        FormEblaghEnteghal
        FormViewHokmVaghfe
        FormViewPrs
        ''' <summary>
        ''' HokmValid is 6. Code that stores or compares these numbers depends on the declaration
        ''' order of the first eight members.
        ''' </summary>
        HokmValid 'hokm moteber
        ''' <summary>
        ''' HokmEdit closes the opening run of 0 to 7. The explicit HokmAll after it breaks the
        ''' count, which is why 8 has no member.
        ''' </summary>
        HokmEdit
        ''' <summary>
        ''' HokmAll (35) and HokmPish (28) are placed here but numbered far from their neighbours.
        ''' The members after them do not count on from them.
        ''' </summary>
        HokmAll = 35 'Show all hokm
        ''' <summary>
        ''' If "= 28" were removed, HokmPish would take 36, one above HokmAll, and share its value
        ''' with DeleteHokmPish. VB allows duplicate enum values, so nothing would report the clash.
        ''' </summary>
        HokmPish = 28
        ''' <summary>
        ''' Numbering restarts at 9. FormOne580 is 10, FormTwo580 11, FormThree580 12, EditPrs 13,
        ''' EditBazneshastegi 14, SodorNehzat 15 and FormBedehiKosor_Erfaghi_Janbazazan 16.
        ''' </summary>
        FormPrintHesabVaghfe = 9
        FormOne580
        FormTwo580
        FormThree580
        EditPrs
        EditBazneshastegi
        SodorNehzat
        ''' <summary>
        ''' This member ends the run at 16. If "= 19" were dropped from Form580Send, the members
        ''' from Form580Send to ViewAllTypeHokm would each take a value two lower, and any number
        ''' already stored for them would then mean a different member.
        ''' </summary>
        FormBedehiKosor_Erfaghi_Janbazazan
        ''' <summary>
        ''' Form580Send is 19. Form580Receive is 20 and the count runs on to ViewAllTypeHokm at 27,
        ''' one below HokmPish.
        ''' </summary>
        Form580Send = 19
        Form580Receive
        FormBedehiKosorAll
        Form580Bazneshastegi
        Form580Fot_Bazneshaste
        Form580Fot_shaghel
        Form580ChangeVares
        Form580Exist
        ViewAllTypeHokm
        ''' <summary>
        ''' FormFiveOne is 30. The next four members run from 31 to 34 and stop one below HokmAll.
        ''' </summary>
        FormFiveOne = 30
        FormBedehiKosor_Erfaghi_Razmande
        FormBedehiKosor_Erfaghi_Estesnaii
        FormBedehiKosor_Hagh_Tadris
        FormBedehiKosor_GhirRasmi
        ''' <summary>
        ''' DeleteHokmPish is 36. The members after it run up to FormBedehiKosor_Erfaghi_Esarat at
        ''' 41.
        ''' </summary>
        DeleteHokmPish = 36
        ''' <summary>
        ''' DeleteHokmValid is 37, and PrintHokmPish, PrintHokmValid and PrintHokmAll follow at 38,
        ''' 39 and 40.
        ''' </summary>
        DeleteHokmValid
        PrintHokmPish
        PrintHokmValid
        PrintHokmAll
        ''' <summary>
        ''' 41 is the last of the low values. ExistAllTypeHokm jumps to 100, so 42 to 99 have no
        ''' member.
        ''' </summary>
        FormBedehiKosor_Erfaghi_Esarat

        ''' <summary>
        ''' ExistAllTypeHokm is 100, ExistAllTypeHokm_Pish 101 and ExistAllTypeHokm_OK 102.
        ''' </summary>
        ExistAllTypeHokm = 100
        ExistAllTypeHokm_Pish
        ''' <summary>
        ''' 102, the highest value in the enum.
        ''' </summary>
        ExistAllTypeHokm_OK
    End Enum

    '//for Tables_____________________________
    '//Table Table of Prss

    Public Const _TablesName As String = "Tb22"
    '_______General Info Prs
    Public Const _Code As String = "Code"
    ''' <summary>
    ''' Each value in this block is written straight into SQL text by _GetSqlCommand and
    ''' _GetString_Value, as a source name, an alias or both. A value must therefore stay a valid
    ''' bare column identifier; a space in it would split the column list.
    ''' </summary>
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShSh As String = "ShSh"
    ''' <summary>
    ''' The value starts with a lowercase "s". _AddColumns and _Get_MaxLength compare exactly, so
    ''' "SerialSh" would not match them. _GetStringName lowers both sides and accepts either.
    ''' </summary>
    Public Const _SerialSh As String = "serialSh"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _MSodor As String = "MSodor"
    Public Const _Jensiat As String = "Jensiat"
    ''' <summary>
    ''' All lower case. _AddColumns and _Get_MaxLength need exactly "madrak", and the DataTable
    ''' column uses the same spelling.
    ''' </summary>
    Public Const _madrak As String = "madrak"
    Public Const _DtMadrak As String = "DtMadrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    Public Const _Isar As String = "Isar"
    Public Const _TypeSandoughBazneshastegi As String = "TypeSandoughBazneshastegi"
    Public Const _dtEstekhdam As String = "dtEstekhdam"
    Public Const _Raste As String = "Raste"
    Public Const _Post As String = "Post"
    ''' <summary>
    ''' _GetStringName has no arm for ID_TbPost, so it returns Nothing for this field in either
    ''' direction.
    ''' </summary>
    Public Const _ID_TbPost As String = "ID_TbPost"
    ''' <summary>
    ''' The stored field name is "RotbeShoghli", not the constant's own name. Always pass the
    ''' constant, never the literal text of the name.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _Bimeh As String = "Bimeh"
    Public Const _MsBargharari As String = "MsBargharari"
    Public Const _dtBazneshastegi As String = "dtBazneshastegi"
    Public Const _DtFot As String = "DtFot"
    Public Const _DtBargharari As String = "DtBargharari"
    Public Const _mBargharariHoghogh As String = "mBargharariHoghogh"
    ''' <summary>
    ''' Nbank has no caption, while the three bank fields after it, Nshobe, Cshobe and ShHesab, each
    ''' have one.
    ''' </summary>
    Public Const _Nbank As String = "Nbank"
    Public Const _ShHesab As String = "ShHesab"
    Public Const _Nshobe As String = "Nshobe"
    Public Const _Cshobe As String = "Cshobe"
    ''' <summary>
    ''' The value is "Address" while the constant is _Adress. Captions and column mappings key on
    ''' the value.
    ''' </summary>
    Public Const _Adress As String = "Address"
    Public Const _Tel As String = "Tel"
    Public Const _Mob As String = "Mob"
    Public Const _kPosti As String = "kPosti"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _Sabghe As String = "Sabghe"
    ''' <summary>
    ''' The constant is spelled _Id_TbPrs, while InfoTable's field is _ID_TbPrs. VB identifiers
    ''' ignore case, so only the string value "ID_TbPrs" matters to the exact-match lookups.
    ''' </summary>
    Public Const _Id_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' Tedad has no caption. Its InfoTable counterpart is the String field _tedad.
    ''' </summary>
    Public Const _Tedad As String = "Tedad"
    Public Const _Month As String = "Month"
    ''' <summary>
    ''' Day has no arm in _GetString_Value, unlike Month, so it reaches a query only through the
    ''' full lists of _GetSqlCommand.
    ''' </summary>
    Public Const _Day As String = "Day"
    Public Const _SeriHarf As String = "SeriHarf"
    Public Const _SeriNumber As String = "SeriNumber"
    ''' <summary>
    ''' StateBaz is a String column in the DataTable but an Integer field in InfoTable.
    ''' </summary>
    Public Const _StateBaz As String = "StateBaz"
    ''' <summary>
    ''' The value is "Mborn", which differs in case from the constant name. Exact-match lookups need
    ''' this spelling.
    ''' </summary>
    Public Const _MBorn As String = "Mborn"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _SalTagrobe As String = "SalTagrobe"
    Public Const _MahTagrobe As String = "MahTagrobe"
    Public Const _RozTagrobe As String = "RozTagrobe"
    ''' <summary>
    ''' SnDaftarKol maps to Col454, and the two form fields after it take Col455 and Col456.
    ''' </summary>
    Public Const _SnDaftarKol As String = "SnDaftarKol"
    ''' <summary>
    ''' "Sn_Form" and "Dt_Form" carry an underscore that the constant names lack.
    ''' </summary>
    Public Const _SnForm As String = "Sn_Form"
    ''' <summary>
    ''' Because of the underscores, _AddColumns and _Get_MaxLength accept "Dt_Form" and "Sn_Form"
    ''' but not "DtForm" or "SnForm".
    ''' </summary>
    Public Const _DtForm As String = "Dt_Form"
    Public Const _GorohTashvighi As String = "GorohTashvighi"
    Public Const _GorohErfaghi As String = "GorohErfaghi"
    ''' <summary>
    ''' This field is selected like any other column. It plays no part in the region tests that
    ''' change the width of the decrypt variants.
    ''' </summary>
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _TabagheTashvighi As String = "TabagheTashvighi"
    Public Const _Status_Taahol As String = "Status_Taahol"
    Public Const _RegionShahrdari_TbPrs As String = "RegionShahrdari_TbPrs"
    Public Const _InsuranceOmr_TbPrs As String = "InsuranceOmr_TbPrs"
    Public Const _StatusWife_TbPrs As String = "StatusWife_TbPrs"
    Public Const _Dt_Ejra As String = "Dt_Ejra"
    ''' <summary>
    ''' This column is always present in the DataTable and always mapped in _AddColumns.
    ''' _GetSqlCommand selects it only in its two decrypt variants, and there only for three
    ''' regions.
    ''' </summary>
    Public Const _ID_TbPrs_Transfer As String = "ID_TbPrs_Transfer"
    ''' <summary>
    ''' ChildNo has a caption and is one of the two fields with a nonzero length in _Get_MaxLength.
    ''' </summary>
    Public Const _ChildNo As String = "ChildNo"
    Public Const _Rank As String = "Rank"
    Public Const _GradeRotbe As String = "GradeRotbe"
    ''' <summary>
    ''' DtMoafiatKosor has no caption and no _GetString_Value arm, but _Get_MaxLength gives it a
    ''' length of 10.
    ''' </summary>
    Public Const _DtMoafiatKosor As String = "DtMoafiatKosor"
    Public Const _FlgCheck_Id_Mantaghe_TbPrs As String = "FlgCheck_Id_Mantaghe_TbPrs"

    '//for Columns
    Public Const _Col_Code As String = "Col135"
    ''' <summary>
    ''' From Code at Col135 to TypeEstekhdam at Col178, the numbers run one per field in declaration
    ''' order. The exceptions are madrak, ID_TbPost and PerfectTalent, held at Col210, Col2128 and
    ''' Col2134; the fields after them close the gap.
    ''' </summary>
    Public Const _Col_Name As String = "Col136"
    Public Const _Col_Family As String = "Col137"
    Public Const _Col_NFather As String = "Col138"
    Public Const _Col_CMeli As String = "Col139"
    Public Const _Col_ShSh As String = "Col140"
    Public Const _Col_SerialSh As String = "Col141"
    Public Const _Col_DtBorn As String = "Col142"
    Public Const _Col_MSodor As String = "Col143"
    Public Const _Col_Jensiat As String = "Col144"
    ''' <summary>
    ''' _madrak maps to Col210 although its neighbours are Col144 and Col145. The physical numbers
    ''' do not follow field order, so always go through these constants.
    ''' </summary>
    Public Const _Col_madrak As String = "Col210"
    Public Const _Col_DtMadrak As String = "Col145"
    Public Const _Col_ReshteMadrak As String = "Col146"
    Public Const _Col_Isar As String = "Col147"
    Public Const _Col_TypeSandoughBazneshastegi As String = "Col148"
    Public Const _Col_dtEstekhdam As String = "Col149"
    Public Const _Col_Raste As String = "Col150"
    Public Const _Col_Post As String = "Col151"
    Public Const _Col_ID_TbPost As String = "Col2128"
    Public Const _Col_Rotbe As String = "Col152"
    Public Const _Col_PerfectTalent As String = "Col2134"
    Public Const _Col_Tabaghe As String = "Col153"
    Public Const _Col_Bimeh As String = "Col154"
    Public Const _Col_MsBargharari As String = "Col155"
    Public Const _Col_dtBazneshastegi As String = "Col156"
    Public Const _Col_DtFot As String = "Col157"
    Public Const _Col_DtBargharari As String = "Col158"
    Public Const _Col_mBargharariHoghogh As String = "Col159"
    Public Const _Col_Nbank As String = "Col160"
    Public Const _Col_ShHesab As String = "Col161"
    Public Const _Col_Nshobe As String = "Col162"
    Public Const _Col_Cshobe As String = "Col163"
    ''' <summary>
    ''' The address column is Col164, under the constant _Col_Adress, whose value is a physical name
    ''' with no link to the spelling "Address".
    ''' </summary>
    Public Const _Col_Adress As String = "Col164"
    Public Const _Col_Tel As String = "Col165"
    Public Const _Col_Mob As String = "Col166"
    Public Const _Col_kPosti As String = "Col167"
    Public Const _Col_ShMostakhdem As String = "Col168"
    Public Const _Col_Sabghe As String = "Col169"
    ''' <summary>
    ''' Col170 is selected in all five query variants of _GetSqlCommand. _GetString_Value has no arm
    ''' that produces it.
    ''' </summary>
    Public Const _Col_Id_TbPrs As String = "Col170"
    Public Const _Col_Tedad As String = "Col171"
    Public Const _Col_Month As String = "Col172"
    Public Const _Col_Day As String = "Col173"
    Public Const _Col_SeriHarf As String = "Col174"
    Public Const _Col_SeriNumber As String = "Col175"
    Public Const _Col_StateBaz As String = "Col176"
    Public Const _Col_MBorn As String = "Col177"
    Public Const _Col_TypeEstekhdam As String = "Col178"
    ''' <summary>
    ''' From here on the numbers jump: 241, 243 and 244 for the three experience fields, with no
    ''' Col242 among them.
    ''' </summary>
    Public Const _Col_SalTagrobe As String = "Col241"
    Public Const _Col_MahTagrobe As String = "Col243"
    Public Const _Col_RozTagrobe As String = "Col244"
    ''' <summary>
    ''' Col454, Col455 and Col456 are consecutive, matching SnDaftarKol, Sn_Form and Dt_Form.
    ''' </summary>
    Public Const _Col_SnDaftarKol As String = "Col454"
    Public Const _Col_SnForm As String = "Col455"
    Public Const _Col_DtForm As String = "Col456"
    ''' <summary>
    ''' Col593 and Col594 pair GorohTashvighi and GorohErfaghi, although _BuildTable adds
    ''' GorohErfaghi first.
    ''' </summary>
    Public Const _Col_GorohTashvighi As String = "Col593"
    Public Const _Col_GorohErfaghi As String = "Col594"
    Public Const _Col_ID_Mantaghe As String = "Col722"
    Public Const _Col_TabagheTashvighi As String = "Col828"
    ''' <summary>
    ''' Col888 to Col892 are consecutive and cover Status_Taahol through Dt_Ejra. Each of those five
    ''' fields has an _Update_ flag in InfoTable.
    ''' </summary>
    Public Const _Col_Status_Taahol As String = "Col888"
    Public Const _Col_RegionShahrdari_TbPrs As String = "Col889"
    Public Const _Col_InsuranceOmr_TbPrs As String = "Col890"
    Public Const _Col_StatusWife_TbPrs As String = "Col891"
    Public Const _Col_Dt_Ejra As String = "Col892"
    ''' <summary>
    ''' Col935 is the transfer column. _GetSqlCommand reads it only in the region-dependent
    ''' branches.
    ''' </summary>
    Public Const _Col_ID_TbPrs_Transfer As String = "Col935"
    Public Const _Col_ChildNo As String = "Col966"
    ''' <summary>
    ''' Rank and GradeRotbe sit side by side at Col1046 and Col1047.
    ''' </summary>
    Public Const _Col_Rank As String = "Col1046"
    Public Const _Col_GradeRotbe As String = "Col1047"
    ''' <summary>
    ''' DtMoafiatKosor is stored at Col2147, which is unrelated to its neighbours in the field list.
    ''' </summary>
    Public Const _Col_DtMoafiatKosor As String = "Col2147"
    ''' <summary>
    ''' The highest physical number in the map. It is the last item of every query list, ahead of
    ''' the optional transfer column.
    ''' </summary>
    Public Const _Col_FlgCheck_Id_Mantaghe_TbPrs As String = "Col2292"

#Region "Constructor and Build Table"
    ''' <summary>
    ''' Every new instance starts with the full 68-column schema and no rows.
    ''' </summary>
    Sub New()
        ' The schema is built here and only here. Calling _BuildTable again on the same instance
        ' would fail at the first Add, because the Code column would already exist.
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Columns.Add with only a name creates a String column. Names must be unique, or the
    ''' collection throws DuplicateNameException. The columns use field names, not ColNNN, so they
    ''' match the aliased query variants.
    ''' </summary>
    Sub _BuildTable()
        ' The DataTable takes the value of _TablesName as its name, and a containing DataSet will
        ' know it by that name. None of the query builders below puts this name into a FROM
        ' clause.
        TableName = _TablesName
        ' Columns receive ordinals in the order they are added. Here Code is 0, ID_TbPost 18,
        ' ID_TbPrs 46 and FlgCheck_Id_Mantaghe_TbPrs 67, the last.
        Columns.Add(_Code)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_NFather)
        Columns.Add(_CMeli)
        Columns.Add(_ShSh)
        ' The column name is "serialSh", taken from the constant's value, so the lowercase s is
        ' part of the DataTable schema too.
        Columns.Add(_SerialSh)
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
        ' ID_TbPost sits at ordinal 18 here, but it comes near the end of every _GetSqlCommand
        ' list. Rows copied by position rather than by name would therefore land in the wrong
        ' columns.
        Columns.Add(_ID_TbPost)
        Columns.Add(_Rotbe)
        Columns.Add(_PerfectTalent)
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
        ' The column is created as "Address", the value of _Adress, which matches the alias used
        ' in the aliased query variants.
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
        Columns.Add(_StateBaz)
        ' The column is "Mborn", with a lowercase b, matching the value of _MBorn.
        Columns.Add(_MBorn)
        Columns.Add(_TypeEstekhdam)
        ' ID_TbPrs comes here at ordinal 46, between TypeEstekhdam and SalTagrobe.
        Columns.Add(_Id_TbPrs)
        Columns.Add(_SalTagrobe)
        Columns.Add(_MahTagrobe)
        Columns.Add(_RozTagrobe)
        Columns.Add(_SnDaftarKol)
        Columns.Add(_SnForm)
        Columns.Add(_DtForm)
        ' The order here is GorohErfaghi, GorohTashvighi, TabagheTashvighi, then ID_Mantaghe.
        ' Every query list in _GetSqlCommand puts ID_Mantaghe first of the four.
        Columns.Add(_GorohErfaghi)
        Columns.Add(_GorohTashvighi)
        Columns.Add(_TabagheTashvighi)
        Columns.Add(_ID_Mantaghe)
        Columns.Add(_Status_Taahol)
        Columns.Add(_RegionShahrdari_TbPrs)
        Columns.Add(_InsuranceOmr_TbPrs)
        Columns.Add(_StatusWife_TbPrs)
        Columns.Add(_Dt_Ejra)
        ' Columns.Add leaves MaxLength unlimited, so this column accepts any length. The 3 that
        ' _Get_MaxLength reports for ChildNo is not applied to the column here.
        Columns.Add(_ChildNo)
        Columns.Add(_Rank)
        Columns.Add(_GradeRotbe)
        Columns.Add(_DtMoafiatKosor)
        Columns.Add(_ID_TbPrs_Transfer)

        ' This table always has ID_TbPrs_Transfer and FlgCheck_Id_Mantaghe_TbPrs. _GetSqlCommand
        ' selects the transfer column only for three regions; elsewhere nothing in the query fills
        ' it.
        Columns.Add(_FlgCheck_Id_Mantaghe_TbPrs)
    End Sub
#End Region

    ''' <summary>
    ''' A two-way lookup. A field name returns its Persian caption, and a Persian caption returns
    ''' the field name. It returns Nothing when neither matches.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' The input is trimmed, lowered, then passed through _FixFarsi_Hokm. Every Persian Case
        ' value goes through the same function, so both sides are normalised alike. A Nothing
        ' argument throws NullReferenceException at Trim.
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim.ToLower)
        ' Each Case expression is evaluated only when reached. The value is compared against each
        ' arm in order until one matches.
        Select Case _Var_Str
            ' The field-name arms compare against the lowered constant because the input was
            ' lowered. "ADDRESS", "Address" and "address" all return the address caption.
            Case _Adress.ToLower
                ' A Persian input walks past every field-name arm first, calling ToLower on each
                ' constant, and then calls _FixFarsi_Hokm on each caption until one matches. A
                ' late caption therefore costs dozens of calls.
                Return ClsGlobal._FixFarsi_Hokm("آدرس")
            Case _CMeli.ToLower
                Return ClsGlobal._FixFarsi_Hokm("كد ملی")
            Case _Code.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case _DtBorn.ToLower
                Return ClsGlobal._FixFarsi_Hokm("تاریخ تولد")
            Case _dtEstekhdam.ToLower
                Return ClsGlobal._FixFarsi_Hokm("تاریخ عضویت در صندوق بازنشستگی")
            Case _DtMadrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("تاریخ اخذ مدرك تحصیلی")
            Case _TypeSandoughBazneshastegi.ToLower
                Return ClsGlobal._FixFarsi_Hokm("نوع صندوق بازنشستگی")
            Case _Family.ToLower
                Return ClsGlobal._FixFarsi_Hokm("نام خانوادگی")
            Case _Jensiat.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جنسیت")
            Case _kPosti.ToLower
                Return ClsGlobal._FixFarsi_Hokm("كد پستی")
            Case _madrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("مدرك تحصیلی")
            Case _Mob.ToLower
                Return ClsGlobal._FixFarsi_Hokm("تلفن همراه")
            Case _MSodor.ToLower
                Return ClsGlobal._FixFarsi_Hokm("محل صدور")
            Case _Name.ToLower
                Return ClsGlobal._FixFarsi_Hokm("نام")
            Case _NFather.ToLower
                Return ClsGlobal._FixFarsi_Hokm("نام پدر")
            Case _Post.ToLower
                Return ClsGlobal._FixFarsi_Hokm("پست")
            Case _Raste.ToLower
                Return ClsGlobal._FixFarsi_Hokm("رسته")
            Case _ReshteMadrak.ToLower
                Return ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
            ' This arm matches "rotbeshoghli", the lowered constant value. An input of "Rotbe"
            ' matches nothing and falls through to Case Else, returning Nothing.
            Case _Rotbe.ToLower
                Return ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
            Case _PerfectTalent.ToLower
                Return ClsGlobal._FixFarsi_Hokm("استعداد")
            Case _SerialSh.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال شناسنامه")
            Case _ShMostakhdem.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شماره مستخدم")
            Case _ShSh.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شماره شناسنامه")
            Case _Tabaghe.ToLower
                Return ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
            Case _Tel.ToLower
                Return ClsGlobal._FixFarsi_Hokm("تلفن")
            Case _MBorn.ToLower
                Return ClsGlobal._FixFarsi_Hokm("محل تولد")
            Case _TypeEstekhdam.ToLower
                Return ClsGlobal._FixFarsi_Hokm("نوع استخدام")
            Case _SeriHarf.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سری شناسنامه")
            ' The GradeRotbe caption is the first word of the Rank and Rotbe captions. Because
            ' Case compares whole strings, none of the three can match another.
            Case _Rank.ToLower
                Return ClsGlobal._FixFarsi_Hokm("رتبه معلم")
            Case _GradeRotbe.ToLower
                Return ClsGlobal._FixFarsi_Hokm("رتبه")
            Case _ChildNo.ToLower
                Return ClsGlobal._FixFarsi_Hokm("تعداد فرزند")
            Case _Status_Taahol.ToLower
                Return ClsGlobal._FixFarsi_Hokm("وضعيت تاهل")
            ' FlgCheck_Id_Mantaghe_TbPrs has a caption in both directions, although it has no
            ' update flag or length.
            Case _FlgCheck_Id_Mantaghe_TbPrs.ToLower
                Return ClsGlobal._FixFarsi_Hokm("وضعيت آخرین حکم")
            ' The forward arm for Nshobe returns the longer caption. Feeding that caption back in
            ' reaches its own reverse arm near the end and returns "Nshobe".
            Case _Nshobe.ToLower
                Return ClsGlobal._FixFarsi_Hokm("نام شعبه بانک صادرات")
            Case _Cshobe.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد شعبه بانک صادرات")
            Case _ShHesab.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شماره حساب بانک صادرات")
                '//Here is Repeated for String that Come From Table Of TypeErrors
            Case ClsGlobal._FixFarsi_Hokm("آدرس")
                Return _Adress
            Case ClsGlobal._FixFarsi_Hokm("تعداد فرزند")
                Return _ChildNo
            Case ClsGlobal._FixFarsi_Hokm("كد ملی")
                Return _CMeli
            Case ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
                Return _Code
            Case ClsGlobal._FixFarsi_Hokm("تاریخ تولد")
                Return _DtBorn
            Case ClsGlobal._FixFarsi_Hokm("تاریخ عضویت در صندوق بازنشستگی")
                Return _dtEstekhdam
            Case ClsGlobal._FixFarsi_Hokm("تاریخ اخذ مدرك تحصیلی")
                Return _DtMadrak
            Case ClsGlobal._FixFarsi_Hokm("نوع صندوق بازنشستگی")
                Return _TypeSandoughBazneshastegi
            Case ClsGlobal._FixFarsi_Hokm("نام خانوادگی")
                Return _Family
            Case ClsGlobal._FixFarsi_Hokm("جنسیت")
                Return _Jensiat
            Case ClsGlobal._FixFarsi_Hokm("كد پستی")
                Return _kPosti
            Case ClsGlobal._FixFarsi_Hokm("مدرك تحصیلی")
                Return _madrak
            Case ClsGlobal._FixFarsi_Hokm("تلفن همراه")
                Return _Mob
            Case ClsGlobal._FixFarsi_Hokm("محل صدور")
                Return _MSodor
            Case ClsGlobal._FixFarsi_Hokm("نام")
                Return _Name
            Case ClsGlobal._FixFarsi_Hokm("نام پدر")
                Return _NFather
            ' Two different captions lead back to Nshobe: this short one and the longer one near
            ' the end. Only the longer one is ever produced by the forward arm.
            Case ClsGlobal._FixFarsi_Hokm("نام شعبه")
                Return _Nshobe
            Case ClsGlobal._FixFarsi_Hokm("پست")
                Return _Post
            Case ClsGlobal._FixFarsi_Hokm("رسته")
                Return _Raste
            Case ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
                Return _ReshteMadrak
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
                Return _Rotbe
            Case ClsGlobal._FixFarsi_Hokm("استعداد")
                Return _PerfectTalent
            ' Sabghe has a reverse arm but no forward arm. The caption returns "Sabghe", while
            ' "Sabghe" given as a field name returns Nothing.
            Case ClsGlobal._FixFarsi_Hokm("سابقه")
                Return _Sabghe
            Case ClsGlobal._FixFarsi_Hokm("سریال شناسنامه")
                Return _SerialSh
            Case ClsGlobal._FixFarsi_Hokm("شماره مستخدم")
                Return _ShMostakhdem
            Case ClsGlobal._FixFarsi_Hokm("شماره شناسنامه")
                Return _ShSh
            Case ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
                Return _Tabaghe
            Case ClsGlobal._FixFarsi_Hokm("تلفن")
                Return _Tel
            Case ClsGlobal._FixFarsi_Hokm("محل تولد")
                Return _MBorn
            Case ClsGlobal._FixFarsi_Hokm("نوع استخدام")
                Return _TypeEstekhdam
            ' SeriHarf has a caption in both directions, while SeriNumber has none and returns
            ' Nothing.
            Case ClsGlobal._FixFarsi_Hokm("سری شناسنامه")
                Return _SeriHarf
            Case ClsGlobal._FixFarsi_Hokm("وضعيت تاهل")
                Return _Status_Taahol
            Case ClsGlobal._FixFarsi_Hokm("رتبه معلم")
                Return _Rank
            ' This caption maps to GradeRotbe. It has to match the whole trimmed input, so longer
            ' captions that start with the same word still reach their own arms.
            Case ClsGlobal._FixFarsi_Hokm("رتبه")
                Return _GradeRotbe
            Case ClsGlobal._FixFarsi_Hokm("وضعيت آخرین حکم")
                Return _FlgCheck_Id_Mantaghe_TbPrs
            Case ClsGlobal._FixFarsi_Hokm("نام شعبه بانک صادرات")
                Return _Nshobe
            Case ClsGlobal._FixFarsi_Hokm("کد شعبه بانک صادرات")
                Return _Cshobe
            Case ClsGlobal._FixFarsi_Hokm("شماره حساب بانک صادرات")
                Return _ShHesab

            ' Nothing is also returned for fields without a caption, such as Bimeh or Isar, so
            ' callers must check before use.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Maps a field name to its stored ColNNN name and covers all 68 fields. For example, "Code"
    ''' gives "Col135". The input is trimmed, but the match is case-sensitive, unlike
    ''' _GetStringName. Unknown names return Nothing, and a Nothing argument throws at Trim.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' Trim removes only surrounding whitespace. For example, " Code " gives "Col135", while
        ' "code" or "CODE" gives Nothing.
        _Var_Str = _Var_Str.Trim
        Select Case _Var_Str
            ' Arms are keyed by the constants' values, not their names. Pass "Address" rather than
            ' "Adress", and "RotbeShoghli" rather than "Rotbe".
            Case _Adress
                Return _Col_Adress
            Case _Bimeh
                Return _Col_Bimeh
            Case _CMeli
                Return _Col_CMeli
            Case _Code
                Return _Col_Code
            Case _Cshobe
                Return _Col_Cshobe
            Case _Day
                Return _Col_Day
            Case _DtBargharari
                Return _Col_DtBargharari
            Case _dtBazneshastegi
                Return _Col_dtBazneshastegi
            Case _DtBorn
                Return _Col_DtBorn
            Case _dtEstekhdam
                Return _Col_dtEstekhdam
            Case _DtFot
                Return _Col_DtFot
            Case _DtMadrak
                Return _Col_DtMadrak
            Case _TypeSandoughBazneshastegi
                Return _Col_TypeSandoughBazneshastegi
            Case _Family
                Return _Col_Family
            ' "ID_TbPrs" gives "Col170". This is the only way in this class to get that physical
            ' name for a single field.
            Case _Id_TbPrs
                Return _Col_Id_TbPrs
            Case _Isar
                Return _Col_Isar
            Case _Jensiat
                Return _Col_Jensiat
            Case _kPosti
                Return _Col_kPosti
            ' "madrak" gives "Col210", out of sequence with its neighbours in the field list.
            Case _madrak
                Return _Col_madrak
            Case _MahTagrobe
                Return _Col_MahTagrobe
            Case _mBargharariHoghogh
                Return _Col_mBargharariHoghogh
            Case _MBorn
                Return _Col_MBorn
            Case _Mob
                Return _Col_Mob
            Case _Month
                Return _Col_Month
            Case _MsBargharari
                Return _Col_MsBargharari
            Case _MSodor
                Return _Col_MSodor
            Case _Name
                Return _Col_Name
            Case _Nbank
                Return _Col_Nbank
            Case _NFather
                Return _Col_NFather
            Case _Nshobe
                Return _Col_Nshobe
            Case _Post
                Return _Col_Post
            Case _Raste
                Return _Col_Raste
            Case _ReshteMadrak
                Return _Col_ReshteMadrak
            ' "RotbeShoghli" gives "Col152". "Rotbe" matches no arm and gives Nothing.
            Case _Rotbe
                Return _Col_Rotbe
            Case _PerfectTalent
                Return _Col_PerfectTalent
            Case _RozTagrobe
                Return _Col_RozTagrobe
            Case _Sabghe
                Return _Col_Sabghe
            Case _SalTagrobe
                Return _Col_SalTagrobe
            Case _SerialSh
                Return _Col_SerialSh
            Case _SeriHarf
                Return _Col_SeriHarf
            Case _SeriNumber
                Return _Col_SeriNumber
            Case _ShHesab
                Return _Col_ShHesab
            Case _ShMostakhdem
                Return _Col_ShMostakhdem
            Case _ShSh
                Return _Col_ShSh
            Case _Tabaghe
                Return _Col_Tabaghe
            Case _Tedad
                Return _Col_Tedad
            Case _Tel
                Return _Col_Tel
            Case _TypeEstekhdam
                Return _Col_TypeEstekhdam
            Case _TabagheTashvighi
                Return _Col_TabagheTashvighi
            Case _ID_Mantaghe
                Return _Col_ID_Mantaghe
            Case _GorohErfaghi
                Return _Col_GorohErfaghi
            Case _GorohTashvighi
                Return _Col_GorohTashvighi
            Case _StateBaz
                Return _Col_StateBaz
            Case _SnDaftarKol
                Return _Col_SnDaftarKol
            Case _SnForm
                Return _Col_SnForm
            Case _DtForm
                Return _Col_DtForm
            Case _Status_Taahol
                Return _Col_Status_Taahol
            Case _RegionShahrdari_TbPrs
                Return _Col_RegionShahrdari_TbPrs
            Case _InsuranceOmr_TbPrs
                Return _Col_InsuranceOmr_TbPrs
            Case _StatusWife_TbPrs
                Return _Col_StatusWife_TbPrs
            Case _Dt_Ejra
                Return _Col_Dt_Ejra
            Case _ChildNo
                Return _Col_ChildNo
            Case _Rank
                Return _Col_Rank
            Case _GradeRotbe
                Return _Col_GradeRotbe
            ' "ID_TbPost" gives "Col2128".
            Case _ID_TbPost
                Return _Col_ID_TbPost
            Case _DtMoafiatKosor
                Return _Col_DtMoafiatKosor
            ' The transfer column is mapped for every region, even though _GetSqlCommand selects
            ' it only for three.
            Case _ID_TbPrs_Transfer
                Return _Col_ID_TbPrs_Transfer
            Case _FlgCheck_Id_Mantaghe_TbPrs
                Return _Col_FlgCheck_Id_Mantaghe_TbPrs
            Case Else
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Only ChildNo (3) and DtMoafiatKosor (10) return a nonzero length. Every other name, whether
    ''' listed or unknown, returns 0, so the result cannot tell a known field from an unknown one.
    ''' The match is exact after trimming.
    ''' </summary>
    Public Shared Function _Get_MaxLength(ByVal _Var_Str As String) As Integer
        _Var_Str = _Var_Str.Trim
        Select Case _Var_Str
            Case _Adress
                Return 0
            Case _Bimeh
                Return 0
            Case _CMeli
                Return 0
            Case _Code
                Return 0
            Case _Cshobe
                Return 0
            Case _Day
                Return 0
            Case _DtBargharari
                Return 0
            Case _dtBazneshastegi
                Return 0
            Case _DtBorn
                Return 0
            Case _dtEstekhdam
                Return 0
            Case _DtFot
                Return 0
            Case _DtMadrak
                Return 0
            Case _TypeSandoughBazneshastegi
                Return 0
            Case _Family
                Return 0
            Case _Id_TbPrs
                Return 0
            Case _Isar
                Return 0
            Case _Jensiat
                Return 0
            Case _kPosti
                Return 0
            Case _madrak
                Return 0
            Case _MahTagrobe
                Return 0
            Case _mBargharariHoghogh
                Return 0
            Case _MBorn
                Return 0
            Case _Mob
                Return 0
            Case _Month
                Return 0
            Case _MsBargharari
                Return 0
            Case _MSodor
                Return 0
            Case _Name
                Return 0
            Case _Nbank
                Return 0
            Case _NFather
                Return 0
            Case _Nshobe
                Return 0
            Case _Post
                Return 0
            Case _Raste
                Return 0
            Case _ReshteMadrak
                Return 0
            Case _Rotbe
                Return 0
            Case _PerfectTalent
                Return 0
            Case _RozTagrobe
                Return 0
            Case _Sabghe
                Return 0
            Case _SalTagrobe
                Return 0
            Case _SerialSh
                Return 0
            Case _SeriHarf
                Return 0
            Case _SeriNumber
                Return 0
            Case _ShHesab
                Return 0
            Case _ShMostakhdem
                Return 0
            Case _ShSh
                Return 0
            Case _Tabaghe
                Return 0
            Case _Tedad
                Return 0
            Case _Tel
                Return 0
            Case _TypeEstekhdam
                Return 0
            Case _TabagheTashvighi
                Return 0
            Case _ID_Mantaghe
                Return 0
            Case _GorohErfaghi
                Return 0
            Case _GorohTashvighi
                Return 0
            Case _StateBaz
                Return 0
            Case _SnDaftarKol
                Return 0
            Case _SnForm
                Return 0
            Case _DtForm
                Return 0
            Case _Status_Taahol
                Return 0
            Case _RegionShahrdari_TbPrs
                Return 0
            Case _InsuranceOmr_TbPrs
                Return 0
            Case _StatusWife_TbPrs
                Return 0
            Case _Dt_Ejra
                Return 0
            ' Nothing in this class applies this length. Enforcing it is left to callers, since
            ' the DataTable column has no MaxLength.
            Case _ChildNo
                Return 3
            Case _Rank
                Return 0
            Case _GradeRotbe
                Return 0
            ' Select Case stops at the first matching arm, so "DtMoafiatKosor" yields 10.
            Case _DtMoafiatKosor
                Return 10
            Case _DtMoafiatKosor
                Return 0
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' With _Var_Index 0, returns "ColNNN as Field"; for example, _Columns_Prs._Code gives "Col135
    ''' as Code". Any other index, including a negative one, returns the bare "Col135". A value with
    ''' no Case returns Nothing, which adds nothing when concatenated into a query.
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As _Columns_Prs, Optional ByVal _Var_Index As Integer = 0) As String
        If _Var_Index = 0 Then
            ' Day, ShSh, ShMostakhdem, ID_TbPrs, TabagheTashvighi, DtMoafiatKosor and
            ' ID_TbPrs_Transfer have no arm in either branch. Any enum value for them reaches Case
            ' Else and gives Nothing.
            Select Case _Var_Str
                Case _Columns_Prs._Adress
                    ' Example: _Columns_Prs._Adress gives "Col164 as Address". The alias comes
                    ' from the constant's value, not its name.
                    Return _Col_Adress & " as " & _Adress
                Case _Columns_Prs._Bimeh
                    Return _Col_Bimeh & " as " & _Bimeh
                Case _Columns_Prs._CMeli
                    Return _Col_CMeli & " as " & _CMeli
                Case _Columns_Prs._Code
                    Return _Col_Code & " as " & _Code
                Case _Columns_Prs._Cshobe
                    Return _Col_Cshobe & " as " & _Cshobe
                Case _Columns_Prs._DtBargharari
                    Return _Col_DtBargharari & " as " & _DtBargharari
                Case _Columns_Prs._dtBazneshastegi
                    Return _Col_dtBazneshastegi & " as " & _dtBazneshastegi
                Case _Columns_Prs._DtBorn
                    Return _Col_DtBorn & " as " & _DtBorn
                Case _Columns_Prs._dtEstekhdam
                    Return _Col_dtEstekhdam & " as " & _dtEstekhdam
                Case _Columns_Prs._DtForm
                    Return _Col_DtForm & " as " & _DtForm
                Case _Columns_Prs._DtMadrak
                    Return _Col_DtMadrak & " as " & _DtMadrak
                Case _Columns_Prs._DtFot
                    Return _Col_DtFot & " as " & _DtFot
                Case _Columns_Prs._TypeSandoughBazneshastegi
                    Return _Col_TypeSandoughBazneshastegi & " as " & _TypeSandoughBazneshastegi
                Case _Columns_Prs._Family
                    Return _Col_Family & " as " & _Family
                Case _Columns_Prs._GorohErfaghi
                    Return _Col_GorohErfaghi & " as " & _GorohErfaghi
                Case _Columns_Prs._GorohTashvighi
                    Return _Col_GorohTashvighi & " as " & _GorohTashvighi
                Case _Columns_Prs._ID_Mantaghe
                    Return _Col_ID_Mantaghe & " as " & _ID_Mantaghe
                Case _Columns_Prs._Isar
                    Return _Col_Isar & " as " & _Isar
                Case _Columns_Prs._Jensiat
                    Return _Col_Jensiat & " as " & _Jensiat
                Case _Columns_Prs._kPosti
                    Return _Col_kPosti & " as " & _kPosti
                Case _Columns_Prs._madrak
                    ' _Columns_Prs._madrak gives "Col210 as madrak".
                    Return _Col_madrak & " as " & _madrak
                Case _Columns_Prs._MahTagrobe
                    Return _Col_MahTagrobe & " as " & _MahTagrobe
                Case _Columns_Prs._mBargharariHoghogh
                    Return _Col_mBargharariHoghogh & " as " & _mBargharariHoghogh
                Case _Columns_Prs._MBorn
                    Return _Col_MBorn & " as " & _MBorn
                Case _Columns_Prs._Mob
                    Return _Col_Mob & " as " & _Mob
                Case _Columns_Prs._Month
                    Return _Col_Month & " as " & _Month
                Case _Columns_Prs._MsBargharari
                    Return _Col_MsBargharari & " as " & _MsBargharari
                Case _Columns_Prs._MSodor
                    Return _Col_MSodor & " as " & _MSodor
                Case _Columns_Prs._Name
                    Return _Col_Name & " as " & _Name
                Case _Columns_Prs._ReshteMadrak
                    Return _Col_ReshteMadrak & " as " & _ReshteMadrak
                Case _Columns_Prs._Nbank
                    Return _Col_Nbank & " as " & _Nbank
                Case _Columns_Prs._NFather
                    Return _Col_NFather & " as " & _NFather
                Case _Columns_Prs._Nshobe
                    Return _Col_Nshobe & " as " & _Nshobe
                Case _Columns_Prs._Post
                    Return _Col_Post & " as " & _Post
                Case _Columns_Prs._Raste
                    Return _Col_Raste & " as " & _Raste
                Case _Columns_Prs._Rotbe
                    ' _Columns_Prs._Rotbe gives "Col152 as RotbeShoghli".
                    Return _Col_Rotbe & " as " & _Rotbe
                Case _Columns_Prs._PerfectTalent
                    Return _Col_PerfectTalent & " as " & _PerfectTalent
                Case _Columns_Prs._RozTagrobe
                    Return _Col_RozTagrobe & " as " & _RozTagrobe
                Case _Columns_Prs._Sabghe
                    Return _Col_Sabghe & " as " & _Sabghe
                Case _Columns_Prs._SalTagrobe
                    Return _Col_SalTagrobe & " as " & _SalTagrobe
                ' The enum member is written _serialSh. VB ignores identifier case, so this refers
                ' to the same member however it is cased, and the alias produced is "serialSh".
                Case _Columns_Prs._serialSh
                    Return _Col_SerialSh & " as " & _SerialSh
                Case _Columns_Prs._SeriHarf
                    Return _Col_SeriHarf & " as " & _SeriHarf
                Case _Columns_Prs._SeriNumber
                    Return _Col_SeriNumber & " as " & _SeriNumber
                Case _Columns_Prs._ShHesab
                    Return _Col_ShHesab & " as " & _ShHesab
                Case _Columns_Prs._SnDaftarKol
                    Return _Col_SnDaftarKol & " as " & _SnDaftarKol
                Case _Columns_Prs._SnForm
                    Return _Col_SnForm & " as " & _SnForm
                Case _Columns_Prs._StateBaz
                    Return _Col_StateBaz & " as " & _StateBaz
                Case _Columns_Prs._Tabaghe
                    Return _Col_Tabaghe & " as " & _Tabaghe
                Case _Columns_Prs._Tedad
                    Return _Col_Tedad & " as " & _Tedad
                Case _Columns_Prs._Tel
                    Return _Col_Tel & " as " & _Tel
                Case _Columns_Prs._TypeEstekhdam
                    Return _Col_TypeEstekhdam & " as " & _TypeEstekhdam
                ' The enum member is spelled _Status_Tahhol_TbPrs. It maps to Col888 with the
                ' alias Status_Taahol.
                Case _Columns_Prs._Status_Tahhol_TbPrs
                    Return _Col_Status_Taahol & " as " & _Status_Taahol
                Case _Columns_Prs._RegionShahrdari_TbPrs
                    Return _Col_RegionShahrdari_TbPrs & " as " & _RegionShahrdari_TbPrs
                Case _Columns_Prs._InsuranceOmr_TbPrs
                    Return _Col_InsuranceOmr_TbPrs & " as " & _InsuranceOmr_TbPrs
                Case _Columns_Prs._StatusWife_TbPrs
                    Return _Col_StatusWife_TbPrs & " as " & _StatusWife_TbPrs
                Case _Columns_Prs._Dt_Ejra
                    Return _Col_Dt_Ejra & " as " & _Dt_Ejra
                Case _Columns_Prs._ChildNo
                    Return _Col_ChildNo & " as " & _ChildNo
                ' Written _rank, which VB resolves regardless of case. The result is "Col1046 as
                ' Rank".
                Case _Columns_Prs._rank
                    Return _Col_Rank & " as " & _Rank
                Case _Columns_Prs._GradeRotbe
                    Return _Col_GradeRotbe & " as " & _GradeRotbe
                ' _ID_TbPost_Prs maps to Col2128 with the alias ID_TbPost.
                Case _Columns_Prs._ID_TbPost_Prs
                    Return _Col_ID_TbPost & " as " & _ID_TbPost
                Case _Columns_Prs._FlgCheck_Id_Mantaghe_TbPrs
                    Return _Col_FlgCheck_Id_Mantaghe_TbPrs & " as " & _FlgCheck_Id_Mantaghe_TbPrs
                Case Else
                    Return Nothing
            End Select
        Else
            ' This branch must list the same cases as the aliased branch above. A case added to
            ' one and not the other changes the result with _Var_Index alone.
            Select Case _Var_Str
                ' Example: with _Var_Index 1, _Columns_Prs._Adress gives just "Col164".
                Case _Columns_Prs._Adress
                    Return _Col_Adress
                Case _Columns_Prs._Bimeh
                    Return _Col_Bimeh
                Case _Columns_Prs._CMeli
                    Return _Col_CMeli
                Case _Columns_Prs._Code
                    Return _Col_Code
                Case _Columns_Prs._Cshobe
                    Return _Col_Cshobe
                Case _Columns_Prs._DtBargharari
                    Return _Col_DtBargharari
                Case _Columns_Prs._dtBazneshastegi
                    Return _Col_dtBazneshastegi
                Case _Columns_Prs._DtBorn
                    Return _Col_DtBorn
                Case _Columns_Prs._dtEstekhdam
                    Return _Col_dtEstekhdam
                Case _Columns_Prs._DtForm
                    Return _Col_DtForm
                Case _Columns_Prs._DtMadrak
                    Return _Col_DtMadrak
                Case _Columns_Prs._DtFot
                    Return _Col_DtFot
                Case _Columns_Prs._TypeSandoughBazneshastegi
                    Return _Col_TypeSandoughBazneshastegi
                Case _Columns_Prs._Family
                    Return _Col_Family
                Case _Columns_Prs._GorohErfaghi
                    Return _Col_GorohErfaghi
                Case _Columns_Prs._GorohTashvighi
                    Return _Col_GorohTashvighi
                Case _Columns_Prs._ID_Mantaghe
                    Return _Col_ID_Mantaghe
                Case _Columns_Prs._Isar
                    Return _Col_Isar
                Case _Columns_Prs._Jensiat
                    Return _Col_Jensiat
                Case _Columns_Prs._kPosti
                    Return _Col_kPosti
                Case _Columns_Prs._madrak
                    Return _Col_madrak
                Case _Columns_Prs._MahTagrobe
                    Return _Col_MahTagrobe
                Case _Columns_Prs._mBargharariHoghogh
                    Return _Col_mBargharariHoghogh
                Case _Columns_Prs._MBorn
                    Return _Col_MBorn
                Case _Columns_Prs._Mob
                    Return _Col_Mob
                Case _Columns_Prs._Month
                    Return _Col_Month
                Case _Columns_Prs._MsBargharari
                    Return _Col_MsBargharari
                Case _Columns_Prs._MSodor
                    Return _Col_MSodor
                Case _Columns_Prs._Name
                    Return _Col_Name
                Case _Columns_Prs._ReshteMadrak
                    Return _Col_ReshteMadrak
                Case _Columns_Prs._Nbank
                    Return _Col_Nbank
                Case _Columns_Prs._NFather
                    Return _Col_NFather
                Case _Columns_Prs._Nshobe
                    Return _Col_Nshobe
                Case _Columns_Prs._Post
                    Return _Col_Post
                Case _Columns_Prs._Raste
                    Return _Col_Raste
                Case _Columns_Prs._Rotbe
                    Return _Col_Rotbe
                Case _Columns_Prs._PerfectTalent
                    Return _Col_PerfectTalent
                Case _Columns_Prs._RozTagrobe
                    Return _Col_RozTagrobe
                Case _Columns_Prs._Sabghe
                    Return _Col_Sabghe
                Case _Columns_Prs._SalTagrobe
                    Return _Col_SalTagrobe
                Case _Columns_Prs._serialSh
                    Return _Col_SerialSh
                Case _Columns_Prs._SeriHarf
                    Return _Col_SeriHarf
                Case _Columns_Prs._SeriNumber
                    Return _Col_SeriNumber
                Case _Columns_Prs._ShHesab
                    Return _Col_ShHesab
                Case _Columns_Prs._SnDaftarKol
                    Return _Col_SnDaftarKol
                Case _Columns_Prs._SnForm
                    Return _Col_SnForm
                Case _Columns_Prs._StateBaz
                    Return _Col_StateBaz
                Case _Columns_Prs._Tabaghe
                    Return _Col_Tabaghe
                Case _Columns_Prs._Tedad
                    Return _Col_Tedad
                Case _Columns_Prs._Tel
                    Return _Col_Tel
                Case _Columns_Prs._TypeEstekhdam
                    Return _Col_TypeEstekhdam
                ' Bare form of the status column: "Col888", with no alias.
                Case _Columns_Prs._Status_Tahhol_TbPrs
                    Return _Col_Status_Taahol
                Case _Columns_Prs._RegionShahrdari_TbPrs
                    Return _Col_RegionShahrdari_TbPrs
                Case _Columns_Prs._InsuranceOmr_TbPrs
                    Return _Col_InsuranceOmr_TbPrs
                Case _Columns_Prs._StatusWife_TbPrs
                    Return _Col_StatusWife_TbPrs
                Case _Columns_Prs._Dt_Ejra
                    Return _Col_Dt_Ejra
                Case _Columns_Prs._ChildNo
                    Return _Col_ChildNo
                Case _Columns_Prs._rank
                    Return _Col_Rank
                Case _Columns_Prs._GradeRotbe
                    Return _Col_GradeRotbe
                Case _Columns_Prs._ID_TbPost_Prs
                    Return _Col_ID_TbPost
                Case _Columns_Prs._FlgCheck_Id_Mantaghe_TbPrs
                    Return _Col_FlgCheck_Id_Mantaghe_TbPrs
                Case Else
                    Return Nothing
            End Select
        End If

    End Function

    ''' <summary>
    ''' Builds the column list of a SELECT on the staff table in one of four forms. The forms are:
    ''' field names; field names through the decrypt wrapper; physical ColNNN names; and ColNNN
    ''' aliased to field names, with or without the wrapper. The event type and status are appended
    ''' as constant columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return, Optional ByVal _Var_Type_Event As _AllTypeHokm = _AllTypeHokm._Test, Optional ByVal _Var_Status As _StateHokm = _StateHokm._None) As String

        ' An unhandled _Type_Value_Return leaves this empty, and only the three appended literal
        ' columns are returned.
        Dim _str As String = String.Empty
        ' Five Case arms fill _str. The Name_Mantaghe, Type_Event and Status columns are added
        ' after the Select whichever arm ran.
        Select Case _Var_Type_Value_Return_Select
            ' These names resolve only against a source that already exposes them. The order
            ' differs from _BuildTable: ID_TbPrs follows TabagheTashvighi here but TypeEstekhdam
            ' there. Rows must therefore be matched to table columns by name, not by position. The
            ' last item has no trailing comma because the literal columns appended after the
            ' Select start with their own separator.
            Case _Type_Value_Return._Select_Header

                ' The list begins "Code,Name,Family,...". Items are joined with bare commas and no
                ' spaces.
                _str += _Code & ","
                _str += _Name & ","
                _str += _Family & ","
                _str += _NFather & ","
                _str += _CMeli & ","
                _str += _ShSh & ","
                _str += _SerialSh & ","
                _str += _DtBorn & ","
                _str += _MSodor & ","
                _str += _Jensiat & ","
                _str += _madrak & ","
                _str += _DtMadrak & ","
                _str += _ReshteMadrak & ","
                _str += _Isar & ","
                _str += _TypeSandoughBazneshastegi & ","
                _str += _dtEstekhdam & ","
                _str += _Raste & ","
                _str += _Post & ","
                ' This writes "RotbeShoghli", the constant's value. The source must expose a
                ' column by that name.
                _str += _Rotbe & ","
                _str += _PerfectTalent & ","
                _str += _Tabaghe & ","
                _str += _Bimeh & ","
                _str += _MsBargharari & ","
                _str += _dtBazneshastegi & ","
                _str += _DtFot & ","
                _str += _DtBargharari & ","
                _str += _mBargharariHoghogh & ","
                _str += _Nbank & ","
                _str += _ShHesab & ","
                _str += _Nshobe & ","
                _str += _Cshobe & ","
                _str += _Adress & ","
                _str += _Tel & ","
                _str += _Mob & ","
                _str += _kPosti & ","
                _str += _ShMostakhdem & ","
                _str += _Sabghe & ","
                _str += _Tedad & ","
                _str += _Month & ","
                _str += _Day & ","
                _str += _SeriHarf & ","
                _str += _SeriNumber & ","
                _str += _StateBaz & ","
                _str += _MBorn & ","
                _str += _TypeEstekhdam & ","
                _str += _SalTagrobe & ","
                _str += _MahTagrobe & ","
                _str += _RozTagrobe & ","
                _str += _SnDaftarKol & ","
                _str += _SnForm & ","
                _str += _DtForm & ","
                ' ID_Mantaghe comes before the three Goroh and Tabaghe fields here, unlike in
                ' _BuildTable.
                _str += _ID_Mantaghe & ","
                _str += _GorohErfaghi & ","
                _str += _GorohTashvighi & ","
                _str += _TabagheTashvighi & ","
                _str += _Id_TbPrs & ","
                _str += _Status_Taahol & ","
                _str += _RegionShahrdari_TbPrs & ","
                _str += _InsuranceOmr_TbPrs & ","
                _str += _StatusWife_TbPrs & ","
                _str += _Dt_Ejra & ","
                _str += _ChildNo & ","
                _str += _Rank & ","
                _str += _GradeRotbe & ","
                ' ID_TbPost is third from last here, although it is ordinal 18 in the DataTable.
                _str += _ID_TbPost & ","
                _str += _DtMoafiatKosor & ","
                ' The list ends with FlgCheck_Id_Mantaghe_TbPrs. ID_TbPrs_Transfer is not selected
                ' here in any region.
                _str += _FlgCheck_Id_Mantaghe_TbPrs
            ' Each field name is passed as both the source and the alias. This variant therefore
            ' reads from a source whose columns are already named by field, not by ColNNN. Every
            ' call passes the same trailing flags; only the source and the alias vary. The order
            ' matches _Select_Header item for item, with ID_TbPrs left plain.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The comma after each wrapper result is added here, not by the wrapper. Every
                ' item in this branch passes the same last four arguments.
                _str += _GetString_DecryptByPassPhrase(_Code, _Code, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Name, _Name, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Family, _Family, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_NFather, _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_CMeli, _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_ShSh, _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_SerialSh, _SerialSh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_DtBorn, _DtBorn, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_MSodor, _MSodor, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Jensiat, _Jensiat, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_madrak, _madrak, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_DtMadrak, _DtMadrak, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_ReshteMadrak, _ReshteMadrak, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Isar, _Isar, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_TypeSandoughBazneshastegi, _TypeSandoughBazneshastegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_dtEstekhdam, _dtEstekhdam, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Raste, _Raste, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Post, _Post, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Rotbe, _Rotbe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_PerfectTalent, _PerfectTalent, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Tabaghe, _Tabaghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Bimeh, _Bimeh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_MsBargharari, _MsBargharari, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_dtBazneshastegi, _dtBazneshastegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_DtFot, _DtFot, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_DtBargharari, _DtBargharari, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_mBargharariHoghogh, _mBargharariHoghogh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Nbank, _Nbank, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_ShHesab, _ShHesab, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Nshobe, _Nshobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Cshobe, _Cshobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Adress, _Adress, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Tel, _Tel, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Mob, _Mob, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_kPosti, _kPosti, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_ShMostakhdem, _ShMostakhdem, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Sabghe, _Sabghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Tedad, _Tedad, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Month, _Month, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Day, _Day, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_SeriHarf, _SeriHarf, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_SeriNumber, _SeriNumber, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_StateBaz, _StateBaz, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_MBorn, _MBorn, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_TypeEstekhdam, _TypeEstekhdam, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_SalTagrobe, _SalTagrobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_MahTagrobe, _MahTagrobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_RozTagrobe, _RozTagrobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_SnDaftarKol, _SnDaftarKol, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_SnForm, _SnForm, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_DtForm, _DtForm, _TypeItem._Select_Hedear, False, "", False) & ","
                ' The same order as the plain header list, with ID_Mantaghe ahead of GorohErfaghi.
                _str += _GetString_DecryptByPassPhrase(_ID_Mantaghe, _ID_Mantaghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_GorohErfaghi, _GorohErfaghi, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_GorohTashvighi, _GorohTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_TabagheTashvighi, _TabagheTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' ID_TbPrs is the one record column not wrapped in _GetString_DecryptByPassPhrase;
                ' it is read as stored. Keep it outside the wrapper when reordering or
                ' regenerating this list.
                _str += _Id_TbPrs & ","
                _str += _GetString_DecryptByPassPhrase(_Status_Taahol, _Status_Taahol, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_RegionShahrdari_TbPrs, _RegionShahrdari_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_InsuranceOmr_TbPrs, _InsuranceOmr_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_StatusWife_TbPrs, _StatusWife_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Dt_Ejra, _Dt_Ejra, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_ChildNo, _ChildNo, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Rank, _Rank, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_GradeRotbe, _GradeRotbe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_ID_TbPost, _ID_TbPost, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_DtMoafiatKosor, _DtMoafiatKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                ' This is the last unconditional item, so it ends without a comma.
                _str += _GetString_DecryptByPassPhrase(_FlgCheck_Id_Mantaghe_TbPrs, _FlgCheck_Id_Mantaghe_TbPrs, _TypeItem._Select_Hedear, False, "", False)

                ' Only these three regions get ID_TbPrs_Transfer, so the width of this variant
                ' depends on _CurrentMantaghe. It is 67 record columns here and 66 elsewhere, plus
                ' the three literal columns in both cases. Code that reads by position, or
                ' combines this list with another query column for column, must allow for both
                ' widths. The comma is prepended because the item before ends without one.
                If _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Or _CurrentMantaghe = _Manategh._Tehran_Ostan_EdarehKol Or _CurrentMantaghe = _Manategh._Test Then
                    ' Source and alias are both ID_TbPrs_Transfer, the same name as the column
                    ' _BuildTable always adds, so this value can be loaded into the table by name.
                    _str += "," & _GetString_DecryptByPassPhrase(_ID_TbPrs_Transfer, _ID_TbPrs_Transfer, _TypeItem._Select_Hedear, False, "", False)
                End If

            ' These are bare ColNNN names with no aliases. The result columns keep their physical
            ' names and will not line up by name with the columns _BuildTable creates.
            Case _Type_Value_Return._Select_Source_Without_Caption
                ' The physical names appear in the same order as the field names of
                ' _Select_Header, for example "Col135,Col136,Col137,...".
                _str += _Col_Code & ","
                _str += _Col_Name & ","
                _str += _Col_Family & ","
                _str += _Col_NFather & ","
                _str += _Col_CMeli & ","
                _str += _Col_ShSh & ","
                _str += _Col_SerialSh & ","
                _str += _Col_DtBorn & ","
                _str += _Col_MSodor & ","
                _str += _Col_Jensiat & ","
                ' Col210 sits eleventh in the list, in madrak's place, although its number is far
                ' from Col144 and Col145 around it.
                _str += _Col_madrak & ","
                _str += _Col_DtMadrak & ","
                _str += _Col_ReshteMadrak & ","
                _str += _Col_Isar & ","
                _str += _Col_TypeSandoughBazneshastegi & ","
                _str += _Col_dtEstekhdam & ","
                _str += _Col_Raste & ","
                _str += _Col_Post & ","
                _str += _Col_Rotbe & ","
                _str += _Col_PerfectTalent & ","
                _str += _Col_Tabaghe & ","
                _str += _Col_Bimeh & ","
                _str += _Col_MsBargharari & ","
                _str += _Col_dtBazneshastegi & ","
                _str += _Col_DtFot & ","
                _str += _Col_DtBargharari & ","
                _str += _Col_mBargharariHoghogh & ","
                _str += _Col_Nbank & ","
                _str += _Col_ShHesab & ","
                _str += _Col_Nshobe & ","
                _str += _Col_Cshobe & ","
                _str += _Col_Adress & ","
                _str += _Col_Tel & ","
                _str += _Col_Mob & ","
                _str += _Col_kPosti & ","
                _str += _Col_ShMostakhdem & ","
                _str += _Col_Sabghe & ","
                _str += _Col_Tedad & ","
                _str += _Col_Month & ","
                _str += _Col_Day & ","
                _str += _Col_SeriHarf & ","
                _str += _Col_SeriNumber & ","
                _str += _Col_StateBaz & ","
                _str += _Col_MBorn & ","
                _str += _Col_TypeEstekhdam & ","
                _str += _Col_SalTagrobe & ","
                _str += _Col_MahTagrobe & ","
                _str += _Col_RozTagrobe & ","
                _str += _Col_SnDaftarKol & ","
                _str += _Col_SnForm & ","
                _str += _Col_DtForm & ","
                _str += _Col_ID_Mantaghe & ","
                _str += _Col_GorohErfaghi & ","
                _str += _Col_GorohTashvighi & ","
                _str += _Col_TabagheTashvighi & ","
                ' Col170 follows TabagheTashvighi's Col828, as ID_TbPrs does in the header list.
                _str += _Col_Id_TbPrs & ","
                _str += _Col_Status_Taahol & ","
                _str += _Col_RegionShahrdari_TbPrs & ","
                _str += _Col_InsuranceOmr_TbPrs & ","
                _str += _Col_StatusWife_TbPrs & ","
                _str += _Col_Dt_Ejra & ","
                _str += _Col_ChildNo & ","
                _str += _Col_Rank & ","
                _str += _Col_GradeRotbe & ","
                _str += _Col_ID_TbPost & ","
                _str += _Col_DtMoafiatKosor & ","
                ' This variant never includes Col935, whatever the current region.
                _str += _Col_FlgCheck_Id_Mantaghe_TbPrs
            ' This is the same 67 columns, in the same order, as _Select_Source_Without_Caption,
            ' each aliased to its field name. ID_TbPrs_Transfer is not included here in any
            ' region.
            Case _Type_Value_Return._Select_Source_By_Caption
                ' The first item reads "Col135 as Code,". Each alias is a constant's value, so
                ' RotbeShoghli and Address appear here rather than the constant names.
                _str += _Col_Code & " as " & _Code & ","
                _str += _Col_Name & " as " & _Name & ","
                _str += _Col_Family & " as " & _Family & ","
                _str += _Col_NFather & " as " & _NFather & ","
                _str += _Col_CMeli & " as " & _CMeli & ","
                _str += _Col_ShSh & " as " & _ShSh & ","
                _str += _Col_SerialSh & " as " & _SerialSh & ","
                _str += _Col_DtBorn & " as " & _DtBorn & ","
                _str += _Col_MSodor & " as " & _MSodor & ","
                _str += _Col_Jensiat & " as " & _Jensiat & ","
                _str += _Col_madrak & " as " & _madrak & ","
                _str += _Col_DtMadrak & " as " & _DtMadrak & ","
                _str += _Col_ReshteMadrak & " as " & _ReshteMadrak & ","
                _str += _Col_Isar & " as " & _Isar & ","
                _str += _Col_TypeSandoughBazneshastegi & " as " & _TypeSandoughBazneshastegi & ","
                _str += _Col_dtEstekhdam & " as " & _dtEstekhdam & ","
                _str += _Col_Raste & " as " & _Raste & ","
                _str += _Col_Post & " as " & _Post & ","
                _str += _Col_Rotbe & " as " & _Rotbe & ","
                _str += _Col_PerfectTalent & " as " & _PerfectTalent & ","
                _str += _Col_Tabaghe & " as " & _Tabaghe & ","
                _str += _Col_Bimeh & " as " & _Bimeh & ","
                _str += _Col_MsBargharari & " as " & _MsBargharari & ","
                _str += _Col_dtBazneshastegi & " as " & _dtBazneshastegi & ","
                _str += _Col_DtFot & " as " & _DtFot & ","
                _str += _Col_DtBargharari & " as " & _DtBargharari & ","
                _str += _Col_mBargharariHoghogh & " as " & _mBargharariHoghogh & ","
                _str += _Col_Nbank & " as " & _Nbank & ","
                _str += _Col_ShHesab & " as " & _ShHesab & ","
                _str += _Col_Nshobe & " as " & _Nshobe & ","
                _str += _Col_Cshobe & " as " & _Cshobe & ","
                _str += _Col_Adress & " as " & _Adress & ","
                _str += _Col_Tel & " as " & _Tel & ","
                _str += _Col_Mob & " as " & _Mob & ","
                _str += _Col_kPosti & " as " & _kPosti & ","
                _str += _Col_ShMostakhdem & " as " & _ShMostakhdem & ","
                _str += _Col_Sabghe & " as " & _Sabghe & ","
                _str += _Col_Tedad & " as " & _Tedad & ","
                _str += _Col_Month & " as " & _Month & ","
                _str += _Col_Day & " as " & _Day & ","
                _str += _Col_SeriHarf & " as " & _SeriHarf & ","
                _str += _Col_SeriNumber & " as " & _SeriNumber & ","
                _str += _Col_StateBaz & " as " & _StateBaz & ","
                _str += _Col_MBorn & " as " & _MBorn & ","
                _str += _Col_TypeEstekhdam & " as " & _TypeEstekhdam & ","
                _str += _Col_SalTagrobe & " as " & _SalTagrobe & ","
                _str += _Col_MahTagrobe & " as " & _MahTagrobe & ","
                _str += _Col_RozTagrobe & " as " & _RozTagrobe & ","
                _str += _Col_SnDaftarKol & " as " & _SnDaftarKol & ","
                _str += _Col_SnForm & " as " & _SnForm & ","
                _str += _Col_DtForm & " as " & _DtForm & ","
                _str += _Col_ID_Mantaghe & " as " & _ID_Mantaghe & ","
                _str += _Col_GorohErfaghi & " as " & _GorohErfaghi & ","
                _str += _Col_GorohTashvighi & " as " & _GorohTashvighi & ","
                _str += _Col_TabagheTashvighi & " as " & _TabagheTashvighi & ","
                ' "Col170 as ID_TbPrs", with no wrapper, as in every variant.
                _str += _Col_Id_TbPrs & " as " & _Id_TbPrs & ","
                _str += _Col_Status_Taahol & " as " & _Status_Taahol & ","
                _str += _Col_RegionShahrdari_TbPrs & " as " & _RegionShahrdari_TbPrs & ","
                _str += _Col_InsuranceOmr_TbPrs & " as " & _InsuranceOmr_TbPrs & ","
                _str += _Col_StatusWife_TbPrs & " as " & _StatusWife_TbPrs & ","
                _str += _Col_Dt_Ejra & " as " & _Dt_Ejra & ","
                _str += _Col_ChildNo & " as " & _ChildNo & ","
                _str += _Col_Rank & " as " & _Rank & ","
                _str += _Col_GradeRotbe & " as " & _GradeRotbe & ","
                _str += _Col_ID_TbPost & " as " & _ID_TbPost & ","
                _str += _Col_DtMoafiatKosor & " as " & _DtMoafiatKosor & ","
                ' This is the last item and the fixed width of this variant. The result always
                ' carries exactly these aliased columns before the three literal ones.
                _str += _Col_FlgCheck_Id_Mantaghe_TbPrs & " as " & _FlgCheck_Id_Mantaghe_TbPrs
            ' Here the ColNNN column is the source and the field name the alias. The result
            ' columns therefore carry the same names as _BuildTable and the header variants, and
            ' can be loaded into this table by name.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' Here the first argument is the physical name and the second the alias, for
                ' example Col135 and Code. In the header variant both arguments are Code.
                _str += _GetString_DecryptByPassPhrase(_Col_Code, _Code, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Name, _Name, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Family, _Family, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_NFather, _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_CMeli, _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_ShSh, _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_SerialSh, _SerialSh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_DtBorn, _DtBorn, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_MSodor, _MSodor, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Jensiat, _Jensiat, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_madrak, _madrak, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_DtMadrak, _DtMadrak, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_ReshteMadrak, _ReshteMadrak, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Isar, _Isar, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_TypeSandoughBazneshastegi, _TypeSandoughBazneshastegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_dtEstekhdam, _dtEstekhdam, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Raste, _Raste, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Post, _Post, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Rotbe, _Rotbe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_PerfectTalent, _PerfectTalent, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Tabaghe, _Tabaghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Bimeh, _Bimeh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_MsBargharari, _MsBargharari, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_dtBazneshastegi, _dtBazneshastegi, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_DtFot, _DtFot, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_DtBargharari, _DtBargharari, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_mBargharariHoghogh, _mBargharariHoghogh, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Nbank, _Nbank, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_ShHesab, _ShHesab, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Nshobe, _Nshobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Cshobe, _Cshobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Adress, _Adress, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Tel, _Tel, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Mob, _Mob, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_kPosti, _kPosti, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_ShMostakhdem, _ShMostakhdem, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Sabghe, _Sabghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Tedad, _Tedad, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Month, _Month, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Day, _Day, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_SeriHarf, _SeriHarf, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_SeriNumber, _SeriNumber, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_StateBaz, _StateBaz, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_MBorn, _MBorn, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_TypeEstekhdam, _TypeEstekhdam, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_SalTagrobe, _SalTagrobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_MahTagrobe, _MahTagrobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_RozTagrobe, _RozTagrobe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_SnDaftarKol, _SnDaftarKol, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_SnForm, _SnForm, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_DtForm, _DtForm, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_ID_Mantaghe, _ID_Mantaghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_GorohErfaghi, _GorohErfaghi, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_GorohTashvighi, _GorohTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' The last wrapped item before ID_TbPrs. Its alias is TabagheTashvighi.
                _str += _GetString_DecryptByPassPhrase(_Col_TabagheTashvighi, _TabagheTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","
                ' ID_TbPrs again stays outside the decrypt wrapper. The alias is written here
                ' because no wrapper call supplies it.
                _str += _Col_Id_TbPrs & " as " & _Id_TbPrs & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Status_Taahol, _Status_Taahol, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_RegionShahrdari_TbPrs, _RegionShahrdari_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_InsuranceOmr_TbPrs, _InsuranceOmr_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_StatusWife_TbPrs, _StatusWife_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Dt_Ejra, _Dt_Ejra, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_ChildNo, _ChildNo, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_Rank, _Rank, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_GradeRotbe, _GradeRotbe, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_ID_TbPost, _ID_TbPost, _TypeItem._Select_Hedear, False, "", False) & ","
                _str += _GetString_DecryptByPassPhrase(_Col_DtMoafiatKosor, _DtMoafiatKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                ' The last unconditional item, ending without a comma, like the header variant's
                ' list.
                _str += _GetString_DecryptByPassPhrase(_Col_FlgCheck_Id_Mantaghe_TbPrs, _FlgCheck_Id_Mantaghe_TbPrs, _TypeItem._Select_Hedear, False, "", False)

                ' Same region rule as in the header variant: the transfer column appears only for
                ' these three regions, so the width changes with _CurrentMantaghe.
                If _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Or _CurrentMantaghe = _Manategh._Tehran_Ostan_EdarehKol Or _CurrentMantaghe = _Manategh._Test Then
                    ' Wraps Col935 under the alias ID_TbPrs_Transfer. It is added only when the
                    ' region test above passes.
                    _str += "," & _GetString_DecryptByPassPhrase(_Col_ID_TbPrs_Transfer, _ID_TbPrs_Transfer, _TypeItem._Select_Hedear, False, "", False)
                End If
        End Select
        ' Every variant ends with three literal columns. Name_Mantaghe is written as an N'...'
        ' literal, so SQL Server receives the Persian text as Unicode. For a current region above
        ' 1100 and up to 1119 (1100 itself is excluded, 1119 is included), the name from
        ' GetString_Manategh has its regional prefix and city suffix cut away. Region
        ' _Tehran_Shahr_EdarehKol gets its own fixed caption, and every other region gets a
        ' generic one. IIf is an ordinary function that evaluates all its arguments, so
        ' GetString_Manategh runs for every region, not only for 1101 to 1119. These columns are
        ' appended whatever the variant was. If the variant matched no Case, _str is still empty
        ' here and the result starts with the " , " separator.
        _str += " , N'" + IIf(_CurrentMantaghe > 1100 And _CurrentMantaghe <= 1119, GetString_Manategh(_CurrentMantaghe).Replace("مدیریت آموزش و پرورش منطقه ", "").Replace(" شهر تهران", ""), IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_EdarehKol, "اداره کل شهر تهران", "اداره کل")) + "' as Name_Mantaghe"
        ' CStr on an enum yields its numeric value, so Type_Event and Status reach the query as
        ' integer constants. Left at their defaults they carry _AllTypeHokm._Test and
        ' _StateHokm._None.
        _str += " , " & CStr(_Var_Type_Event) & " as Type_Event"
        ' Example: if _Var_Status holds a member whose value is 3, this appends " , 3 as Status".
        ' None of Name_Mantaghe, Type_Event or Status is a column of the table _BuildTable
        ' creates.
        _str += " , " & CStr(_Var_Status) & " as Status"
        ' The result has no SELECT keyword and no FROM clause. For _Select_Source_By_Caption with
        ' default arguments it reads "Col135 as Code,...,Col2292 as FlgCheck_Id_Mantaghe_TbPrs ,
        ' N'...' as Name_Mantaghe , n as Type_Event , m as Status", where n and m are the numeric
        ' values of the two enum arguments.
        Return _str
    End Function

End Class
