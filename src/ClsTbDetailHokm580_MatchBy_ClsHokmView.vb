' Defines an in-memory table of header values plus a variable set of per-position detail columns,
' and the SQL select list used to fill it. The constructor builds the schema at once: fixed header
' columns first, then five columns for each detail position that ClsGlobal reports. _GetSqlCommand
' is shared and returns only a comma-separated select list in one of three forms: plain header
' columns, source columns passed through ClsGlobal._GetString_DecryptByPassPhrase, or source
' columns with literal aliases. The string constants serve both as DataTable column names and as
' SQL aliases. The nested Selection enum and InfoTable class hold single-record values alongside
' per-field update flags.
Imports System.Data.SqlServerCe
''' <summary>
''' Each instance is an empty DataTable whose columns exist as soon as New returns. The Const values
''' are the column names, and most of them are also the aliases written by _GetSqlCommand. The
''' _Select_Source_By_Caption branch writes its aliases as literals, and every branch writes
''' Id_TbHokm literally. Changing a constant's value therefore also means editing those literals by
''' hand.
''' </summary>
Public Class ClsTbDetailHokm580_MatchBy_ClsHokmView
    Inherits DataTable
    ''' <summary>
    ''' _BuildTable assigns this to TableName before it adds any column.
    ''' </summary>
    Public Const _TablesName = "TbDetailHokm580View"

    Public Const _CodePardakht_index As String = "CodePardakht_"
    ''' <summary>
    ''' This is a prefix, not a full name. _BuildTable and all three SQL branches append the loop
    ''' position to it, so position 3 gives the column and alias ID_TbDetailHokm580_3. The name
    ''' therefore depends on the position, never on the detail item's own name.
    ''' </summary>
    Public Const _ID_TbDetailHokm580_index As String = "ID_TbDetailHokm580_"

    ''' <summary>
    ''' The value is Id_TbHokm, not the constant's name. Each branch of _GetSqlCommand writes the
    ''' alias Id_TbHokm as a literal instead of using this constant, so the two must stay equal for
    ''' the aliased column to line up with the DataTable column.
    ''' </summary>
    Public Const _ID_TbHeaderHokm580 As String = "Id_TbHokm"
    Public Const _ID_TbPrs As String = "Id_TbPrs"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_TbUser As String = "ID_TbUser"
    ''' <summary>
    ''' The stored name is ID_TbHokm_Transfer. The caption branch repeats that exact literal at its
    ''' Tb85.Col1458 entry.
    ''' </summary>
    Public Const _ID_TbHeaderHokm580_Transfer As String = "ID_TbHokm_Transfer"

    ''' <summary>
    ''' Written with a lower-case s. The caption branch uses the literal Dtstart to match.
    ''' </summary>
    Public Const _DtStart_TbHeaderHokm580 As String = "Dtstart"
    Public Const _DtEnd_TbHeaderHokm580 As String = "DtEnd"

    Public Const _Sal_TbHeaderHokm580 As String = "Sal"
    Public Const _Type_TbHeaderHokm580 As String = "Type"

    Public Const _ChildNo_TbHeaderHokm580 As String = "ChildNo"
    ''' <summary>
    ''' The column is named Show. The header branch reads Show_None_Calc_TbHeaderHokm580 into it,
    ''' and the other two branches read Tb85.Col1470 into it.
    ''' </summary>
    Public Const _Show_None_Calc_TbHeaderHokm580 As String = "Show"


    Public Const _TypeEstekhdam_TbHeaderHokm580 As String = "TypeEstekhdam_Hokm"
    Public Const _TypeIsar_TbHeaderHokm580 As String = "TypeIsar_Hokm"
    Public Const _Score_TbHeaderHokm580 As String = "Score"
    ''' <summary>
    ''' _BuildTable adds this column without a type, so it gets the DataTable default type, String,
    ''' unlike the Int64 columns around it.
    ''' </summary>
    Public Const _Load_From_Personli_TbHeaderHokm580 As String = "Load_From_Personli"
    Public Const _Per_TbHeaderHokm580 As String = "Per"
    Public Const _Calculated_Parameter_TbHeaderHokm580 As String = "Calculated_Parameter"
    Public Const _Current_Parameter_TbHeaderHokm580 As String = "Current_Parameter"

    ''' <summary>
    ''' The two Last_ names become Int64 columns, and the two Max_Score_ names below become Double
    ''' columns in _BuildTable.
    ''' </summary>
    Public Const _Last_Tadil_Hokm_TbHeaderHokm580 As String = "Last_Tadil_Hokm"
    Public Const _Last_TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "Last_TafavotBandYe98_Hokm"
    Public Const _Max_Score_Tadil_Hokm_TbHeaderHokm580 As String = "Max_Score_Tadil_Hokm"
    Public Const _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "Max_Score_TafavotBandYe98_Hokm"


    Public Const _Tabaghe_TbHeaderHokm580 As String = "Tabaghe"
    Public Const _RotbeShoghli_TbHeaderHokm580 As String = "RotbeShoghli"
    Public Const _PerfectTalent_TbHeaderHokm580 As String = "PerfectTalent"

    Public Const _Post_TbHeaderHokm580 As String = "Post"
    Public Const _MSum_TbHeaderHokm580 As String = "MSum"
    Public Const _Raste_TbHeaderHokm580 As String = "Raste"
    Public Const _Course_TbHeaderHokm580 As String = "Course"
    Public Const _RotbeHerfei_TbHeaderHokm580 As String = "RotbeHerfei"
    Public Const _GradeRotbe_TbHeaderHokm580 As String = "GradeRotbe"

    Public Const _DarsadZarib_TbHeaderHokm580 As String = "DarsadZarib"

    Public Const _Post_Maghamat_TbHeaderHokm580 As String = "Post_Maghamat"
    Public Const _Rank_TbHeaderHokm580 As String = "Rank"



    '-----------Khales-------------
    Public Const _Shoghl_TbHeaderHokm580 As String = "Shoghl"
    Public Const _FogholadeModiriat_TbHeaderHokm580 As String = "FogholadeModiriat"
    Public Const _Shaghel_TbHeaderHokm580 As String = "Shaghel"
    Public Const _TafavotTatbigh_TbHeaderHokm580 As String = "TafavotTatbigh"
    Public Const _FogholadeIsargari_TbHeaderHokm580 As String = "FogholadeIsarGari"
    Public Const _KhGang_TbHeaderHokm580 As String = "KhGang"
    Public Const _Barjestegi_TbHeaderHokm580 As String = "Barjestegi"
    Public Const _FogholadeShoghl_TbHeaderHokm580 As String = "FogholadeShoghl"
    Public Const _FogholadeSakhtiKar_TbHeaderHokm580 As String = "FogholadeSakhtiKar"
    Public Const _Tadil_TbHeaderHokm580 As String = "Tadil"
    Public Const _FogholadeIsargari51_TbHeaderHokm580 As String = "FogholadeIsarGari51"
    Public Const _MabeoTefavoteT2BandZM87Isaragran_TbHeaderHokm580 As String = "MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Vige_TbHeaderHokm580 As String = "Vige"
    Public Const _TafavotBandYe98_TbHeaderHokm580 As String = "TafavotBandYe98"


    Public Const _Aelemandi_TbHeaderHokm580 As String = "Aelemandi"
    Public Const _Olad_TbHeaderHokm580 As String = "Olad"
    Public Const _ToseaYafteh_TbHeaderHokm580 As String = "ToseaYafteh"
    Public Const _BadiAbohava_TbHeaderHokm580 As String = "BadiAbohava"

    '-----------Khales------end


    Public Const _Score_Tadil_Hokm_TbHeaderHokm580 As String = "Score_Tadil_Hokm"

    Public Const _HadeaghlDaryafti_TbHeaderHokm580 As String = "HadeaghlDaryafti"
    Public Const _FogholAdeNeshanhaIDolai_TbHeaderHokm580 As String = "FogholAdeNeshanhaiDolai"
    Public Const _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_TbHeaderHokm580 As String = "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"

    Public Const _Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "Score_TafavotBandYe98_Hokm"
    Public Const _TafavotTatbighSal90_TbHeaderHokm580 As String = "TafavotTatbighSal90"
    Public Const _TafavotTatbighKalanshahr_TbHeaderHokm580 As String = "TafavotTatbighKalanshahr"
    Public Const _FogholadeHemayatGhazai_TbHeaderHokm580 As String = "FogholadeHemayatGhazai"
    Public Const _TafavotTatbigh_Maghamat_TbHeaderHokm580 As String = "TafavotTatbigh_Maghamat"
    Public Const _Score_Vige_TbHeaderHokm580 As String = "Score_Vige"
    Public Const _Score_RotbeBandi_TbHeaderHokm580 As String = "Score_FogholadeRotbeBandi"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1403_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1403"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1402_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1401_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1400_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1399"
    ''' <summary>
    ''' The value omits the year suffix that the names above it carry. It has the same form as the
    ''' InfoTable field _TafavotTatbigh_J_1_B_Alef_T_12_TbHeaderHokm580.
    ''' </summary>
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399_View_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12"
    Public Const _RotbeBandi_TbHeaderHokm580 As String = "FogholadeRotbeBandi"
    Public Const _Tarmim_TbHeaderHokm580 As String = "Tarmim"
    Public Const _FogholadeTakhassosi_TbHeaderHokm580 As String = "FogholadeTakhassosi"

    '************************************************************************************************************
    Public Const _Tabaghe_Hokm_TbHeaderHokm580 As String = "Tabaghe_Hokm"
    ''' <summary>
    ''' The value is Rotbe_Hokm, not RotbeShoghli_Hokm. The caption branch's literal alias for
    ''' Tb85.Col1478 uses the same Rotbe_Hokm.
    ''' </summary>
    Public Const _RotbeShoghli_Hokm_TbHeaderHokm580 As String = "Rotbe_Hokm"
    Public Const _PerfectTalent_Hokm_TbHeaderHokm580 As String = "PerfectTalent_Hokm"

    Public Const _RotbeHerfei_Hokm_TbHeaderHokm580 As String = "RotbeHerfei_Hokm"
    Public Const _GradeRotbe_Hokm_TbHeaderHokm580 As String = "GradeRotbe_Hokm"
    Public Const _Course_Hokm_TbHeaderHokm580 As String = "Course_Hokm"
    Public Const _Raste_Hokm_TbHeaderHokm580 As String = "Raste_Hokm"
    Public Const _Post_Maghamat_Hokm_TbHeaderHokm580 As String = "Post_Maghamat_Hokm"
    Public Const _MSum_Hokm_TbHeaderHokm580 As String = "MSum_Hokm"
    Public Const _Rank_Hokm_TbHeaderHokm580 As String = "Rank_Hokm"
    Public Const _Shoghl_Hokm_TbHeaderHokm580 As String = "Shoghl_Hokm"
    Public Const _FogholadeModiriat_Hokm_TbHeaderHokm580 As String = "FogholadeModiriat_Hokm"
    Public Const _Shaghel_Hokm_TbHeaderHokm580 As String = "Shaghel_Hokm"
    Public Const _TafavotTatbigh_Hokm_TbHeaderHokm580 As String = "TafavotTatbigh_Hokm"

    Public Const _FogholadeIsargari_Hokm_TbHeaderHokm580 As String = "FogholadeIsarGari_Hokm"
    Public Const _KhGang_Hokm_TbHeaderHokm580 As String = "KhGang_Hokm"
    Public Const _Barjestegi_Hokm_TbHeaderHokm580 As String = "Barjestegi_Hokm"
    Public Const _FogholadeShoghl_Hokm_TbHeaderHokm580 As String = "FogholadeShoghl_Hokm"
    Public Const _FogholadeSakhtiKar_Hokm_TbHeaderHokm580 As String = "FogholadeSakhtiKar_Hokm"
    Public Const _FogholadeIsargari51_Hokm_TbHeaderHokm580 As String = "FogholadeIsarGari51_Hokm"
    Public Const _MabeoTefavoteT2BandZM87Isaragran_Hokm_TbHeaderHokm580 As String = "MabeoTefavoteT2BandZM87Isaragran_Hokm"
    Public Const _Vige_Hokm_TbHeaderHokm580 As String = "Vige_Hokm"
    Public Const _HadeaghlDaryafti_Hokm_TbHeaderHokm580 As String = "HadeaghlDaryafti_Hokm"
    Public Const _FogholAdeNeshanhaIDolai_Hokm_TbHeaderHokm580 As String = "FogholAdeNeshanhaiDolai_Hokm"
    Public Const _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm_TbHeaderHokm580 As String = "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm"

    Public Const _Aelemandi_Hokm_TbHeaderHokm580 As String = "Aelemandi_Hokm"
    Public Const _Olad_Hokm_TbHeaderHokm580 As String = "Olad_Hokm"
    Public Const _ToseaYafteh_Hokm_TbHeaderHokm580 As String = "ToseaYafteh_Hokm"
    Public Const _BadiAbohava_Hokm_TbHeaderHokm580 As String = "BadiAbohava_Hokm"

    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm"
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm"
    ''' <summary>
    ''' Like its unsuffixed counterpart above, this value has no year part and ends in _Hokm.
    ''' </summary>
    Public Const _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm_View_TbHeaderHokm580 As String = "TafavotTatbigh_J_1_B_Alef_T_12_Hokm"

    Public Const _TafavotTatbighSal90_Hokm_TbHeaderHokm580 As String = "TafavotTatbighSal90_Hokm"
    Public Const _TafavotTatbighKalanshahr_Hokm_TbHeaderHokm580 As String = "TafavotTatbighKalanshahr_Hokm"

    Public Const _FogholadeHemayatGhazai_Hokm_TbHeaderHokm580 As String = "FogholadeHemayatGhazai_Hokm"
    Public Const _TafavotTatbigh_Maghamat_Hokm_TbHeaderHokm580 As String = "TafavotTatbigh_Maghamat_Hokm"

    Public Const _RotbeBandi_Hokm_TbHeaderHokm580 As String = "FogholadeRotbeBandi_Hokm"
    Public Const _Tarmim_Hokm_TbHeaderHokm580 As String = "Tarmim_Hokm"
    Public Const _FogholadeTakhassosi_Hokm_TbHeaderHokm580 As String = "FogholadeTakhassosi_Hokm"


    Public Const _Tadil_Hokm_TbHeaderHokm580 As String = "Tadil_Hokm"
    Public Const _TafavotBandYe98_Hokm_TbHeaderHokm580 As String = "TafavotBandYe98_Hokm"
    Public Const _Type_For_Form_Hokm_TbHeaderHokm580 As String = "Type_For_Form_Hokm"

    ''' <summary>
    ''' The schema is built here, once per instance. The per-position columns therefore reflect what
    ''' ClsGlobal reports at construction time, and a later change there does not reach an existing
    ''' instance.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Adds the fixed header columns, then the per-position detail columns. It is called from New.
    ''' Calling it again on the same instance would make Columns.Add raise a DuplicateNameException,
    ''' because every name would already be present.
    ''' </summary>
    Sub _BuildTable()
        TableName = _TablesName

        ' DtEnd and DtStart are String columns, so dates are held as text. Almost every other
        ' fixed header column is Int64.
        Columns.Add(_DtEnd_TbHeaderHokm580, Type.GetType("System.String"))

        Columns.Add(_DtStart_TbHeaderHokm580, Type.GetType("System.String"))

        Columns.Add(_MSum_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Per_TbHeaderHokm580, Type.GetType("System.Int64"))

        Columns.Add(_Post_TbHeaderHokm580, Type.GetType("System.String"))

        Columns.Add(_RotbeShoghli_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_PerfectTalent_TbHeaderHokm580, Type.GetType("System.Int64"))

        Columns.Add(_ID_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_ID_TbPrs, Type.GetType("System.Int64"))
        Columns.Add(_Tabaghe_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Sal_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Raste_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Type_TbHeaderHokm580, Type.GetType("System.Int64"))

        Columns.Add(_TypeEstekhdam_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_TypeIsar_TbHeaderHokm580, Type.GetType("System.Int64"))


        Columns.Add(_ID_TbH580, Type.GetType("System.Int64"))

        Columns.Add(_RotbeHerfei_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_ID_TbUser, Type.GetType("System.Int64"))
        Columns.Add(_ID_TbHeaderHokm580_Transfer, Type.GetType("System.Int64"))

        Columns.Add(_Score_TbHeaderHokm580, Type.GetType("System.Int64"))

        Columns.Add(_GradeRotbe_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_ChildNo_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Show_None_Calc_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Course_TbHeaderHokm580, Type.GetType("System.Int64"))
        '************************************************************************************************************

        Columns.Add(_Tabaghe_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_RotbeShoghli_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_PerfectTalent_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_RotbeHerfei_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_GradeRotbe_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        ' DarsadZarib is placed among the _Hokm columns. It is Int64 here, while InfoTable holds
        ' it as Double.
        Columns.Add(_DarsadZarib_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Course_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Raste_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Rank_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Rank_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        ' Columns.Add with only a name creates a String column. Values read into it are therefore
        ' kept as text.
        Columns.Add(_Load_From_Personli_TbHeaderHokm580)
        Columns.Add(_Post_Maghamat_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Post_Maghamat_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        ' The two parameter columns are String. The Last_ and Max_Score_ columns that follow are
        ' Int64 and Double.
        Columns.Add(_Calculated_Parameter_TbHeaderHokm580, Type.GetType("System.String"))
        Columns.Add(_Current_Parameter_TbHeaderHokm580, Type.GetType("System.String"))

        Columns.Add(_Last_Tadil_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Last_TafavotBandYe98_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))
        Columns.Add(_Max_Score_Tadil_Hokm_TbHeaderHokm580, Type.GetType("System.Double"))
        Columns.Add(_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580, Type.GetType("System.Double"))

        ' MSum_Hokm is Int64. All three SQL forms fill it with the constant 0.
        Columns.Add(_MSum_Hokm_TbHeaderHokm580, Type.GetType("System.Int64"))


        '************************************************************************************************************

        For i As Integer = 1 To (ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1)
            ' _Fi is the per-position value name and _Score is the score name, both looked up with
            ' False as the third argument. Only _Fi is checked for Nothing, so a position whose Fi
            ' name is Nothing adds no columns at all.
            Dim _Fi As String = ClsGlobal._GetNamesItem_For_Position(i, "Fi", False)
            Dim _Score As String = ClsGlobal._GetNamesItem_For_Position(i, _Score_TbHeaderHokm580, False)
            If (IsNothing(_Fi) = False) Then
                ' Each kept position adds five columns in this order: value (Int64), score
                ' (Double), value_Hokm (Int64), score_Hokm (Double), then the id column. For
                ' example, at i = 2 with names X and Y, it adds X, Y, X_Hokm, Y_Hokm and
                ' ID_TbDetailHokm580_2.
                Columns.Add(_Fi, Type.GetType("System.Int64"))
                Columns.Add(_Score, Type.GetType("System.Double"))
                Columns.Add(_Fi & "_Hokm", Type.GetType("System.Int64"))
                Columns.Add(_Score & "_Hokm", Type.GetType("System.Double"))

                ' The id column takes the loop counter, so positions skipped for a Nothing name
                ' leave gaps, such as _1 and _3 with no _2.
                Columns.Add(_ID_TbDetailHokm580_index & i, Type.GetType("System.Int64"))
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns only a comma-separated select list, with no SELECT keyword, FROM, join or WHERE. The
    ''' caller's query must expose every name referenced, including the table alias Tb85 and each
    ''' detail table name that ClsGlobal returns. A _Type_Value_Return value matching none of the
    ''' three cases returns String.Empty.
    ''' </summary>
    Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _SqlCommand As String = String.Empty
        Dim CaptionItem_Hokam_Detail_Score As String
        Dim NamesItem As String
        Dim TablesName As String
        Dim CaptionItem_Detail_Hokm As String
        Dim CaptionItem_Detail_Hokm_Score As String
        Dim TablesName_Detail_Hokm As String
        ' All three branches aim their aliases at the column names built by _BuildTable. They
        ' differ in how each source expression is written.
        Select Case _Var_Type_Value_Return_Select
            ' The header form reads columns named <Name>_TbHeaderHokm580 and aliases each one to
            ' the matching constant. Each entry in this fixed part ends in a comma followed by a
            ' space.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _SqlCommand &= "DtEnd_TbHeaderHokm580 as " & _DtEnd_TbHeaderHokm580 & ", "

                _SqlCommand &= "Dtstart_TbHeaderHokm580 as " & _DtStart_TbHeaderHokm580 & ", "


                _SqlCommand &= "MSum_TbHeaderHokm580 as " & _MSum_TbHeaderHokm580 & ", "

                _SqlCommand &= "Per_TbHeaderHokm580 as " & _Per_TbHeaderHokm580 & ", "

                _SqlCommand &= "Post_TbHeaderHokm580 as " & _Post_TbHeaderHokm580 & ", "

                _SqlCommand &= "RotbeShoghli_TbHeaderHokm580 as " & _RotbeShoghli_TbHeaderHokm580 & ", "
                _SqlCommand &= "PerfectTalent_TbHeaderHokm580 as " & _PerfectTalent_TbHeaderHokm580 & ", "

                ' The Id_TbHokm alias is written literally here rather than taken from
                ' _ID_TbHeaderHokm580.
                _SqlCommand &= "ID_TbHeaderHokm580 as Id_TbHokm, "
                _SqlCommand &= "ID_TbPrs as Id_TbPrs, "
                _SqlCommand &= "Tabaghe_TbHeaderHokm580 as " & _Tabaghe_TbHeaderHokm580 & ", "
                _SqlCommand &= "Sal_TbHeaderHokm580 as " & _Sal_TbHeaderHokm580 & ", "
                _SqlCommand &= "Raste_TbHeaderHokm580 as " & _Raste_TbHeaderHokm580 & ", "
                _SqlCommand &= "Type_TbHeaderHokm580 as " & _Type_TbHeaderHokm580 & ", "

                _SqlCommand &= "TypeEstekhdam_TbHeaderHokm580 as " & _TypeEstekhdam_TbHeaderHokm580 & ", "

                _SqlCommand &= "TypeIsar_TbHeaderHokm580 as " & _TypeIsar_TbHeaderHokm580 & ", "

                ' ID_TbH580 and, further down, ID_TbUser are read under the same name they are
                ' aliased to.
                _SqlCommand &= _ID_TbH580 & " as " & _ID_TbH580 & ", "

                _SqlCommand &= "RotbeHerfei_TbHeaderHokm580 as " & _RotbeHerfei_TbHeaderHokm580 & ", "

                _SqlCommand &= _ID_TbUser & " as " & _ID_TbUser & ", "
                _SqlCommand &= "ID_TbHeaderHokm580_Transfer as " & _ID_TbHeaderHokm580_Transfer & ", "

                _SqlCommand &= "Score_TbHeaderHokm580 as " & _Score_TbHeaderHokm580 & ", "

                _SqlCommand &= "GradeRotbe_TbHeaderHokm580 as " & _GradeRotbe_TbHeaderHokm580 & ", "
                _SqlCommand &= "ChildNo_TbHeaderHokm580 as " & _ChildNo_TbHeaderHokm580 & ", "

                _SqlCommand &= "Show_None_Calc_TbHeaderHokm580 as " & _Show_None_Calc_TbHeaderHokm580 & ", "


                _SqlCommand &= "Course_TbHeaderHokm580 as " & _Course_TbHeaderHokm580 & ", "
                '************************************************************************************************************

                _SqlCommand &= "Tabaghe_Hokm_TbHeaderHokm580 as " & _Tabaghe_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "RotbeShoghli_Hokm_TbHeaderHokm580 as " & _RotbeShoghli_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "PerfectTalent_Hokm_TbHeaderHokm580 as " & _PerfectTalent_Hokm_TbHeaderHokm580 & ", "

                _SqlCommand &= "RotbeHerfei_Hokm_TbHeaderHokm580 as " & _RotbeHerfei_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "GradeRotbe_Hokm_TbHeaderHokm580 as " & _GradeRotbe_Hokm_TbHeaderHokm580 & ", "

                _SqlCommand &= "DarsadZarib_TbHeaderHokm580 as " & _DarsadZarib_TbHeaderHokm580 & ", "
                _SqlCommand &= "Course_Hokm_TbHeaderHokm580 as " & _Course_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "Raste_Hokm_TbHeaderHokm580 as " & _Raste_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "Rank_TbHeaderHokm580 as " & _Rank_TbHeaderHokm580 & ", "
                _SqlCommand &= "Rank_Hokm_TbHeaderHokm580 as " & _Rank_Hokm_TbHeaderHokm580 & ", "

                _SqlCommand &= "Load_From_Personli_TbHeaderHokm580 as " & _Load_From_Personli_TbHeaderHokm580 & ", "

                _SqlCommand &= "Post_Maghamat_TbHeaderHokm580 as " & _Post_Maghamat_TbHeaderHokm580 & ", "
                _SqlCommand &= "Post_Maghamat_Hokm_TbHeaderHokm580 as " & _Post_Maghamat_Hokm_TbHeaderHokm580 & ", "

                _SqlCommand &= "Calculated_Parameter_TbHeaderHokm580 as " & _Calculated_Parameter_TbHeaderHokm580 & ", "
                _SqlCommand &= "Current_Parameter_TbHeaderHokm580 as " & _Current_Parameter_TbHeaderHokm580 & ", "
                _SqlCommand &= "_Last_Tadil_Hokm_TbHeaderHokm580 as " & _Last_Tadil_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "Last_TafavotBandYe98_Hokm_TbHeaderHokm580 as " & _Last_TafavotBandYe98_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "Max_Score_Tadil_Hokm_TbHeaderHokm580 as " & _Max_Score_Tadil_Hokm_TbHeaderHokm580 & ", "
                _SqlCommand &= "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 as " & _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 & ", "

                ' The alias is the literal source name, and no constant in this class holds it.
                _SqlCommand &= "CodePost_Calrorio_TbHeaderHokm580 as CodePost_Calrorio_TbHeaderHokm580, "


                ' MSum_Hokm is the literal 0 in every branch rather than a value read from a
                ' source column.
                _SqlCommand &= " 0 as MSum_Hokm, "

                ' This loop uses the same position range and the same Nothing test on the Fi name
                ' as _BuildTable. The per-position entries therefore come out in the same order as
                ' the columns built there, provided ClsGlobal returns the same names.
                For i As Integer = 1 To (ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1)
                    TablesName = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
                    NamesItem = ClsGlobal._GetNamesItem_For_Position(i, "Fi", False)
                    ' The score name is looked up with True as the third argument here, while
                    ' _BuildTable passes False. What that flag changes is decided inside
                    ' ClsGlobal.
                    CaptionItem_Hokam_Detail_Score = ClsGlobal._GetNamesItem_For_Position(i, _Score_TbHeaderHokm580, True)
                    If (IsNothing(NamesItem) = False) Then
                        ' The header form writes the per-position names bare, with no table prefix
                        ' and no alias. The source must already expose columns with exactly these
                        ' names, and the id entry likewise appears as a bare ID_TbDetailHokm580_i.
                        _SqlCommand &= NamesItem & ", "
                        _SqlCommand &= CaptionItem_Hokam_Detail_Score & ", "
                        _SqlCommand &= NamesItem & "_Hokm, "
                        _SqlCommand &= CaptionItem_Hokam_Detail_Score & "_Hokm, "
                        ' This entry ends in a bare comma, unlike the comma-and-space endings of
                        ' the fixed entries above.
                        _SqlCommand &= _ID_TbDetailHokm580_index & i & ","

                    End If
                Next
                ' Remove drops only the final character. When at least one position was emitted,
                ' that character is the comma after the last id entry.
                _SqlCommand = _SqlCommand.Remove(_SqlCommand.Length - 1, 1)
            ' Each header column except Tb85.Col1454 is passed to
            ' ClsGlobal._GetString_DecryptByPassPhrase with its source column, its alias and the
            ' same fixed trailing arguments. Each returned text becomes one select-list entry,
            ' followed by a comma.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase


                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1460", _DtEnd_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1459", _DtStart_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1465", _MSum_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1461", _Per_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1464", _Post_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1463", _RotbeShoghli_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2132", _PerfectTalent_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Id_TbHokm is selected directly from Tb85.Col1454 without the helper. Its alias
                ' is written literally, as in the other branches.
                _SqlCommand &= "Tb85.Col1454 as Id_TbHokm,"
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1455", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1462", _Tabaghe_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1466", _Sal_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1467", _Raste_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1468", _Type_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1472", _TypeEstekhdam_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1473", _TypeIsar_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1456", _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","


                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1474", _RotbeHerfei_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1457", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1458", _ID_TbHeaderHokm580_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1475", _Score_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1476", _GradeRotbe_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1469", _ChildNo_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1470", _Show_None_Calc_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1471", _Course_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                '************************************************************************************************************

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1477", _Tabaghe_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1478", _RotbeShoghli_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' This column has a source number outside the run used by its neighbours, as
                ' PerfectTalent does above. Each number here must match the caption branch's entry
                ' for the same alias.
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2133", _PerfectTalent_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1479", _RotbeHerfei_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1480", _GradeRotbe_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1481", _DarsadZarib_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1482", _Course_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1483", _Raste_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1490", _Rank_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1491", _Rank_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1484", _Load_From_Personli_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1485", _Post_Maghamat_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1486", _Post_Maghamat_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1488", _Calculated_Parameter_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1489", _Current_Parameter_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","


                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1492", _Last_Tadil_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1493", _Last_TafavotBandYe98_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1494", _Max_Score_Tadil_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1495", _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                ' The alias is passed as a literal string because no constant holds this name.
                _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col2144", "CodePost_Calrorio_TbHeaderHokm580", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                ' This entry ends in a bare comma, as every entry in this branch does.
                _SqlCommand &= " 0 as MSum_Hokm,"

                ' Same range and Nothing test as _BuildTable. Here each position also supplies the
                ' detail table name that prefixes its five source columns.
                For i As Integer = 1 To (ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1)

                    ' TablesName_Detail_Hokm is used as the table qualifier, so the caller's FROM
                    ' must make that name available for every emitted position.
                    TablesName_Detail_Hokm = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
                    CaptionItem_Detail_Hokm = ClsGlobal._GetNamesItem_For_Position(i, "Fi", False)
                    CaptionItem_Detail_Hokm_Score = ClsGlobal._GetNamesItem_For_Position(i, _Score_TbHeaderHokm580, True)
                    If (IsNothing(CaptionItem_Detail_Hokm) = False) Then
                        ' Col1497 feeds the value alias, Col1499 the score alias, and Col1498 and
                        ' Col1500 their _Hokm counterparts. This is the same five-entry order that
                        ' _BuildTable uses per position.
                        _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(TablesName_Detail_Hokm & ".Col1497", CaptionItem_Detail_Hokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                        _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(TablesName_Detail_Hokm & ".Col1499", CaptionItem_Detail_Hokm_Score, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                        _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(TablesName_Detail_Hokm & ".Col1498", CaptionItem_Detail_Hokm & "_Hokm", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                        _SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(TablesName_Detail_Hokm & ".Col1500", CaptionItem_Detail_Hokm_Score & "_Hokm", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                        ' The per-position id is read straight from Col1502 without the helper and
                        ' aliased with the position number, for example ID_TbDetailHokm580_4 at i
                        ' = 4.
                        _SqlCommand &= TablesName_Detail_Hokm & ".Col1502" & " as " & _ID_TbDetailHokm580_index & i & ","
                    End If
                Next
                ' Every entry in this branch ends in a bare comma, so Remove always strips a
                ' comma, even when no position was emitted.
                _SqlCommand = _SqlCommand.Remove(_SqlCommand.Length - 1, 1)
            ' Reads the same Tb85 source columns as the branch above, but directly, with literal
            ' aliases. Each literal must stay equal to the value of the matching constant. For
            ' example, Tb85.Col1478 as Rotbe_Hokm pairs with _RotbeShoghli_Hokm_TbHeaderHokm580.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                _SqlCommand &= "Tb85.Col1460 as DtEnd,"
                _SqlCommand &= "Tb85.Col1459 as Dtstart,"
                _SqlCommand &= "Tb85.Col1465 as MSum,"
                _SqlCommand &= "Tb85.Col1461 as Per,"
                _SqlCommand &= "Tb85.Col1464 as Post,"
                _SqlCommand &= "Tb85.Col1463 as RotbeShoghli,"
                _SqlCommand &= "Tb85.Col2132 as PerfectTalent,"
                ' As in the other branches, the Tb85.Col1454 entry carries the literal alias
                ' Id_TbHokm.
                _SqlCommand &= "Tb85.Col1454 as Id_TbHokm,"
                _SqlCommand &= "Tb85.Col1455 as Id_TbPrs,"
                _SqlCommand &= "Tb85.Col1462 as Tabaghe,"
                _SqlCommand &= "Tb85.Col1466 as Sal,"
                _SqlCommand &= "Tb85.Col1467 as Raste,"
                _SqlCommand &= "Tb85.Col1468 as Type,"
                _SqlCommand &= "Tb85.Col1472 as TypeEstekhdam_Hokm,"
                _SqlCommand &= "Tb85.Col1473 as TypeIsar_Hokm,"
                _SqlCommand &= "Tb85.Col1456 as ID_TbH580,"
                _SqlCommand &= "Tb85.Col1474 as RotbeHerfei,"
                _SqlCommand &= "Tb85.Col1457 as ID_TbUser,"
                _SqlCommand &= "Tb85.Col1458 as ID_TbHokm_Transfer,"
                _SqlCommand &= "Tb85.Col1475 as Score,"
                _SqlCommand &= "Tb85.Col1476 as GradeRotbe,"
                _SqlCommand &= "Tb85.Col1469 as ChildNo,"
                ' The literal alias Show matches the value of _Show_None_Calc_TbHeaderHokm580, not
                ' its name.
                _SqlCommand &= "Tb85.Col1470 as Show,"
                _SqlCommand &= "Tb85.Col1471 as Course,"
                '************************************************************************************************************
                _SqlCommand &= "Tb85.Col1477 as Tabaghe_Hokm,"
                _SqlCommand &= "Tb85.Col1478 as Rotbe_Hokm,"
                _SqlCommand &= "Tb85.Col2133 as PerfectTalent_Hokm,"
                _SqlCommand &= "Tb85.Col1479 as RotbeHerfei_Hokm,"
                _SqlCommand &= "Tb85.Col1480 as GradeRotbe_Hokm,"
                _SqlCommand &= "Tb85.Col1481 as DarsadZarib,"
                _SqlCommand &= "Tb85.Col1482 as Course_Hokm,"
                _SqlCommand &= "Tb85.Col1483 as Raste_Hokm,"
                _SqlCommand &= "Tb85.Col1490 as Rank,"
                _SqlCommand &= "Tb85.Col1491 as Rank_Hokm,"

                _SqlCommand &= "Tb85.Col1484 as Load_From_Personli,"
                _SqlCommand &= "Tb85.Col1485 as Post_Maghamat,"
                _SqlCommand &= "Tb85.Col1486 as Post_Maghamat_Hokm,"

                _SqlCommand &= "Tb85.Col1488 as Calculated_Parameter,"
                _SqlCommand &= "Tb85.Col1489 as Current_Parameter,"


                _SqlCommand &= "Tb85.Col1492 as Last_Tadil_Hokm,"
                _SqlCommand &= "Tb85.Col1493 as Last_TafavotBandYe98_Hokm,"
                _SqlCommand &= "Tb85.Col1494 as Max_Score_Tadil_Hokm,"
                _SqlCommand &= "Tb85.Col1495 as Max_Score_TafavotBandYe98_Hokm,"
                ' The source column and alias match the header branch's literal
                ' CodePost_Calrorio_TbHeaderHokm580.
                _SqlCommand &= "Tb85.Col2144 as CodePost_Calrorio_TbHeaderHokm580,"


                _SqlCommand &= " 0 as MSum_Hokm,"

                ' Same range and Nothing test as the other two loops, so all three forms emit the
                ' same positions.
                For i As Integer = 1 To (ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1)

                    TablesName_Detail_Hokm = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
                    CaptionItem_Detail_Hokm = ClsGlobal._GetNamesItem_For_Position(i, "Fi", False)
                    CaptionItem_Detail_Hokm_Score = ClsGlobal._GetNamesItem_For_Position(i, _Score_TbHeaderHokm580, True)
                    If (IsNothing(CaptionItem_Detail_Hokm) = False) Then
                        ' Five plain aliased entries per emitted position, in the same order as
                        ' the decrypt branch, with the detail table name as qualifier.
                        _SqlCommand &= TablesName_Detail_Hokm & ".Col1497 as " & CaptionItem_Detail_Hokm & ","
                        _SqlCommand &= TablesName_Detail_Hokm & ".Col1499 as " & CaptionItem_Detail_Hokm_Score & ","

                        _SqlCommand &= TablesName_Detail_Hokm & ".Col1498 as " & CaptionItem_Detail_Hokm & "_Hokm,"
                        _SqlCommand &= TablesName_Detail_Hokm & ".Col1500 as " & CaptionItem_Detail_Hokm_Score & "_Hokm,"
                        _SqlCommand &= TablesName_Detail_Hokm & ".Col1502" & " as " & _ID_TbDetailHokm580_index & i & ","
                    End If
                Next
                ' As in the decrypt branch, every entry ends in a comma, so this always removes a
                ' comma.
                _SqlCommand = _SqlCommand.Remove(_SqlCommand.Length - 1, 1)
        End Select
        ' The result is returned by assigning to the function name.
        _GetSqlCommand = _SqlCommand
    End Function

    ''' <summary>
    ''' LastHokm_Find_By_Exist_Fi has no explicit value, so it takes the previous value plus one,
    ''' which is 3.
    ''' </summary>
    Enum Selection
        LastHokm = 1
        LastHokm_Nserial = 2
        LastHokm_Find_By_Exist_Fi

    End Enum

    ''' <summary>
    ''' Holds one record's values in plain fields, separate from the DataTable rows. Each value has
    ''' a matching _Update_ flag of type ClsGlobal._Updated. The class only declares and initialises
    ''' these fields, so callers must fill the values and set the flags themselves.
    ''' </summary>
    Public Class InfoTable

        '************************************************************************************************************
        'tables
        Public _DtStart_TbHeaderHokm580 As String = String.Empty
        Public _DtEnd_TbHeaderHokm580 As String = String.Empty
        '***********************
        Public _Per_TbHeaderHokm580 As Integer = 0

        '************************************************************************************************************
        Public _Tabaghe_TbHeaderHokm580 As Integer = 0
        ''' <summary>
        ''' This field has no constant with the same stem in this class.
        ''' </summary>
        Public _Rotbe_TbHeaderHokm580 As Integer = 0

        Public _Post_TbHeaderHokm580 As String = String.Empty
        '***********************
        '***********************
        Public _Shoghl_TbHeaderHokm580 As Double = 0
        Public _FogholadeModiriat_TbHeaderHokm580 As Double = 0
        Public _Shaghel_TbHeaderHokm580 As Double = 0
        ''' <summary>
        ''' TafavotTatbigh is Long while its neighbours in this block are Double.
        ''' </summary>
        Public _TafavotTatbigh_TbHeaderHokm580 As Long = 0
        Public _FogholadeIsargari_TbHeaderHokm580 As Double = 0
        Public _KhGang_TbHeaderHokm580 As Double = 0
        Public _Barjestegi_TbHeaderHokm580 As Double = 0
        Public _FogholadeShoghl_TbHeaderHokm580 As Double = 0
        Public _FogholadeSakhtiKar_TbHeaderHokm580 As Double = 0
        Public _Tadil_TbHeaderHokm580 As Double = 0
        Public _FogholadeIsargari51_TbHeaderHokm580 As Double = 0
        Public _MabeoTefavoteT2BandZM87Isaragran_TbHeaderHokm580 As Double = 0
        Public _Vige_TbHeaderHokm580 As Double = 0
        ''' <summary>
        ''' MSum is Long, which matches the Int64 MSum column.
        ''' </summary>
        Public _MSum_TbHeaderHokm580 As Long = 0

        Public _ID_TbHeaderHokm580 As Long = 0
        Public _ID_TbPrs As Long = 0
        Public _ID_TbHokm_Transfer_TbHeaderHokm580 As Long = 0

        Public _Sal_TbHeaderHokm580 As Long = 0
        Public _Raste_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' Typed as the nested Selection enum but initialised to 0, which is below every named
        ''' value (1 to 3). A record that is never assigned therefore holds a value that matches no
        ''' member.
        ''' </summary>
        Public _Selection_TbHeaderHokm580 As Selection = 0

        '**********************************************
        Public _Type_TbHeaderHokm580 As Integer
        '***********************
        Public _TypeEstekhdam_Hokm_TbHeaderHokm580 As Integer = 0
        Public _TypeIsar_Hokm_TbHeaderHokm580 As Integer = 0
        '************************************************************************************************************
        Public _ID_TbH580 As Long = 0
        Public _RotbeHerfei_TbHeaderHokm580 As Integer = 0
        Public _ChildNo_TbHeaderHokm580 As Integer = 0

        Public _ID_TbUser_TbHeaderHokm580 As Long = 0
        Public _ID_TbRegion_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' Defaults to ClsGlobal._Selection._By_Prs. This is a different enum from the nested
        ''' Selection used by _Selection_TbHeaderHokm580.
        ''' </summary>
        Public _selected_TbHeaderHokm580 As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs


        ''' <summary>
        ''' Score is Integer here while its DataTable column is Int64, with the same narrowing limit
        ''' as _Per_TbHeaderHokm580.
        ''' </summary>
        Public _Score_TbHeaderHokm580 As Integer = 0
        Public _TafavotBandYe98_TbHeaderHokm580 As Long = 0
        Public _Aelemandi_TbHeaderHokm580 As Long = 0
        Public _Olad_TbHeaderHokm580 As Long = 0
        Public _ToseaYafteh_TbHeaderHokm580 As Long = 0
        Public _BadiAbohava_TbHeaderHokm580 As Long = 0

        Public _GradeRotbe_TbHeaderHokm580 As Long = 0


        Public _Show_None_Calc_TbHeaderHokm580 As Long = 0
        Public _Course_TbHeaderHokm580 As Integer = 0

        ''' <summary>
        ''' The Fi value is Long and its score below is Double, which mirrors the Int64 value
        ''' columns and Double score columns that _BuildTable creates per position.
        ''' </summary>
        Public _Fi_Tadil_Calc_TbHeaderHokm580 As Long = 0
        Public _Score_Tadil_Hokm_TbHeaderHokm580 As Double = 0

        Public _HadeaghlDaryafti_TbHeaderHokm580 As Long = 0
        Public _FogholAdeNeshanhaIDolai_TbHeaderHokm580 As Long = 0
        Public _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_TbHeaderHokm580 As Long = 0

        Public _Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As Double = 0
        Public _TafavotTatbighSal90_TbHeaderHokm580 As Long = 0
        Public _TafavotTatbighKalanshahr_TbHeaderHokm580 As Long = 0
        Public _FogholadeHemayatGhazai_TbHeaderHokm580 As Long = 0

        Public _Tabaghe_Hokm_TbHeaderHokm580 As Long = 0
        Public _Rotbe_Hokm_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' The _Hokm counterparts mostly repeat the types of the unsuffixed fields above.
        ''' RotbeHerfei_Hokm and GradeRotbe_Hokm differ: they are Double here.
        ''' </summary>
        Public _Shoghl_Hokm_TbHeaderHokm580 As Double = 0
        Public _FogholadeModiriat_Hokm_TbHeaderHokm580 As Double = 0
        Public _Shaghel_Hokm_TbHeaderHokm580 As Double = 0
        Public _TafavotTatbigh_Hokm_TbHeaderHokm580 As Long = 0
        Public _FogholadeIsargari_Hokm_TbHeaderHokm580 As Double = 0
        Public _KhGang_Hokm_TbHeaderHokm580 As Double = 0
        Public _Barjestegi_Hokm_TbHeaderHokm580 As Double = 0
        Public _FogholadeShoghl_Hokm_TbHeaderHokm580 As Double = 0
        Public _FogholadeSakhtiKar_Hokm_TbHeaderHokm580 As Double = 0
        Public _FogholadeIsargari51_Hokm_TbHeaderHokm580 As Double = 0
        Public _MabeoTefavoteT2BandZM87Isaragran_Hokm_TbHeaderHokm580 As Double = 0
        Public _Vige_Hokm_TbHeaderHokm580 As Double = 0

        ''' <summary>
        ''' This field is Double, but its DataTable column is Int64. Writing it back goes through a
        ''' Double-to-Long conversion, which in Visual Basic rounds fractions to the nearest even
        ''' number.
        ''' </summary>
        Public _RotbeHerfei_Hokm_TbHeaderHokm580 As Double = 0
        Public _GradeRotbe_Hokm_TbHeaderHokm580 As Double = 0

        Public _HadeaghlDaryafti_Hokm_TbHeaderHokm580 As Double = 0
        Public _FogholAdeNeshanhaIDolai_Hokm_TbHeaderHokm580 As Double = 0
        Public _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm_TbHeaderHokm580 As Double = 0

        ''' <summary>
        ''' DarsadZarib is Double here, but Int64 in the DataTable built above.
        ''' </summary>
        Public _DarsadZarib_TbHeaderHokm580 As Double = 0
        Public _Course_Hokm_TbHeaderHokm580 As Integer = 0
        Public _Raste_Hokm_TbHeaderHokm580 As Integer = 0

        Public _Aelemandi_Hokm_TbHeaderHokm580 As Long = 0
        Public _Olad_Hokm_TbHeaderHokm580 As Double = 0
        Public _ToseaYafteh_Hokm_TbHeaderHokm580 As Double = 0
        Public _BadiAbohava_Hokm_TbHeaderHokm580 As Double = 0

        ''' <summary>
        ''' This _Hokm field is Double, while its unsuffixed counterpart further down is Long.
        ''' </summary>
        Public _TafavotTatbigh_J_1_B_Alef_T_12_Hokm_TbHeaderHokm580 As Double = 0
        Public _TafavotTatbighSal90_Hokm_TbHeaderHokm580 As Long = 0
        Public _TafavotTatbighKalanshahr_Hokm_TbHeaderHokm580 As Long = 0
        Public _FogholadeHemayatGhazai_Hokm_TbHeaderHokm580 As Long = 0

        ''' <summary>
        ''' Load_From_Personli is Integer here, but its DataTable column has the default String
        ''' type, so moving a value between them needs a conversion.
        ''' </summary>
        Public _Load_From_Personli_TbHeaderHokm580 As Integer = 0
        Public _Post_Maghamat_TbHeaderHokm580 As Integer = 0
        Public _TafavotTatbigh_Maghamat_TbHeaderHokm580 As Long = 0

        Public _Post_Maghamat_Hokm_TbHeaderHokm580 As Integer = 0
        Public _TafavotTatbigh_Maghamat_Hokm_TbHeaderHokm580 As Long = 0

        Public _Score_Vige_TbHeaderHokm580 As Double = 0
        Public _Score_RotbeBandi_TbHeaderHokm580 As Double = 0
        ''' <summary>
        ''' Both parameter fields are strings, matching their String columns.
        ''' </summary>
        Public _Calculated_Parameter_TbHeaderHokm580 As String = String.Empty
        Public _Current_Parameter_TbHeaderHokm580 As String = String.Empty

        Public _TafavotTatbigh_J_1_B_Alef_T_12_TbHeaderHokm580 As Long = 0
        Public _RotbeBandi_TbHeaderHokm580 As Long = 0
        Public _RotbeBandi_Hokm_TbHeaderHokm580 As Long = 0
        Public _Rank_TbHeaderHokm580 As Long = 0
        Public _Rank_Hokm_TbHeaderHokm580 As Long = 0
        Public _Tarmim_TbHeaderHokm580 As Long = 0
        Public _Tarmim_Hokm_TbHeaderHokm580 As Long = 0
        Public _Tadil_Hokm_TbHeaderHokm580 As Long = 0
        Public _TafavotBandYe98_Hokm_TbHeaderHokm580 As Long = 0
        ''' <summary>
        ''' The Last_ values are Long and the Max_Score_ values are Double, the same types as their
        ''' DataTable columns.
        ''' </summary>
        Public _Last_Tadil_Hokm_TbHeaderHokm580 As Long = 0
        Public _Last_TafavotBandYe98_Hokm_TbHeaderHokm580 As Long = 0
        Public _Max_Score_Tadil_Hokm_TbHeaderHokm580 As Double = 0
        Public _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As Double = 0
        ''' <summary>
        ''' This field's name matches the _Type_For_Form_Hokm constant, but _BuildTable creates no
        ''' column for it.
        ''' </summary>
        Public _Type_For_Form_Hokm_TbHeaderHokm580 As Integer = 0
        '----------------------------
        Public _Update_DtStart_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEnd_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Per_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tabaghe_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rotbe_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Shoghl_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeModiriat_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shaghel_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeIsargari_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_KhGang_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Barjestegi_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeShoghl_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeSakhtiKar_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tadil_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeIsargari51_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MabeoTefavoteT2BandZM87Isaragran_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Vige_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_MSum_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sal_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_ChildNo_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' This flag has no initialiser, so it holds the zero value of ClsGlobal._Updated. There is
        ''' also no value field named Status in this class.
        ''' </summary>
        Public _Update_Status_Hokm_TbHeaderHokm580 As ClsGlobal._Updated

        Public _Update_TypeEstekhdam_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsar_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_RotbeHerfei_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotBandYe98_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Aelemandi_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Olad_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ToseaYafteh_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BadiAbohava_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_GradeRotbe_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No


        Public _Update_Show_None_Calc_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' This flag pairs with _Fi_Tadil_Calc_TbHeaderHokm580, and the next one pairs with
        ''' _Score_Tadil_Hokm_TbHeaderHokm580.
        ''' </summary>
        Public _Update_Fi_Tadil_Calc_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Tadil_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_HadeaghlDaryafti_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholAdeNeshanhaIDolai_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighSal90_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighKalanshahr_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeHemayatGhazai_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Course_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Tabaghe_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rotbe_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Shoghl_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeModiriat_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shaghel_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeIsargari_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_KhGang_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Barjestegi_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeShoghl_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeSakhtiKar_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeIsargari51_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MabeoTefavoteT2BandZM87Isaragran_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Vige_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_RotbeHerfei_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_HadeaghlDaryafti_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholAdeNeshanhaIDolai_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Like _Update_Status_Hokm_TbHeaderHokm580, this flag has no initialiser and starts at the
        ''' enum's zero value rather than an explicit _Updated._No.
        ''' </summary>
        Public _Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm_TbHeaderHokm580 As ClsGlobal._Updated


        Public _Update_DarsadZarib_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Aelemandi_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Olad_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ToseaYafteh_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BadiAbohava_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' This flag pairs with the Double field
        ''' _TafavotTatbigh_J_1_B_Alef_T_12_Hokm_TbHeaderHokm580, and
        ''' _Update_TafavotTatbigh_J_1_B_Alef_T_12_TbHeaderHokm580 below pairs with its Long
        ''' counterpart.
        ''' </summary>
        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighSal90_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbighKalanshahr_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FogholadeHemayatGhazai_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Load_From_Personli_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post_Maghamat_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh_Maghamat_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post_Maghamat_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh_Maghamat_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_Vige_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_RotbeBandi_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotTatbigh_J_1_B_Alef_T_12_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The RotbeBandi flags pair with Long fields whose constants store the value
        ''' FogholadeRotbeBandi and FogholadeRotbeBandi_Hokm.
        ''' </summary>
        Public _Update_RotbeBandi_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeBandi_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No


        Public _Update_Rank_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tarmim_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tarmim_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tadil_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TafavotBandYe98_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The last four flags pair with the Last_ and Max_Score_ fields. Like every flag here,
        ''' they change only when a caller assigns them.
        ''' </summary>
        Public _Update_Last_Tadil_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
End Class
