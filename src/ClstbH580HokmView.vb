' Defines a DataTable subclass whose string-typed columns are named by the public constants. It
' also supplies a shared function that returns a SELECT-list fragment for a chosen source, and a
' nested class that holds one record's values as typed fields. A caller builds a
' ClsstbH580HokmView-style table with New, which creates the schema at once. It then places the
' text from _GetSqlCommand between its own SELECT and FROM, where the aliases Tb22, Tb69, Tb21 and
' TbDetailHokm580View must be defined. The fragment's output names are chosen to line up with the
' constant values. The fragment depends on three pieces of global state read at call time:
' ClsGlobal._InputDataTwo, ClsGlobal._Current_DataBase and ClsDataBase._Keys. The same argument
' can therefore yield different SQL from one call to the next.
Imports System.Data.SqlClient
Imports Janus.Data
''' <summary>
''' Instances are ready to receive rows as soon as they are constructed, because New runs
''' _BuildTable. TableName is taken from _TablesName, which equals the class name.
''' </summary>
Public Class ClstbH580HokmView
    Inherits DataTable
    ''' <summary>
    ''' Assigned to TableName in _BuildTable, so any code that looks this table up by name inside a
    ''' DataSet must use this exact text.
    ''' </summary>
    Public Const _TablesName As String = "ClstbH580HokmView"

    ''' <summary>
    ''' Each constant's value, not its VB name, is the column name or SQL alias that matters, and
    ''' the two sometimes differ. For example, _Rotbe holds "RotbeShoghli", _Adress holds "Address"
    ''' and _SnForm holds "Sn_Form". Code that matches columns must use the constant rather than
    ''' retyping its name.
    ''' </summary>
    Public Const _ID_TbH580 As String = "ID_TbH580"
    ''' <summary>
    ''' _ID_Log_TbH580, _ID_TbPrs, _DtRegister_TbH580, _TabagheTashvighi and _User_Modified get no
    ''' column in _BuildTable and are not selected by any fragment. They have matching fields only
    ''' in infoTable.
    ''' </summary>
    Public Const _ID_Log_TbH580 As String = "ID_Log_TbH580"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _DtRegister_TbH580 As String = "DtRegister_TbH580"
    Public Const _TabagheTashvighi As String = "TabagheTashvighi"
    Public Const _User_Modified As String = "User_Modified"

    ''' <summary>
    ''' _Type_TbH580 is added as a column and selected from Tb69 in case 0. In infoTable, the field
    ''' of the same name is typed ClsGlobal._TypeBazneshastegi rather than String.
    ''' </summary>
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
    ''' The value "RotbeShoghli" matches Tb69.RotbeShoghli in case 0 and the alias given to
    ''' Tb21.Col115 in cases 1397 and 1398. The rank read from Tb21 or the view in case 0 is renamed
    ''' to RotbeHokm instead.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _GradeRotbe As String = "GradeRotbe"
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
    ''' The name is spelled _Adress, but the value is "Address", which is what Tb69.Address produces
    ''' in case 0.
    ''' </summary>
    Public Const _Adress As String = "Address"
    Public Const _Tel As String = "Tel"
    Public Const _Mob As String = "Mob"
    Public Const _kPosti As String = "kPosti"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _Sabghe As String = "Sabghe"
    Public Const _Tedad As String = "Tedad"
    ''' <summary>
    ''' _Month and _Day are neither columns nor selected. Only infoTable carries them, as Long
    ''' fields.
    ''' </summary>
    Public Const _Month As String = "Month"
    Public Const _Day As String = "Day"
    Public Const _SeriHarf As String = "SeriHarf"
    Public Const _SeriNumber As String = "SeriNumber"
    ''' <summary>
    ''' The value is "Mborn", the same spelling Tb69.Mborn produces. DataTable column lookup by name
    ''' ignores case when the name is unambiguous.
    ''' </summary>
    Public Const _MBorn As String = "Mborn"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    ''' <summary>
    ''' The underscores in "Sn_Form" and "Dt_Form" match the Tb69 column names selected in case 0,
    ''' even though the constant names have no underscore.
    ''' </summary>
    Public Const _SnForm As String = "Sn_Form"
    Public Const _DtForm As String = "Dt_Form"
    Public Const _dtBazneshastegi As String = "dtBazneshastegi"
    Public Const _DtFot As String = "DtFot"
    Public Const _GorohTashvighi As String = "GorohTashvighi"
    Public Const _GorohErfaghi As String = "GorohErfaghi"
    ''' <summary>
    ''' _ID_Mantaghe and _ID_Mantaghe_Sodor are not added as columns and not selected. infoTable
    ''' holds them as Long.
    ''' </summary>
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _ID_Mantaghe_Sodor As String = "ID_Mantaghe_Sodor"
    Public Const _SnDaftarKol As String = "SnDaftarKol"

    Public Const _Status_TbH580 As String = "Status_TbH580"
    Public Const _TimeRegister_TbH580 As String = "TimeRegister_TbH580"
    Public Const _Sal_Tajil_TbH580 As String = "Sal_Tajil_TbH580"
    Public Const _Mah_Tajil_TbH580 As String = "Mah_Tajil_TbH580"
    Public Const _Roz_Tajil_TbH580 As String = "Roz_Tajil_TbH580"
    ''' <summary>
    ''' The value "Modiriat_TbH580" differs from the constant name. No column or select item uses
    ''' it.
    ''' </summary>
    Public Const _SabegheModiriat_TbH580 As String = "Modiriat_TbH580"
    Public Const _Ave_TbH580 As String = "Ave_TbH580"
    Public Const _Hogh_TbH580 As String = "Hogh_TbH580"
    Public Const _Serial_TbH580 As String = "Serial_TbH580"
    ''' <summary>
    ''' _Calculated_Parameter_TbH580 and _Current_Parameter_TbH580 are both added as columns and
    ''' selected from Tb69 in case 0. infoTable keeps them as strings that start empty.
    ''' </summary>
    Public Const _Calculated_Parameter_TbH580 As String = "Calculated_Parameter_TbH580"
    Public Const _Current_Parameter_TbH580 As String = "Current_Parameter_TbH580"

    ''' <summary>
    ''' Case 0 selects Tb69.ChildNo, but _BuildTable adds no ChildNo column, so the value has no
    ''' column of that name in this table.
    ''' </summary>
    Public Const _ChildNo As String = "ChildNo"

    Public Const _Code As String = "Code"
    ''' <summary>
    ''' The value "Dtstart" is the output name in every fragment: it is the unaliased Tb21.Dtstart,
    ''' or the alias given to the view column or to Tb21.Col111.
    ''' </summary>
    Public Const _DtStart As String = "Dtstart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Per As String = "Per"
    Public Const _TabagheHokm As String = "TabagheHokm"
    Public Const _RotbeHokm As String = "RotbeHokm"
    Public Const _PerfectTalentHokm As String = "PerfectTalentHokm"
    Public Const _PostHokm As String = "PostHokm"
    ''' <summary>
    ''' The alias "Id_TbPostHokm" is produced only by the Tb21 branch of case 0, and _BuildTable
    ''' creates no column for it.
    ''' </summary>
    Public Const _ID_TbPostHokm As String = "Id_TbPostHokm"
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
    ''' _Id_TbHokm, _Sal, _Status and _Type have no fragment source. _Sal is still added as a column
    ''' and stays empty unless something else fills it.
    ''' </summary>
    Public Const _Id_TbHokm As String = "Id_TbHokm"
    Public Const _Sal As String = "Sal"
    Public Const _Status As String = "Status"
    Public Const _Type As String = "Type"
    ''' <summary>
    ''' The value is "RotbeHerfei", the unsuffixed alias, not the RotbeHerfei_Hokm alias that the
    ''' fragments also produce.
    ''' </summary>
    Public Const _RotbeHerfeiHokm As String = "RotbeHerfei"

    Public Const _FogholAdeNeshanhaiDolai As String = "FogholAdeNeshanhaiDolai"
    Public Const _HadeaghlDaryafti As String = "HadeaghlDaryafti"
    Public Const _TafavotBandYe98 As String = "TafavotBandYe98"
    ''' <summary>
    ''' One constant per year suffix matches the per-year select aliases. None of the five is added
    ''' as a column by _BuildTable.
    ''' </summary>
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1403 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1403"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1399"
    ''' <summary>
    ''' The value equals the alias of the combined column that the fragments build with coalesce
    ''' from the 1402 and 1401 values, or read directly from Tb21 in one branch.
    ''' </summary>
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_View As String = "TafavotTatbigh_J_1_B_Alef_T_12"

    ''' <summary>
    ''' The constant is named _RotbeBandi, but its value "FogholadeRotbeBandi" is both the column
    ''' name added in _BuildTable and the select alias.
    ''' </summary>
    Public Const _RotbeBandi As String = "FogholadeRotbeBandi"

    ''' <summary>
    ''' The only year-suffixed constant that _BuildTable actually turns into a column.
    ''' </summary>
    Public Const _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"

    Public Const _Tarmim As String = "Tarmim"
    Public Const _FogholadeTakhassosi As String = "FogholadeTakhassosi"
    Public Const _FogholadeHemayatGhazai As String = "FogholadeHemayatGhazai"
    ''' <summary>
    ''' _Raste_Hokm, _TypeEstekhdam_Hokm, _TypeIsar_Hokm and _Band_Alef are not columns. Band_Alef
    ''' is produced only by the 1397 and 1398 fragments.
    ''' </summary>
    Public Const _Raste_Hokm As String = "Raste_Hokm"
    Public Const _TypeEstekhdam_Hokm As String = "TypeEstekhdam_Hokm"
    Public Const _TypeIsar_Hokm As String = "TypeIsar_Hokm"
    Public Const _Band_Alef As String = "Band_Alef"
    Public Const _GradeRotbeHokm As String = "GradeRotbeHokm"
    Public Const _RankHokm As String = "RankHokm"
    ''' <summary>
    ''' _Rank and _RankHokm are the only two columns added with an explicit type, and that type is
    ''' String, the same as all the others.
    ''' </summary>
    Public Const _Rank As String = "Rank"

    ''' <summary>
    ''' Not a column. It pairs with infoTable's _Type_For_Form_Hokm field.
    ''' </summary>
    Public Const _Type_For_Form_Hokm As String = "Type_For_Form_Hokm"

    ''' <summary>
    ''' Building the schema here means every instance has its full column set before any row or
    ''' adapter touches it.
    ''' </summary>
    Sub New()
        Call _BuildTable()
    End Sub
    ''' <summary>
    ''' Adds the columns in a fixed order, so ordinals follow this sequence, starting with Code at
    ''' 0. Columns.Add with only a name creates a String column, so every column here holds text,
    ''' and numeric or date values must be parsed by the reader. New already calls this method, so a
    ''' second call on the same instance makes the first Columns.Add throw DuplicateNameException.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_Code)

        ' This personal and employment block matches the Tb69 items at the start of the case-0
        ' fragment, in largely the same order.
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
        ' Adds the column named "RotbeShoghli" through _Rotbe.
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
        ' Adds the column "Address" through _Adress.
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

        ' SnDaftarKol is read from Tb22, not Tb69, in case 0, although it sits among the Tb69
        ' columns here.
        Columns.Add(_SnDaftarKol)
        Columns.Add(_SnForm)
        Columns.Add(_DtForm)

        Columns.Add(_Calculated_Parameter_TbH580)
        Columns.Add(_Current_Parameter_TbH580)


        ' The hokm block is filled from Tb21 or from the view depending on the fragment branch.
        ' The three names Dtstart, DtEnd and Per appear in every fragment.
        Columns.Add(_DtStart)
        Columns.Add(_DtEnd)
        Columns.Add(_Per)
        Columns.Add(_TabagheHokm)
        Columns.Add(_RotbeHokm)
        Columns.Add(_PerfectTalentHokm)

        ' PostHokm has a column, but the Id_TbPostHokm alias selected in one branch does not.
        Columns.Add(_PostHokm)
        Columns.Add(_Shoghl)
        Columns.Add(_FogholadeModiriat)
        Columns.Add(_Shaghel)
        Columns.Add(_TafavotTatbigh)
        Columns.Add(_FogholadeIsargari)
        Columns.Add(_KhGang)
        ' Barjestegi is selected only in the Tb21 branches (case 0's Else, 1397 and 1398). The
        ' view branch of case 0 does not provide it.
        Columns.Add(_Barjestegi)
        Columns.Add(_FogholadeShoghl)
        Columns.Add(_FogholadeSakhtiKar)
        Columns.Add(_FogholAdeNeshanhaiDolai)
        Columns.Add(_HadeaghlDaryafti)
        Columns.Add(_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Columns.Add(_Tadil)
        Columns.Add(_FogholadeIsargari51)
        Columns.Add(_MabeoTefavoteT2BandZM87Isaragran)
        Columns.Add(_Vige)
        Columns.Add(_MSum)

        ' In case 0 this value comes from Tb69.ID_TbH580. In 1397 and 1398 it comes from
        ' Tb21.Col813.
        Columns.Add(_ID_TbH580)

        ' No fragment selects a Sal item, so this column is empty unless filled by other means.
        Columns.Add(_Sal)
        Columns.Add(_Ave_TbH580)
        Columns.Add(_Hogh_TbH580)
        Columns.Add(_Serial_TbH580)
        ' dtBazneshastegi and DtFot have no fragment source here either.
        Columns.Add(_dtBazneshastegi)
        Columns.Add(_DtFot)
        Columns.Add(_Type_TbH580)
        Columns.Add(_GradeRotbe)

        Columns.Add(_Tarmim)
        Columns.Add(_FogholadeTakhassosi)

        ' These two names are literals with no constant. Only the Tb21 branch of case 0 selects
        ' them.
        Columns.Add("FogholadeMashaghelKhadamati")
        Columns.Add("FogholadeKhas")
        Columns.Add(_FogholadeHemayatGhazai)
        Columns.Add(_RotbeBandi)
        ' GetType(String) gives the same type the single-argument Add would. Rank is filled from
        ' Tb69.Rank, and RankHokm from the Rank alias in case 0.
        Columns.Add(_Rank, GetType(String))
        Columns.Add(_RankHokm, GetType(String))

    End Sub

    ''' <summary>
    ''' Returns only a comma-separated select list, with no SELECT keyword and no FROM. The caller
    ''' must wrap it and define every table alias it uses. The last item never ends with a comma, so
    ''' the fragment must go last or be followed by a comma added by the caller. _VAr 0, 1397 and
    ''' 1398 each have a case. For any other value, for example 5, Qr is never touched and an empty
    ''' string is returned.
    ''' </summary>
    Public Shared Function _GetSqlCommand(_VAr As Integer) As String
        ' Starting from String.Empty guarantees a non-Nothing return even when no case matches.
        Dim Qr As String = String.Empty
        Select Case _VAr
            ' Case 0 combines Tb22 and Tb69 columns with a hokm block whose source depends on
            ' ClsGlobal._InputDataTwo.
            Case Is = 0
                ' Tb22 supplies only Code here and SnDaftarKol further down. Every other
                ' unprefixed-name item in this block comes from Tb69.
                Qr = Qr & "Tb22.Code,"

                Qr = Qr & "Tb69.Name,"
                Qr = Qr & "Tb69.Family,"
                Qr = Qr & "Tb69.NFather,"
                Qr = Qr & "Tb69.CMeli,"
                Qr = Qr & "Tb69.ShSh,"
                Qr = Qr & "Tb69.serialSh,"
                Qr = Qr & "Tb69.DtBorn,"
                Qr = Qr & "Tb69.MSodor,"
                Qr = Qr & "Tb69.Jensiat,"
                Qr = Qr & "Tb69.madrak,"
                Qr = Qr & "Tb69.DtMadrak,"
                Qr = Qr & "Tb69.ReshteMadrak,"
                Qr = Qr & "Tb69.Isar,"
                Qr = Qr & "Tb69.TypeSandoughBazneshastegi,"
                Qr = Qr & "Tb69.dtEstekhdam,"
                Qr = Qr & "Tb69.Raste,"
                Qr = Qr & "Tb69.Post,"
                Qr = Qr & "Tb69.ID_TbPost,"
                Qr = Qr & "Tb69.RotbeShoghli,"
                Qr = Qr & "Tb69.PerfectTalent,"
                Qr = Qr & "Tb69.GradeRotbe,"
                ' Tb69.Rank keeps its name and lands in the Rank column, separate from RankHokm
                ' below.
                Qr = Qr & "Tb69.Rank,"
                Qr = Qr & "Tb69.Tabaghe,"
                Qr = Qr & "Tb69.Bimeh,"
                Qr = Qr & "Tb69.MsBargharari,"
                Qr = Qr & "Tb69.dtEjra,"
                Qr = Qr & "Tb69.DtBargharari,"
                Qr = Qr & "Tb69.mBargharariHoghogh,"
                Qr = Qr & "Tb69.Nbank,"
                Qr = Qr & "Tb69.ShHesab,"
                Qr = Qr & "Tb69.Nshobe,"
                Qr = Qr & "Tb69.Cshobe,"
                Qr = Qr & "Tb69.Address,"
                Qr = Qr & "Tb69.Tel,"
                Qr = Qr & "Tb69.Mob,"
                Qr = Qr & "Tb69.kPosti,"
                Qr = Qr & "Tb69.ShMostakhdem,"
                Qr = Qr & "Tb69.Sabghe,"
                Qr = Qr & "Tb69.Tedad,"
                Qr = Qr & "Tb69.Mborn,"
                Qr = Qr & "Tb69.SeriHarf,"
                Qr = Qr & "Tb69.SeriNumber,"
                Qr = Qr & "Tb22.SnDaftarKol,"
                Qr = Qr & "Tb69.Sn_Form,"
                Qr = Qr & "Tb69.Dt_Form,"

                ' These _TbH580 items come from Tb69 under their own names. Only Ave, Hogh, ID,
                ' Serial and Type have matching columns.
                Qr = Qr & "Tb69.Hogh_TbH580,"
                Qr = Qr & "Tb69.Ave_TbH580,"
                Qr = Qr & "Tb69.ID_TbH580,"
                Qr = Qr & "Tb69.Serial_TbH580,"
                Qr = Qr & "Tb69.Type_TbH580,"

                Qr = Qr & "Tb69.Calculated_Parameter_TbH580,"
                Qr = Qr & "Tb69.Current_Parameter_TbH580,"

                Qr = Qr & "Tb69.ChildNo,"

                ' Each Calrorio code is wrapped in COALESCE(..., -1), so a NULL in Tb69 arrives as
                ' -1. For example, a NULL CodePost_Calrorio is returned as -1. That is the same
                ' value infoTable's matching fields start with, so -1 is the common "no code"
                ' value on both sides.
                Qr = Qr & "COALESCE(Tb69.CodePost_Calrorio, -1) as CodePost_Calrorio,"
                Qr = Qr & "COALESCE(Tb69.CodeDastgah_Calrorio, -1) as CodeDastgah_Calrorio,"
                Qr = Qr & "COALESCE(Tb69.CodeShahresatanMahalKhedmat_Calrorio, -1) as CodeShahresatanMahalKhedmat_Calrorio,"
                Qr = Qr & "COALESCE(Tb69.CodeMSodor_Calrorio, -1) as CodeMSodor_Calrorio,"
                Qr = Qr & "COALESCE(Tb69.CodeMadrak_Calrorio, -1) as CodeMadrak_Calrorio,"
                Qr = Qr & "COALESCE(Tb69.CodeReshtehMadrak_Calrorio, -1) as CodeReshtehMadrak_Calrorio,"
                ' ClsGlobal._InputDataTwo is read at call time, so the same argument 0 yields
                ' different SQL depending on the current global setting. _ByCodepardakht selects
                ' from TbDetailHokm580View, and any other value selects from Tb21.
                If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
                    ' Columns that share a name with Tb69 items (Tabaghe, RotbeShoghli,
                    ' PerfectTalent, Post, GradeRotbe, Rank) are aliased with a Hokm suffix. This
                    ' keeps the result names distinct, so the Tb69 value stays in Tabaghe while
                    ' this one goes to TabagheHokm.
                    Qr = Qr & "TbDetailHokm580View.Dtstart as Dtstart,"
                    Qr = Qr & "TbDetailHokm580View.DtEnd as DtEnd,"
                    Qr = Qr & "TbDetailHokm580View.Per as Per,"
                    Qr = Qr & "TbDetailHokm580View.Tabaghe as TabagheHokm,"
                    Qr = Qr & "TbDetailHokm580View.RotbeShoghli as RotbeHokm,"
                    Qr = Qr & "TbDetailHokm580View.PerfectTalent as PerfectTalentHokm,"
                    ' This branch selects no Id_TbPostHokm, Barjestegi, Barjestegi_Hokm,
                    ' FogholadeTakhassosi, FogholadeKhas or FogholadeMashaghelKhadamati, so its
                    ' result set is narrower than the Tb21 branch.
                    Qr = Qr & "TbDetailHokm580View.Post as PostHokm,"
                    Qr = Qr & "TbDetailHokm580View.Shoghl as Shoghl,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeModiriat as FogholadeModiriat,"
                    Qr = Qr & "TbDetailHokm580View.Shaghel as Shaghel,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh as TafavotTatbigh,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeIsarGari as FogholadeIsarGari,"
                    Qr = Qr & "TbDetailHokm580View.KhGang as KhGang,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeShoghl as FogholadeShoghl,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeSakhtiKar as FogholadeSakhtiKar,"

                    Qr = Qr & "TbDetailHokm580View.FogholAdeNeshanhaiDolai as FogholAdeNeshanhaiDolai,"
                    Qr = Qr & "TbDetailHokm580View.HadeaghlDaryafti as HadeaghlDaryafti,"
                    Qr = Qr & "TbDetailHokm580View.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & "TbDetailHokm580View.GradeRotbe as GradeRotbeHokm,"
                    Qr = Qr & "TbDetailHokm580View.Rank as RankHokm,"
                    Qr = Qr & "TbDetailHokm580View.Tadil as Tadil,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeIsarGari51 as FogholadeIsarGari51,"
                    Qr = Qr & "TbDetailHokm580View.MabeoTefavoteT2BandZM87Isaragran as MabeoTefavoteT2BandZM87Isaragran,"
                    Qr = Qr & "TbDetailHokm580View.Vige as Vige,"
                    Qr = Qr & "TbDetailHokm580View.TafavotBandYe98 as TafavotBandYe98,"
                    Qr = Qr & "TbDetailHokm580View.RotbeHerfei as RotbeHerfei,"
                    Qr = Qr & "TbDetailHokm580View.Course as Course,"
                    Qr = Qr & "TbDetailHokm580View.Show as Show,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeRotbeBandi as FogholadeRotbeBandi,"
                    Qr = Qr & "TbDetailHokm580View.Tarmim as Tarmim,"

                    ' Five per-year columns are selected unchanged. Only the 1402 and 1401 ones
                    ' feed the combined value below.
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1403 as TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1402 as TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1401 as TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1400 as TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1399 as TafavotTatbigh_J_1_B_Alef_T_12_1399,"

                    ' coalesce returns its first non-NULL argument. For example, if the 1402 value
                    ' is NULL and the 1401 value is 1200, the result is 1200. If both are NULL,
                    ' the result is 0. The 1403, 1400 and 1399 values never enter this combined
                    ' column.
                    Qr = Qr & " coalesce(TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1401 , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12,"

                    Qr = Qr & "TbDetailHokm580View.FogholadeHemayatGhazai as FogholadeHemayatGhazai,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbighSal90 as TafavotTatbighSal90,"
                    Qr = Qr & "TbDetailHokm580View.MSum as MSum,"
                    ' The second group carries _Hokm-suffixed names unchanged from the view, next
                    ' to the unsuffixed values above. Most of these have no column in _BuildTable.
                    Qr = Qr & "TbDetailHokm580View.Tabaghe_Hokm as Tabaghe_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Rotbe_Hokm as Rotbe_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.PerfectTalent_Hokm as PerfectTalent_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Shoghl_Hokm as Shoghl_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeModiriat_Hokm as FogholadeModiriat_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Shaghel_Hokm as Shaghel_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_Hokm as TafavotTatbigh_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_Maghamat_Hokm as TafavotTatbigh_Maghamat_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeIsarGari_Hokm as FogholadeIsarGari_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.KhGang_Hokm as KhGang_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeShoghl_Hokm as FogholadeShoghl_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeSakhtiKar_Hokm as FogholadeSakhtiKar_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.FogholAdeNeshanhaiDolai_Hokm as FogholAdeNeshanhaiDolai_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.HadeaghlDaryafti_Hokm as HadeaghlDaryafti_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.GradeRotbe_Hokm as GradeRotbe_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Rank_Hokm as Rank_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Score_Tadil_Hokm as Score_Tadil_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeIsarGari51_Hokm as FogholadeIsarGari51_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.MabeoTefavoteT2BandZM87Isaragran_Hokm as MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Vige_Hokm as Vige_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Score_TafavotBandYe98_Hokm as Score_TafavotBandYe98_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.RotbeHerfei_Hokm as RotbeHerfei_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Course_Hokm as Course_Hokm,"

                    Qr = Qr & "TbDetailHokm580View.FogholadeRotbeBandi_Hokm as FogholadeRotbeBandi_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Tarmim_Hokm as Tarmim_Hokm,"

                    Qr = Qr & "TbDetailHokm580View.ToseaYafteh_Hokm as ToseaYafteh_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.BadiAbohava_Hokm as BadiAbohava_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.Aelemandi_Hokm as Aelemandi_Hokm,"

                    Qr = Qr & "TbDetailHokm580View.Olad_Hokm as Olad_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.FogholadeHemayatGhazai_Hokm as FogholadeHemayatGhazai_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbighSal90_Hokm as TafavotTatbighSal90_Hokm,"

                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm as TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm as TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm as TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm as TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"

                    ' The same fallback applies to the _Hokm pair: 1402_Hokm, then 1401_Hokm, then
                    ' 0.
                    Qr = Qr & " coalesce(TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                    ' The last item has no trailing comma, so the fragment ends cleanly before the
                    ' caller's FROM.
                    Qr = Qr & "TbDetailHokm580View.TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12_Hokm"
                Else
                    ' Unaliased Tb21 items keep their source name as the output name, so
                    ' Tb21.Dtstart arrives as Dtstart, matching _DtStart.
                    Qr = Qr & "Tb21.Dtstart,"
                    Qr = Qr & "Tb21.DtEnd,"
                    Qr = Qr & "Tb21.Per,"
                    Qr = Qr & "Tb21.Tabaghe as TabagheHokm,"
                    Qr = Qr & "Tb21.RotbeShoghli as RotbeHokm,"
                    Qr = Qr & "Tb21.PerfectTalent as PerfectTalentHokm,"
                    Qr = Qr & "Tb21.Post as PostHokm,"
                    ' Only this branch exposes the post id of the hokm, under Id_TbPostHokm.
                    Qr = Qr & "Tb21.ID_TbPost as Id_TbPostHokm,"
                    Qr = Qr & "Tb21.Shoghl,"
                    Qr = Qr & "Tb21.FogholadeModiriat,"
                    Qr = Qr & "Tb21.Shaghel,"
                    Qr = Qr & "Tb21.TafavotTatbigh,"
                    Qr = Qr & "Tb21.FogholadeIsarGari,"
                    Qr = Qr & "Tb21.KhGang,"
                    Qr = Qr & "Tb21.Barjestegi,"
                    Qr = Qr & "Tb21.FogholadeShoghl,"
                    Qr = Qr & "Tb21.FogholadeSakhtiKar,"
                    Qr = Qr & "Tb21.FogholAdeNeshanhaiDolai,"
                    Qr = Qr & "Tb21.HadeaghlDaryafti,"
                    Qr = Qr & "Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & "Tb21.GradeRotbe as GradeRotbeHokm,"
                    Qr = Qr & "Tb21.Rank as RankHokm,"
                    Qr = Qr & "Tb21.Tadil,"
                    Qr = Qr & "Tb21.FogholadeIsarGari51,"
                    Qr = Qr & "Tb21.MabeoTefavoteT2BandZM87Isaragran,"
                    Qr = Qr & "Tb21.Vige,"
                    Qr = Qr & "Tb21.TafavotBandYe98,"
                    Qr = Qr & "Tb21.RotbeHerfei,"
                    Qr = Qr & "Tb21.Course,"
                    Qr = Qr & "Tb21.Show,"
                    Qr = Qr & "Tb21.FogholadeRotbeBandi,"
                    Qr = Qr & "Tb21.Tarmim,"
                    Qr = Qr & "Tb21.FogholadeTakhassosi,"
                    Qr = Qr & "Tb21.FogholadeKhas,"
                    Qr = Qr & "Tb21.FogholadeMashaghelKhadamati,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1399,"
                    ' Unlike the view branch, the combined year column is read as stored in Tb21,
                    ' not computed with coalesce here.
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12,"
                    Qr = Qr & "Tb21.FogholadeHemayatGhazai,"
                    Qr = Qr & "Tb21.TafavotTatbighSal90,"
                    Qr = Qr & "Tb21.MSum,"
                    Qr = Qr & "Tb21.Tabaghe_Hokm,"
                    Qr = Qr & "Tb21.Rotbe_Hokm,"
                    Qr = Qr & "Tb21.PerfectTalent_Hokm,"
                    Qr = Qr & "Tb21.Shoghl_Hokm,"
                    Qr = Qr & "Tb21.FogholadeModiriat_Hokm,"
                    Qr = Qr & "Tb21.Shaghel_Hokm,"
                    Qr = Qr & "Tb21.TafavotTatbigh_Hokm,"
                    Qr = Qr & "Tb21.TafavotTatbigh_Maghamat_Hokm,"
                    Qr = Qr & "Tb21.FogholadeIsarGari_Hokm,"
                    Qr = Qr & "Tb21.KhGang_Hokm,"
                    Qr = Qr & "Tb21.Barjestegi_Hokm,"
                    Qr = Qr & "Tb21.FogholadeShoghl_Hokm,"
                    Qr = Qr & "Tb21.FogholadeSakhtiKar_Hokm,"
                    Qr = Qr & "Tb21.FogholAdeNeshanhaiDolai_Hokm,"
                    Qr = Qr & "Tb21.HadeaghlDaryafti_Hokm,"
                    Qr = Qr & "Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & "Tb21.GradeRotbe_Hokm,"
                    Qr = Qr & "Tb21.Rank_Hokm,"
                    Qr = Qr & "Tb21.Score_Tadil_Hokm,"
                    Qr = Qr & "Tb21.FogholadeIsarGari51_Hokm,"
                    Qr = Qr & "Tb21.MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                    Qr = Qr & "Tb21.Vige_Hokm,"
                    Qr = Qr & "Tb21.Score_TafavotBandYe98_Hokm,"
                    Qr = Qr & "Tb21.RotbeHerfei_Hokm,"
                    Qr = Qr & "Tb21.Course_Hokm,"

                    Qr = Qr & "Tb21.FogholadeRotbeBandi_Hokm,"
                    Qr = Qr & "Tb21.Tarmim_Hokm,"

                    Qr = Qr & "Tb21.ToseaYafteh_Hokm,"
                    Qr = Qr & "Tb21.BadiAbohava_Hokm,"
                    Qr = Qr & "Tb21.Aelemandi_Hokm,"

                    Qr = Qr & "Tb21.Olad_Hokm,"
                    Qr = Qr & "Tb21.FogholadeHemayatGhazai_Hokm,"
                    Qr = Qr & "Tb21.TafavotTatbighSal90_Hokm,"

                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"

                    ' Ends without a comma, like the view branch, so both branches can be followed
                    ' by the same caller text.
                    Qr = Qr & "Tb21.TafavotTatbigh_J_1_B_Alef_T_12_Hokm"
                End If
            ' Case 1397 reads Tb21's numbered Col columns and gives them readable names through
            ' aliases. Whether each value is first decrypted depends on
            ' ClsGlobal._Current_DataBase.
            Case Is = 1397
                ' VB's Or evaluates both comparisons. The decrypting branch is taken when the
                ' current database type is Network or Local_SqlExperss, and every other type takes
                ' the plain branch.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
                ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then


                    ' DecryptByPassPhrase takes the passphrase text and the stored column, and
                    ' returns varbinary. The result is NULL when the column is NULL or does not
                    ' decrypt with that passphrase. Converting to nvarchar(MAX) turns every value
                    ' into text. The passphrase from ClsDataBase._Keys is placed inside single
                    ' quotes in the SQL string.
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col904)) as Shoghl_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col813)) as ID_TbH580,"

                    ' Col111, Col112 and Col113 become Dtstart, DtEnd and Per, the same output
                    ' names case 0 produces, so the same DataTable columns receive them.
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col111)) as Dtstart,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col112)) as DtEnd,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col113)) as Per,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col114)) as Tabaghe,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col115)) as RotbeShoghli,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2135)) as PerfectTalent,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col116)) as Post,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2127)) as ID_TbPost,"
                    ' Here CodePost_Calrorio is decrypted without a -1 fallback, so a missing
                    ' value arrives as NULL rather than the -1 that case 0 gives.
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2121)) as CodePost_Calrorio,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col117)) as Shoghl,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col118)) as FogholadeModiriat,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col119)) as Shaghel,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col120)) as TafavotTatbigh,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col121)) as FogholadeIsarGari,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col122)) as KhGang,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col123)) as Barjestegi,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col124)) as FogholadeShoghl,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col125)) as FogholadeSakhtiKar,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col894)) as FogholAdeNeshanhaiDolai,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col893)) as HadeaghlDaryafti,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col895)) as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col126)) as Tadil,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col127)) as FogholadeIsarGari51,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col128)) as MabeoTefavoteT2BandZM87Isaragran,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col129)) as Vige,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col871)) as TafavotBandYe98,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col830)) as RotbeHerfei,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col879)) as Course,"
                    ' Decrypting a NULL literal always yields NULL, so Band_Alef is NULL in this
                    ' branch, just as the plain branch selects NULL directly.
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "', NULL)) as Band_Alef,"

                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col878)) as Show,"

                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col970)) as FogholadeRotbeBandi,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1050)) as Tarmim,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2148)) as FogholadeTakhassosi,"

                    ' Year mapping: Col2152 becomes 1403, Col968 becomes 1402, Col1180 becomes
                    ' 1401, Col1182 becomes 1400 and Col1184 becomes 1399. The _Hokm counterparts
                    ' later use Col969, Col1181, Col1183 and Col1185.
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2152)) as TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col968)) as TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1180)) as TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1182)) as TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1184)) as TafavotTatbigh_J_1_B_Alef_T_12_1399,"

                    ' Both arguments are decrypted separately before coalesce picks the first
                    ' non-NULL. A value that fails to decrypt counts as NULL, so it falls through
                    ' to the next argument and finally to 0.
                    Qr = Qr & " coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col968)),"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1180)) , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12,"

                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col974)) as FogholadeHemayatGhazai,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col972)) as TafavotTatbighSal90,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col130)) as MSum,"

                    ' The _Hokm aliases come from the Col900-range and higher columns listed here.
                    ' The plain branch and case 1398 use the same column-to-alias pairs.
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col902)) as Tabaghe_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col903)) as Rotbe_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col2136)) as PerfectTalent_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col904)) as Shoghl_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col905)) as FogholadeModiriat_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col906)) as Shaghel_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col907)) as TafavotTatbigh_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col932)) as TafavotTatbigh_Maghamat_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col908)) as FogholadeIsarGari_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col909)) as KhGang_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col910)) as Barjestegi_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col911)) as FogholadeShoghl_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col912)) as FogholadeSakhtiKar_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col919)) as FogholAdeNeshanhaiDolai_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col918)) as HadeaghlDaryafti_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col920)) as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col917)) as GradeRotbe_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col885)) as Score_Tadil_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col913)) as FogholadeIsarGari51_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col914)) as MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col915)) as Vige_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col900)) as Score_TafavotBandYe98_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col916)) as RotbeHerfei_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col922)) as Course_Hokm,"

                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col971)) as FogholadeRotbeBandi_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1051)) as Tarmim_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col926)) as ToseaYafteh_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col927)) as BadiAbohava_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col924)) as Aelemandi_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col925)) as Olad_Hokm,"

                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col977)) as FogholadeHemayatGhazai_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col975)) as TafavotTatbighSal90_Hokm,"

                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col969)) as TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1181)) as TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1183)) as TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1185)) as TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"

                    Qr = Qr & " coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col969)),"
                    ' The final item ends without a comma, matching every other branch.
                    Qr = Qr & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb21.Col1181)) , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12_Hokm"
                Else

                    ' The plain branch selects the same Tb21 columns under the same aliases and in
                    ' the same order as the decrypting branch, only without the
                    ' DecryptByPassPhrase wrapper.
                    Qr = Qr & "Tb21.Col904 as Shoghl_Hokm,"
                    Qr = Qr & "Tb21.Col813 as ID_TbH580,"

                    Qr = Qr & "Tb21.Col111 as Dtstart,"
                    Qr = Qr & "Tb21.Col112 as DtEnd,"
                    Qr = Qr & "Tb21.Col113 as Per,"
                    Qr = Qr & "Tb21.Col114 as Tabaghe,"
                    Qr = Qr & "Tb21.Col115 as RotbeShoghli,"
                    Qr = Qr & "Tb21.Col2135 as PerfectTalent,"
                    Qr = Qr & "Tb21.Col116 as Post,"
                    Qr = Qr & "Tb21.Col2127 as ID_TbPost,"
                    Qr = Qr & "Tb21.Col2127 as ID_TbPost,"
                    Qr = Qr & "Tb21.Col2121 as CodePost_Calrorio,"
                    Qr = Qr & "Tb21.Col117 as Shoghl,"
                    Qr = Qr & "Tb21.Col118 as FogholadeModiriat,"
                    Qr = Qr & "Tb21.Col119 as Shaghel,"
                    Qr = Qr & "Tb21.Col120 as TafavotTatbigh,"
                    Qr = Qr & "Tb21.Col121 as FogholadeIsarGari,"
                    Qr = Qr & "Tb21.Col122 as KhGang,"
                    Qr = Qr & "Tb21.Col123 as Barjestegi,"
                    Qr = Qr & "Tb21.Col124 as FogholadeShoghl,"
                    Qr = Qr & "Tb21.Col125 as FogholadeSakhtiKar,"
                    Qr = Qr & "Tb21.Col894 as FogholAdeNeshanhaiDolai,"
                    Qr = Qr & "Tb21.Col893 as HadeaghlDaryafti,"
                    Qr = Qr & "Tb21.Col895 as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & "Tb21.Col126 as Tadil,"
                    Qr = Qr & "Tb21.Col127 as FogholadeIsarGari51,"
                    Qr = Qr & "Tb21.Col128 as MabeoTefavoteT2BandZM87Isaragran,"
                    Qr = Qr & "Tb21.Col129 as Vige,"
                    Qr = Qr & "Tb21.Col871 as TafavotBandYe98,"
                    Qr = Qr & "Tb21.Col830 as RotbeHerfei,"
                    Qr = Qr & "Tb21.Col879 as Course,"
                    ' Selecting NULL keeps a Band_Alef item in the result so both branches expose
                    ' the same names.
                    Qr = Qr & " NULL as Band_Alef,"
                    Qr = Qr & "Tb21.Col878 as Show,"
                    Qr = Qr & "Tb21.Col970 as FogholadeRotbeBandi,"
                    Qr = Qr & "Tb21.Col1050 as Tarmim,"
                    Qr = Qr & "Tb21.Col2148 as FogholadeTakhassosi,"
                    Qr = Qr & "Tb21.Col2152 as TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                    Qr = Qr & "Tb21.Col968 as TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                    Qr = Qr & "Tb21.Col1180 as TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                    Qr = Qr & "Tb21.Col1182 as TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                    Qr = Qr & "Tb21.Col1184 as TafavotTatbigh_J_1_B_Alef_T_12_1399,"


                    ' Same fallback on raw values: Col968, then Col1180, then 0.
                    Qr = Qr & " coalesce(Tb21.Col968,"
                    Qr = Qr & "Tb21.Col1180 , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12,"

                    Qr = Qr & "Tb21.Col974 as FogholadeHemayatGhazai,"
                    Qr = Qr & "Tb21.Col972 as TafavotTatbighSal90,"
                    Qr = Qr & "Tb21.Col130 as MSum,"

                    Qr = Qr & "Tb21.Col902 as Tabaghe_Hokm,"
                    Qr = Qr & "Tb21.Col903 as Rotbe_Hokm,"

                    Qr = Qr & "Tb21.Col2136 as PerfectTalent_Hokm,"
                    Qr = Qr & "Tb21.Col904 as Shoghl_Hokm,"
                    Qr = Qr & "Tb21.Col905 as FogholadeModiriat_Hokm,"
                    Qr = Qr & "Tb21.Col906 as Shaghel_Hokm,"
                    Qr = Qr & "Tb21.Col907 as TafavotTatbigh_Hokm,"
                    Qr = Qr & "Tb21.Col932 as TafavotTatbigh_Maghamat_Hokm,"
                    Qr = Qr & "Tb21.Col908 as FogholadeIsarGari_Hokm,"
                    Qr = Qr & "Tb21.Col909 as KhGang_Hokm,"
                    Qr = Qr & "Tb21.Col910 as Barjestegi_Hokm,"
                    Qr = Qr & "Tb21.Col911 as FogholadeShoghl_Hokm,"
                    Qr = Qr & "Tb21.Col912 as FogholadeSakhtiKar_Hokm,"
                    Qr = Qr & "Tb21.Col919 as FogholAdeNeshanhaiDolai_Hokm,"
                    Qr = Qr & "Tb21.Col918 as HadeaghlDaryafti_Hokm,"
                    Qr = Qr & "Tb21.Col920 as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & "Tb21.Col917 as GradeRotbe_Hokm,"
                    Qr = Qr & "Tb21.Col885 as Score_Tadil_Hokm,"
                    Qr = Qr & "Tb21.Col913 as FogholadeIsarGari51_Hokm,"
                    Qr = Qr & "Tb21.Col914 as MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                    Qr = Qr & "Tb21.Col915 as Vige_Hokm,"
                    Qr = Qr & "Tb21.Col900 as Score_TafavotBandYe98_Hokm,"
                    Qr = Qr & "Tb21.Col916 as RotbeHerfei_Hokm,"
                    Qr = Qr & "Tb21.Col922 as Course_Hokm,"

                    Qr = Qr & "Tb21.Col971 as FogholadeRotbeBandi_Hokm,"
                    Qr = Qr & "Tb21.Col1051 as Tarmim_Hokm,"
                    Qr = Qr & "Tb21.Col926 as ToseaYafteh_Hokm,"
                    Qr = Qr & "Tb21.Col927 as BadiAbohava_Hokm,"
                    Qr = Qr & "Tb21.Col924 as Aelemandi_Hokm,"
                    Qr = Qr & "Tb21.Col925 as Olad_Hokm,"
                    Qr = Qr & "Tb21.Col977 as FogholadeHemayatGhazai_Hokm,"
                    Qr = Qr & "Tb21.Col975 as TafavotTatbighSal90_Hokm,"

                    Qr = Qr & "Tb21.Col969 as TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                    Qr = Qr & "Tb21.Col1181 as TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                    Qr = Qr & "Tb21.Col1183 as TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                    Qr = Qr & "Tb21.Col1185 as TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"

                    Qr = Qr & " coalesce(Tb21.Col969,"
                    Qr = Qr & "Tb21.Col1181 , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12_Hokm"

                End If
            ' Case 1398 has no database check and always selects raw columns. It differs from
            ' 1397's plain branch in one pair: Tadil is NULL, and Col126 becomes Band_Alef.
            Case Is = 1398
                Qr = Qr & "Tb21.Col904 as Shoghl_Hokm,"
                Qr = Qr & "Tb21.Col813 as ID_TbH580,"
                Qr = Qr & "Tb21.Col111 as Dtstart,"
                Qr = Qr & "Tb21.Col112 as DtEnd,"
                Qr = Qr & "Tb21.Col113 as Per,"
                Qr = Qr & "Tb21.Col114 as Tabaghe,"
                Qr = Qr & "Tb21.Col115 as RotbeShoghli,"

                Qr = Qr & "Tb21.Col2135 as PerfectTalent,"
                Qr = Qr & "Tb21.Col116 as Post,"
                Qr = Qr & "Tb21.Col2127 as ID_TbPost,"
                Qr = Qr & "Tb21.Col2127 as ID_TbPost,"
                Qr = Qr & "Tb21.Col2121 as CodePost_Calrorio,"
                Qr = Qr & "Tb21.Col117 as Shoghl,"
                Qr = Qr & "Tb21.Col118 as FogholadeModiriat,"
                Qr = Qr & "Tb21.Col119 as Shaghel,"
                Qr = Qr & "Tb21.Col120 as TafavotTatbigh,"
                Qr = Qr & "Tb21.Col121 as FogholadeIsarGari,"
                Qr = Qr & "Tb21.Col122 as KhGang,"
                Qr = Qr & "Tb21.Col123 as Barjestegi,"
                Qr = Qr & "Tb21.Col124 as FogholadeShoghl,"
                Qr = Qr & "Tb21.Col125 as FogholadeSakhtiKar,"

                Qr = Qr & "Tb21.Col894 as FogholAdeNeshanhaiDolai,"
                Qr = Qr & "Tb21.Col893 as HadeaghlDaryafti,"
                Qr = Qr & "Tb21.Col895 as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                ' For 1397, Col126 arrives as Tadil. Here Tadil is always NULL, and Col126 is
                ' returned under Band_Alef on the next lines.
                Qr = Qr & " NULL as Tadil,"
                Qr = Qr & "Tb21.Col127 as FogholadeIsarGari51,"
                Qr = Qr & "Tb21.Col128 as MabeoTefavoteT2BandZM87Isaragran,"
                Qr = Qr & "Tb21.Col129 as Vige,"
                Qr = Qr & "Tb21.Col871 as TafavotBandYe98,"
                Qr = Qr & "Tb21.Col830 as RotbeHerfei,"
                Qr = Qr & "Tb21.Col879 as Course,"
                ' The column that 1397 names Tadil is named Band_Alef in this case.
                Qr = Qr & "Tb21.Col126 as Band_Alef,"
                Qr = Qr & "Tb21.Col878 as Show,"
                Qr = Qr & "Tb21.Col970 as FogholadeRotbeBandi,"
                Qr = Qr & "Tb21.Col1050 as Tarmim,"
                Qr = Qr & "Tb21.Col2148 as FogholadeTakhassosi,"
                Qr = Qr & "Tb21.Col2152 as TafavotTatbigh_J_1_B_Alef_T_12_1403,"
                Qr = Qr & "Tb21.Col968 as TafavotTatbigh_J_1_B_Alef_T_12_1402,"
                Qr = Qr & "Tb21.Col1180 as TafavotTatbigh_J_1_B_Alef_T_12_1401,"
                Qr = Qr & "Tb21.Col1182 as TafavotTatbigh_J_1_B_Alef_T_12_1400,"
                Qr = Qr & "Tb21.Col1184 as TafavotTatbigh_J_1_B_Alef_T_12_1399,"


                Qr = Qr & " coalesce(Tb21.Col968,"
                Qr = Qr & "Tb21.Col1180 , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12,"

                Qr = Qr & "Tb21.Col974 as FogholadeHemayatGhazai,"
                Qr = Qr & "Tb21.Col972 as TafavotTatbighSal90,"
                Qr = Qr & "Tb21.Col130 as MSum,"

                Qr = Qr & "Tb21.Col902 as Tabaghe_Hokm,"
                Qr = Qr & "Tb21.Col903 as Rotbe_Hokm,"
                Qr = Qr & "Tb21.Col2136 as PerfectTalent_Hokm,"
                Qr = Qr & "Tb21.Col904 as Shoghl_Hokm,"
                Qr = Qr & "Tb21.Col905 as FogholadeModiriat_Hokm,"
                Qr = Qr & "Tb21.Col906 as Shaghel_Hokm,"
                Qr = Qr & "Tb21.Col907 as TafavotTatbigh_Hokm,"
                Qr = Qr & "Tb21.Col932 as TafavotTatbigh_Maghamat_Hokm,"
                Qr = Qr & "Tb21.Col908 as FogholadeIsarGari_Hokm,"
                Qr = Qr & "Tb21.Col909 as KhGang_Hokm,"
                Qr = Qr & "Tb21.Col910 as Barjestegi_Hokm,"
                Qr = Qr & "Tb21.Col911 as FogholadeShoghl_Hokm,"
                Qr = Qr & "Tb21.Col912 as FogholadeSakhtiKar_Hokm,"
                Qr = Qr & "Tb21.Col919 as FogholAdeNeshanhaiDolai_Hokm,"
                Qr = Qr & "Tb21.Col918 as HadeaghlDaryafti_Hokm,"
                Qr = Qr & "Tb21.Col920 as KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm,"
                Qr = Qr & "Tb21.Col917 as GradeRotbe_Hokm,"
                Qr = Qr & "Tb21.Col885 as Score_Tadil_Hokm,"
                Qr = Qr & "Tb21.Col913 as FogholadeIsarGari51_Hokm,"
                Qr = Qr & "Tb21.Col914 as MabeoTefavoteT2BandZM87Isaragran_Hokm,"
                Qr = Qr & "Tb21.Col915 as Vige_Hokm,"
                Qr = Qr & "Tb21.Col900 as Score_TafavotBandYe98_Hokm,"
                Qr = Qr & "Tb21.Col916 as RotbeHerfei_Hokm,"
                Qr = Qr & "Tb21.Col922 as Course_Hokm,"

                Qr = Qr & "Tb21.Col971 as FogholadeRotbeBandi_Hokm,"
                Qr = Qr & "Tb21.Col1051 as Tarmim_Hokm,"
                Qr = Qr & "Tb21.Col926 as ToseaYafteh_Hokm,"
                Qr = Qr & "Tb21.Col927 as BadiAbohava_Hokm,"
                Qr = Qr & "Tb21.Col924 as Aelemandi_Hokm,"
                Qr = Qr & "Tb21.Col925 as Olad_Hokm,"
                Qr = Qr & "Tb21.Col977 as FogholadeHemayatGhazai_Hokm,"
                Qr = Qr & "Tb21.Col975 as TafavotTatbighSal90_Hokm,"

                Qr = Qr & "Tb21.Col969 as TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm,"
                Qr = Qr & "Tb21.Col1181 as TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm,"
                Qr = Qr & "Tb21.Col1183 as TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm,"
                Qr = Qr & "Tb21.Col1185 as TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm,"

                ' The same 1402_Hokm, then 1401_Hokm, then 0 fallback as in the other branches.
                Qr = Qr & " coalesce(Tb21.Col969,"
                Qr = Qr & "Tb21.Col1181 , 0 ) as TafavotTatbigh_J_1_B_Alef_T_12_Hokm"

        End Select
        ' For a _VAr outside 0, 1397 and 1398, Qr is still the empty string it started as.
        Return Qr
    End Function



    ''' <summary>
    ''' A nested holder for one record, with only public fields and their defaults. Unlike the
    ''' all-string DataTable columns, most fields are numeric or enum typed, so copying between a
    ''' row and this object needs conversion in both directions.
    ''' </summary>
    Public Class infoTable
        ''' <summary>
        ''' _Code has no initializer, so it starts as Nothing, while the other string fields start
        ''' as String.Empty.
        ''' </summary>
        Public _Code As String
        Public _ID_TbH580 As Long = 0
        Public _ID_Log_TbH580 As Long = 0
        Public _DtRegister_TbH580 As String = String.Empty
        Public _TabagheTashvighi As Integer = 0
        Public _User_Modified As String = String.Empty
        ''' <summary>
        ''' A new record starts with status ClsGlobal._StateHokm._None.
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
        ''' _madrak, _Isar, _Rank, _Rotbe, _PerfectTalent and _Tabaghe are Integer here, while the
        ''' matching table columns hold text.
        ''' </summary>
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
        ''' <summary>
        ''' _Sabghe is Long, and the _tedad field just below is a String with a lowercase name,
        ''' unlike the _Tedad constant.
        ''' </summary>
        Public _Sabghe As Long = 0
        Public _tedad As String = String.Empty
        Public _ID_TbPrs As String = 0
        Public _Month As Long = 0
        Public _Day As Long = 0
        Public _SeriHarf As String = String.Empty
        Public _SeriNumber As String = String.Empty
        ''' <summary>
        ''' _StateBaz has no matching constant or column.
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
        Public _Type_TbH580 As ClsGlobal._TypeBazneshastegi = Nothing
        Public _TimeRegister_TbH580 As String = String.Empty
        Public _Sal_Tajil_TbH580 As Integer = 0
        Public _Mah_Tajil_TbH580 As Integer = 0
        Public _Roz_Tajil_TbH580 As Integer = 0
        ''' <summary>
        ''' _Ave_TbH580 and _Hogh_TbH580 are Long. The table columns of the same names are strings
        ''' filled from Tb69 in case 0.
        ''' </summary>
        Public _Ave_TbH580 As Long = 0
        Public _Hogh_TbH580 As Long = 0
        Public _SabegheModiriat_TbH580 As Integer = 0
        Public _Calculated_Parameter_TbH580 As String = String.Empty
        Public _Current_Parameter_TbH580 As String = String.Empty


        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Per As Integer = 0
        Public _TabagheHokm As Integer = 0
        Public _RotbeHokm As Integer = 0
        Public _PerfectTalentHokm As Integer = 0
        Public _PostHokm As String = String.Empty
        Public _Shoghl As Long = 0
        Public _FogholadeModiriat As Long = 0
        ''' <summary>
        ''' _Shaghel is the only Double, so it can keep a fractional value that the Long fields
        ''' around it cannot.
        ''' </summary>
        Public _Shaghel As Double = 0
        Public _TafavotTatbigh As Long = 0
        Public _FogholadeIsargari As Long = 0
        Public _KhGang As Long = 0
        Public _Barjestegi As Long = 0
        Public _FogholadeShoghl As Long = 0
        Public _FogholadeSakhtiKar As Long = 0

        Public _Tadil As Long = 0
        Public _FogholadeIsargari51 As Long = 0
        Public _MabeoTefavoteT2BandZM87Isaragran As Long = 0
        Public _Vige As Long = 0
        Public _MSum As Long = 0

        Public _Id_TbHokm As Long = 0
        Public _Sal As Long = 0
        Public _Status As Long = 0
        ''' <summary>
        ''' _Type and _ChildNo have no initializer and start at Integer's default of 0.
        ''' </summary>
        Public _Type As Integer

        Public _Raste_Hokm As Integer = 0
        Public _TypeEstekhdam_Hokm As Integer = 0
        Public _TypeIsar_Hokm As Integer = 0
        Public _ChildNo As Integer
        ''' <summary>
        ''' The six Calrorio codes start at -1, the same value case 0's COALESCE gives when the
        ''' database has NULL.
        ''' </summary>
        Public _CodePost_Calrorio As Long = -1
        Public _CodeDastgah_Calrorio As Long = -1
        Public _CodeShahresatanMahalKhedmat_Calrorio As Long = -1
        Public _CodeMSodor_Calrorio As Long = -1
        Public _CodeMadrak_Calrorio As Long = -1
        Public _CodeReshtehMadrak_Calrorio As Long = -1
        Public _Type_For_Form_Hokm As ClsGlobal._Type_For_Form = Nothing
        ''' <summary>
        ''' Unlike the Calrorio codes, _Registered_Calrorio starts at 0.
        ''' </summary>
        Public _Registered_Calrorio As Long = 0
        ''' <summary>
        ''' A new record starts marked ClsGlobal._Updated._No.
        ''' </summary>
        Public _Update_Status_TbH580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The constructor does nothing itself. The field initializers above run whenever New is
        ''' called.
        ''' </summary>
        Sub New()

        End Sub
    End Class
End Class
