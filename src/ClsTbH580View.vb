' Defines the in-memory shape, the SQL select list and a plain value holder for one record kind
' whose main columns come from Tb69, joined with Tb22 and Tb102. The constructor builds a
' DataTable whose string column names come from the Public constants. _GetSqlCommand returns only
' the comma-separated select items, so the caller must supply SELECT, FROM and the joins that bind
' the Tb69, Tb22 and Tb102 prefixes. One branch aliases numbered physical columns back to the
' constant names through _GetString_DecryptByPassPhrase, and the other selects columns already
' named that way. InfoTable carries one record's values with typed defaults, and the Selection
' enum labels a record's selection state.
Imports System.Data.SqlClient


''' <summary>
''' The table is an untyped DataTable, so every column added here holds strings, and converting to
''' numbers or enum values is up to the code that reads rows, for example into InfoTable.
''' </summary>
Public Class ClsTbH580View
    Inherits DataTable

    ''' <summary>
    ''' This value is both the DataTable's TableName and the table prefix used in _GetSqlCommand, so
    ''' changing it here does not rename the Tb69 prefix written out in the SQL text.
    ''' </summary>
    Public Const _TablesName As String = "Tb69"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_Log_TbH580 As String = "ID_Log_TbH580"
    ''' <summary>
    ''' Each constant below is used as a column name in _BuildTable and as a select alias in
    ''' _GetSqlCommand, so renaming a value changes both the in-memory column and the SQL alias
    ''' together.
    ''' </summary>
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
    ''' The string value, not the constant's name, is what appears in the table and the SQL, so this
    ''' column is named RotbeShoghli.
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
    ''' The column name is spelled Address even though the constant is spelled _Adress.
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
    ''' <summary>
    ''' In the plain branch, an item such as Tb69.TypeEstekhdam is selected directly, so this value
    ''' must equal the physical column name in Tb69 for that branch to work.
    ''' </summary>
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    ''' <summary>
    ''' The underscore in the value means the column is Sn_Form, not SnForm, and the same holds for
    ''' Dt_Form on the next line.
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
    ''' The value drops the Sabeghe prefix, so the column and alias are Modiriat_TbH580.
    ''' </summary>
    Public Const _SabegheModiriat_TbH580 As String = "Modiriat_TbH580"
    Public Const _Ave_TbH580 As String = "Ave_TbH580"
    Public Const _Hogh_TbH580 As String = "Hogh_TbH580"
    Public Const _Serial_TbH580 As String = "Serial_TbH580"
    Public Const _Calculated_Parameter_TbH580 As String = "Calculated_Parameter_TbH580"
    Public Const _Current_Parameter_TbH580 As String = "Current_Parameter_TbH580"
    ''' <summary>
    ''' Unlike most constants, both branches read this value from Tb22 rather than Tb69.
    ''' </summary>
    Public Const _Code As String = "Code"

    ''' <summary>
    ''' Every instance is fully built on construction, so callers get the named columns without a
    ''' separate setup call.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Adds every column by name only, which makes each one a String column. Because New already
    ''' calls this, calling it a second time on the same instance tries to add names that already
    ''' exist, and DataColumnCollection throws a DuplicateNameException.
    ''' </summary>
    Public Sub _BuildTable()

        ' Setting TableName lets the table be found by the name Tb69, for example inside a
        ' DataSet.
        TableName = _TablesName

        ' Status_TbH580 is added first, so it sits at index 0, and the column order here does not
        ' follow the select order of _GetSqlCommand.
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
        ' ID_TbPrs is added here, between the Tb69 columns, even though its value comes from Tb22.
        Columns.Add(_ID_TbPrs)
        Columns.Add(_SnForm)
        Columns.Add(_DtForm)
        Columns.Add(_GorohErfaghi)
        Columns.Add(_GorohTashvighi)
        Columns.Add(_ID_Mantaghe)
        Columns.Add(_ID_Mantaghe_Sodor)
        Columns.Add(_SnDaftarKol)

        ' This group holds the columns with the _TbH580 suffix plus Code, all taken from Tb69
        ' except Code.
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

        ' These five columns come last by index, although the SQL selects ChildNo, Rank and
        ' GradeRotbe earlier than the Calrorio and Tb22 items.
        Columns.Add(_dtBazneshastegi)
        Columns.Add(_DtFot)
        Columns.Add(_ChildNo)
        Columns.Add(_Rank)
        Columns.Add(_GradeRotbe)

    End Sub

    ''' <summary>
    ''' Builds and returns only the select-item list, with no SELECT keyword, FROM clause or
    ''' trailing comma, so it can be placed straight after SELECT. _Decrypt defaults to True, and
    ''' passing False forces the plain branch even on database kinds that would otherwise use the
    ''' decrypting form.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal _Decrypt As Boolean = True) As String

        ' The text starts empty and each step appends one item followed by a comma, except the
        ' final item in each branch.
        Dim _CmdTxt As String = String.Empty

        ' The decrypting form is used only when _Current_DataBase is Network or Local_SqlExperss
        ' and _Decrypt is True. For example, Network with _Decrypt False, or any other database
        ' kind with _Decrypt True, both take the plain branch.
        If (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) And _Decrypt Then

            ' The key columns Tb69.Col744 and Tb22.Col170, and later Tb102.Col2070, are selected
            ' raw with an alias instead of going through _GetString_DecryptByPassPhrase.
            _CmdTxt &= "Tb69.Col744" & " as " & _ID_TbH580 & ","
            _CmdTxt &= "Tb22.Col170" & " as " & _ID_TbPrs & ","

            ' Each call gets the physical column as its first argument and the result alias as its
            ' second, and the returned text is appended as one select item, so the result set
            ' still carries the constant names, such as ID_Log_TbH580, in this branch.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col745", _ID_Log_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col747", _DtRegister_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col794", _TabagheTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col797", _User_Modified, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col798", _Status_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","

            ' SnDaftarKol is read from Tb22 here, and the plain branch also reads it from Tb22.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb22.Col454", _SnDaftarKol, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col748", _Name, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col749", _Family, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col750", _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col751", _CMeli, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col752", _ShSh, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col753", _serialSh, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col754", _DtBorn, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col755", _MSodor, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col756", _Jensiat, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col757", _madrak, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col758", _DtMadrak, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col759", _ReshteMadrak, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col760", _Isar, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col761", _TypeSandoughBazneshastegi, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col762", _dtEstekhdam, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col763", _Raste, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col764", _Post, _TypeItem._Select_Hedear, False, "", False) & ","
            ' ID_TbPost comes from the column text Tb69.Co2128 and is aliased to ID_TbPost.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Co2128", _ID_TbPost, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col765", _Rotbe, _TypeItem._Select_Hedear, False, "", False) & ","
            ' Column numbers are not in alias order, for example Col2131 for PerfectTalent between
            ' Col765 and Col766, so each pairing has to be checked one by one rather than by
            ' sequence.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2131", _PerfectTalent, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col766", _Tabaghe, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col767", _Bimeh, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col768", _MsBargharari, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col769", _dtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col770", _DtBargharari, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col771", _mBargharariHoghogh, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col772", _Nbank, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col773", _ShHesab, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col774", _Nshobe, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col775", _Cshobe, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col776", _Adress, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col777", _Tel, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col778", _Mob, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col779", _kPosti, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col780", _ShMostakhdem, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col781", _Sabghe, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col782", _Tedad, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col783", _Month, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col784", _Day, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col785", _SeriHarf, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col786", _SeriNumber, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col788", _MBorn, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col789", _TypeEstekhdam, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col790", _SnForm, _TypeItem._Select_Hedear, False, "", False) & ","


            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col791", _DtForm, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col795", _ID_Mantaghe, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2157", _ID_Mantaghe_Sodor, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col793", _GorohErfaghi, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col792", _GorohTashvighi, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col799", _Type_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col812", _TimeRegister_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col819", _Sal_Tajil_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col820", _Mah_Tajil_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col821", _Roz_Tajil_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col822", _SabegheModiriat_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col823", _Ave_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col824", _Hogh_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col825", _Serial_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","

            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col936", _Calculated_Parameter_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col937", _Current_Parameter_TbH580, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col967", _ChildNo, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col1044", _Rank, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col1043", _GradeRotbe, _TypeItem._Select_Hedear, False, "", False) & ","


            ' The Calrorio aliases are literal strings rather than class constants, and unlike the
            ' plain branch, these items are not wrapped in coalesce, so a null column is not
            ' turned into -1 by this text.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2116", "CodeDastgah_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2119", "CodeMadrak_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2118", "CodeMSodor_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2115", "CodePost_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2120", "CodeReshtehMadrak_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb69.Col2117", "CodeShahresatanMahalKhedmat_Calrorio", _TypeItem._Select_Hedear, False, "", False) & ","


            ' From here the select list switches to Tb22 columns, aliased to Code and four literal
            ' names that the plain branch selects under the same names.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb22.Col135", _Code, _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb22.Col888", "Status_Taahol", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb22.Col891", "StatusWife_TbPrs", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb22.Col890", "InsuranceOmr_TbPrs", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb22.Col889", "RegionShahrdari_TbPrs", _TypeItem._Select_Hedear, False, "", False) & ","


            ' Tb102 supplies the five TbXPost items, and only ID_TbXPost skips the decrypt
            ' wrapper.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb102.Col2071", "Code_TbXPost", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= "Tb102.Col2070" & " as " & "ID_TbXPost" & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb102.Col2073", "Index_TbXPost", _TypeItem._Select_Hedear, False, "", False) & ","
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb102.Col2074", "Rasteh_TbXPost", _TypeItem._Select_Hedear, False, "", False) & ","
            ' This is the last item of the decrypting branch, so it has no trailing comma, and any
            ' item appended after it must add a comma first.
            _CmdTxt &= _GetString_DecryptByPassPhrase("Tb102.Col2072", "Text_TbXPost", _TypeItem._Select_Hedear, False, "", False)

        Else

            ' In this branch, the physical column name equals the constant's value, so an item
            ' like Tb69.ID_TbH580 needs no alias to come back under the right name.
            _CmdTxt &= "Tb69." & ClsTbH580View._ID_TbH580 & ","
            ' ID_TbPrs is aliased explicitly even though it already has the same name, and the
            ' result is the same column name as in the decrypting branch.
            _CmdTxt &= "Tb22." & ClsTbH580View._ID_TbPrs & " as " & ClsTbH580View._ID_TbPrs & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._ID_Log_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._DtRegister_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._TabagheTashvighi & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._User_Modified & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Status_TbH580 & ","
            ' SnDaftarKol comes from Tb22 in both branches.
            _CmdTxt &= "Tb22." & ClsTbH580View._SnDaftarKol & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Name & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Family & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._NFather & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._CMeli & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._ShSh & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._serialSh & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._DtBorn & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._MSodor & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Jensiat & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._madrak & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._DtMadrak & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._ReshteMadrak & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Isar & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._TypeSandoughBazneshastegi & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._dtEstekhdam & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Raste & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Post & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._ID_TbPost & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Rotbe & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._PerfectTalent & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Tabaghe & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Bimeh & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._MsBargharari & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._dtEjra & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._DtBargharari & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._mBargharariHoghogh & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Nbank & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._ShHesab & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Nshobe & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Cshobe & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Adress & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Tel & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Mob & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._kPosti & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._ShMostakhdem & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Sabghe & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Tedad & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Month & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Day & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._SeriHarf & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._SeriNumber & ","
            ' StateBaz is selected only in this branch and has no class constant, so a result from
            ' the decrypting branch has no StateBaz column, while InfoTable still has a _StateBaz
            ' field.
            _CmdTxt &= "Tb22.StateBaz,"
            _CmdTxt &= "Tb69." & ClsTbH580View._MBorn & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._TypeEstekhdam & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._SnForm & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._DtForm & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._ID_Mantaghe & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._ID_Mantaghe_Sodor & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._GorohErfaghi & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._GorohTashvighi & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Type_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._TimeRegister_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Sal_Tajil_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Mah_Tajil_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Roz_Tajil_TbH580 & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._SabegheModiriat_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Ave_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Hogh_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Serial_TbH580 & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._Calculated_Parameter_TbH580 & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._Current_Parameter_TbH580 & ","

            _CmdTxt &= "Tb69." & ClsTbH580View._ChildNo & ","
            ' A null Rank is returned as 0, which matches InfoTable's _Rank default. For example,
            ' a Tb69 row with Rank NULL yields 0, not DBNull, in this branch only, because the
            ' decrypting branch applies no such default.
            _CmdTxt &= "coalesce(Tb69." & ClsTbH580View._Rank & ",0) as " & ClsTbH580View._Rank & ","
            _CmdTxt &= "Tb69." & ClsTbH580View._GradeRotbe & ","

            ' Null codes are returned as -1, matching the -1 defaults of the _Calrorio fields in
            ' InfoTable. For example, a row with no CodePost_Calrorio yields -1, not DBNull. These
            ' defaults are applied only in this branch.
            _CmdTxt &= "coalesce(Tb69.CodeDastgah_Calrorio,-1) as CodeDastgah_Calrorio,"
            _CmdTxt &= "coalesce(Tb69.CodeMadrak_Calrorio,-1) as CodeMadrak_Calrorio,"
            _CmdTxt &= "coalesce(Tb69.CodeMSodor_Calrorio,-1) as CodeMSodor_Calrorio,"

            _CmdTxt &= "coalesce(Tb69.CodePost_Calrorio,-1) as CodePost_Calrorio,"

            _CmdTxt &= "coalesce(Tb69.CodeReshtehMadrak_Calrorio,-1) as CodeReshtehMadrak_Calrorio,"
            _CmdTxt &= "coalesce(Tb69.CodeShahresatanMahalKhedmat_Calrorio,-1) as CodeShahresatanMahalKhedmat_Calrorio,"

            ' These Tb22 items come back under the same names that the decrypting branch gives
            ' them as aliases.
            _CmdTxt &= "Tb22.Code,"
            _CmdTxt &= "Tb22.Status_Taahol,"
            _CmdTxt &= "Tb22.StatusWife_TbPrs,"
            _CmdTxt &= "Tb22.InsuranceOmr_TbPrs,"
            _CmdTxt &= "Tb22.RegionShahrdari_TbPrs,"

            ' These Tb102 items use the same names as the decrypting branch's aliases.
            _CmdTxt &= "Tb102.Code_TbXPost,"
            _CmdTxt &= "Tb102.ID_TbXPost,"
            _CmdTxt &= "Tb102.Index_TbXPost,"
            _CmdTxt &= "Tb102.Rasteh_TbXPost,"
            ' This is the final item of the plain branch, so it has no trailing comma.
            _CmdTxt &= "Tb102.Text_TbXPost"

        End If


        ' Both branches return an item list that ends without a comma, and it is never empty
        ' because each branch always appends its fixed items.
        Return _CmdTxt
    End Function

    ''' <summary>
    ''' Holds one record's values as typed public fields with defaults, so a field that is never
    ''' assigned keeps its default, for example 0 for numbers, an empty string for text and -1 for
    ''' the Calrorio codes.
    ''' </summary>
    Public Class InfoTable

        ''' <summary>
        ''' IDs default to 0, so a fresh InfoTable with _ID_TbH580 = 0 carries no database ID of its
        ''' own.
        ''' </summary>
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
        ''' <summary>
        ''' _madrak is an Integer here, while the DataTable column is a string, so code moving
        ''' values between them has to convert.
        ''' </summary>
        Public _madrak As Integer = 0
        Public _DtMadrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Isar As Integer = 0
        ''' <summary>
        ''' The default 0 matches the coalesce(Rank, 0) in the plain select branch.
        ''' </summary>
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
        ''' <summary>
        ''' The lower-case name _tedad differs in case from the constant _Tedad, which Visual Basic
        ''' treats as the same identifier, and this field is a String, unlike _Sabghe and _Month.
        ''' </summary>
        Public _tedad As String = String.Empty
        ''' <summary>
        ''' The field is a String initialised from the number 0, so under Visual Basic conversion
        ''' rules its starting value is the text "0", not an empty string.
        ''' </summary>
        Public _ID_TbPrs As String = 0
        Public _Month As Long = 0
        Public _Day As Long = 0
        Public _SeriHarf As String = String.Empty
        Public _SeriNumber As String = String.Empty
        ''' <summary>
        ''' StateBaz has a field here but no constant or DataTable column, and only the plain select
        ''' branch returns it.
        ''' </summary>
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
        ''' The status starts as _StateHokm._None, and _Update_Status_TbH580 below separately
        ''' records whether it was changed.
        ''' </summary>
        Public _Status_TbH580 As _StateHokm = _StateHokm._None
        ''' <summary>
        ''' Assigning 0 sets the enum to whichever _TypeBazneshastegi member has value 0.
        ''' </summary>
        Public _Type_TbH580 As _TypeBazneshastegi = 0
        Public _TimeRegister_TbH580 As String = String.Empty
        Public _Sal_Tajil_TbH580 As Integer = 0
        Public _Mah_Tajil_TbH580 As Integer = 0
        Public _Roz_Tajil_TbH580 As Integer = 0
        Public _SabegheModiriat_TbH580 As Integer = 0
        Public _Ave_TbH580 As Long = 0
        ''' <summary>
        ''' The lower-case _hogh_TbH580 is the same identifier as _Hogh_TbH580 in Visual Basic,
        ''' since names are case-insensitive.
        ''' </summary>
        Public _hogh_TbH580 As Long = 0

        Public _ChildNo As Long = 0

        Public _Code As String = String.Empty
        Public _Calculated_Parameter_TbH580 As String = String.Empty
        Public _Current_Parameter_TbH580 As String = String.Empty
        Public _GradeRotbe As Long = 0

        ''' <summary>
        ''' With no initializer, _Selection starts at Selection.None, whose value is 0.
        ''' </summary>
        Public _Selection As Selection
        ''' <summary>
        ''' The six Calrorio codes default to -1, the same value the plain select branch substitutes
        ''' for nulls, so "no code" reads as -1 whether the record came from the database or was
        ''' never filled.
        ''' </summary>
        Public _CodePost_Calrorio As Long = -1
        Public _CodeDastgah_Calrorio As Long = -1
        Public _CodeShahresatanMahalKhedmat_Calrorio As Long = -1
        Public _CodeMSodor_Calrorio As Long = -1
        Public _CodeMadrak_Calrorio As Long = -1
        Public _CodeReshtehMadrak_Calrorio As Long = -1
        ''' <summary>
        ''' Unlike the code fields above, _Registered_Calrorio starts at 0 and has no matching item
        ''' in the select list.
        ''' </summary>
        Public _Registered_Calrorio As Long = 0
        ''' <summary>
        ''' Without an initializer, this takes the value 0 of the ClsPrintAllFormView._Selected
        ''' enum.
        ''' </summary>
        Public _Type_Selected As ClsPrintAllFormView._Selected
        ''' <summary>
        ''' _Start and _End have no initializer, so both are Nothing until assigned, unlike the
        ''' other string fields, which start empty.
        ''' </summary>
        Public _Start As String
        Public _End As String
        ''' <summary>
        ''' Both update flags start at _Updated._No, so a record counts as unchanged until code sets
        ''' them.
        ''' </summary>
        Public _Update_Status_TbH580 As _Updated = _Updated._No
        Public _Update_ChildNo As _Updated = _Updated._No
    End Class

    ''' <summary>
    ''' The values run from 0 to 4, and None = 0 is what an InfoTable's _Selection holds until it is
    ''' set.
    ''' </summary>
    Public Enum Selection
        None = 0
        Logged = 1
        NotLogged = 2
        Sorted = 3
        UpSerial = 4
    End Enum

End Class
