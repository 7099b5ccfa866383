''' <summary>
''' Builds a DataTable whose column names come from the string constants declared above the
''' constructor. The class also provides a shared builder for an SQL select-column list over Tb34
''' and a plain field holder for one record. The constructor calls BuildTable, which sets the table
''' name and adds the columns in a fixed order; that call order, not the order in which the
''' constants are declared, fixes each column's ordinal. _GetString uses no instance state: it only
''' returns text, NULL-guarded with COALESCE, and reads one ClsGlobal flag at the moment of the call
''' to decide what goes into Sum_Kosor. The nested infoTable and the _selection enum carry values
''' without touching the table.
''' </summary>
Public Class ClsHokmPrintView
    Inherits DataTable
#Region "Cumlun Table"
    ''' <summary>
    ''' The same text also qualifies the plain columns in _GetString, so a caller's query must
    ''' expose its source under the name Tb34.
    ''' </summary>
    Public Const _TablesName As String = "Tb34"

    ''' <summary>
    ''' Each constant below is passed to Columns.Add as a column name, so values must stay distinct;
    ''' DataColumnCollection throws DuplicateNameException on a repeated name.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _Family As String = "Family"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShSh As String = "ShSh"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _MSodor As String = "MSodor"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _Name As String = "Name"
    Public Const _Madrak As String = "Madrak"
    Public Const _Reshte_Madrak As String = "Reshte_Madrak"
    Public Const _Post As String = "Post"
    Public Const _SnPost As String = "SnPost"
    Public Const _Reshteh_Shoghli As String = "Reshteh_Shoghli"
    Public Const _RASTEH As String = "RASTEH"
    Public Const _MBorn As String = "Mborn"
    ''' <summary>
    ''' The constant name and its value differ here, and the column is created under the value
    ''' "RotbeShoghli", so lookups by a literal must use that text.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _sal As String = "Sal"
    Public Const _mah As String = "Mah"
    Public Const _roz As String = "Roz"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _Vahed As String = "Vahed"
    Public Const _Mantagheh As String = "Mantagheh"
    Public Const _Ostan As String = "Ostan"
    Public Const _TypeIsar As String = "TypeIsar"
    Public Const _HozorJebhe As String = "HozorJebhe"
    Public Const _JanbAZI As String = "JanbAZI"
    Public Const _Azaadegi As String = "Azaadegi"
    Public Const _olad As String = "olad"
    Public Const _Sharh As String = "Sharh"
    Public Const _Goroh As String = "Goroh"
    Public Const _Goroh_Past As String = "Goroh_Past"
    Public Const _TypeHokm As String = "TypeHokm"
    Public Const _Taahol As String = "Taahol"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _SnHokm As String = "SnHokm"
    Public Const _Maghta As String = "Maghta"
    Public Const _Id_TbHokms As String = "Id_TbHokms"
    Public Const _Id_TbPrs As String = "Id_TbPrs"
    Public Const _Zarib_Sanavati As String = "Zarib_Sanavati"
    Public Const _State As String = "State"
    Public Const _Serial As String = "Serial"

    Public Const _BandA As String = "BandA"
    Public Const _BandAs As String = "BandAs"
    Public Const _Bandb As String = "Bandb"
    Public Const _Bandbs As String = "Bandbs"
    Public Const _Bandc As String = "Bandc"
    Public Const _Bandcs As String = "Bandcs"
    Public Const _Bandd As String = "Bandd"
    Public Const _Bandds As String = "Bandds"
    Public Const _BandE As String = "BandE"
    Public Const _BandEs As String = "BandEs"
    Public Const _BandF As String = "BandF"
    Public Const _BandFs As String = "BandFs"
    Public Const _BandG As String = "BandG"
    Public Const _BandGs As String = "BandGs"
    Public Const _BandH As String = "BandH"
    Public Const _BandHs As String = "BandHs"
    Public Const _BandI As String = "BandI"
    Public Const _BandIs As String = "BandIs"
    Public Const _BandJ As String = "BandJ"
    Public Const _BandJs As String = "BandJs"
    Public Const _Bandk As String = "Bandk"
    Public Const _Bandks As String = "Bandks"
    Public Const _Bandl As String = "Bandl"
    Public Const _Bandls As String = "Bandls"
    Public Const _Bandm As String = "Bandm"
    Public Const _Bandms As String = "Bandms"
    Public Const _Noskheh As String = "Noskheh"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _Sahm_Mostakhdem_Horof As String = "Sahm_Mostakhdem_Horof"
    Public Const _Sum_Kosor As String = "Sum_Kosor"
#End Region

#Region "Constuructor Class"
    ''' <summary>
    ''' All columns are created here once; calling BuildTable a second time on the same instance
    ''' would try to add existing names and throw.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Columns added by name alone get the String data type, so most columns hold text whatever the
    ''' source value was. Only Post (String) and Serial (Integer) are typed explicitly.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName
        Columns.Add(_Code)
        Columns.Add(_Family)
        Columns.Add(_NFather)
        Columns.Add(_CMeli)
        Columns.Add(_ShSh)
        Columns.Add(_ShMostakhdem)
        Columns.Add(_MSodor)
        Columns.Add(_DtBorn)
        ' MBorn is inserted right after DtBorn even though its constant is declared later, so code
        ' reading by ordinal must follow this order.
        Columns.Add(_MBorn)
        Columns.Add(_Name)
        Columns.Add(_Madrak)
        Columns.Add(_Reshte_Madrak)
        Columns.Add(_Post, GetType(String))
        Columns.Add(_SnPost)
        Columns.Add(_Reshteh_Shoghli)
        Columns.Add(_RASTEH)
        Columns.Add(_Rotbe)
        Columns.Add(_sal)
        Columns.Add(_mah)
        Columns.Add(_roz)
        Columns.Add(_TypeEstekhdam)
        Columns.Add(_Vahed)
        Columns.Add(_Mantagheh)
        Columns.Add(_Ostan)
        Columns.Add(_TypeIsar)
        Columns.Add(_HozorJebhe)
        Columns.Add(_JanbAZI)
        Columns.Add(_Azaadegi)
        Columns.Add(_olad)
        Columns.Add(_Sharh)
        Columns.Add(_Goroh)
        Columns.Add(_Goroh_Past)
        Columns.Add(_TypeHokm)
        Columns.Add(_Maghta)
        Columns.Add(_Taahol)

        ' Each letter column is added immediately before its matching "s" column, keeping each
        ' pair on adjacent ordinals from BandA/BandAs through Bandm/Bandms.
        Columns.Add(_BandA)
        Columns.Add(_BandAs)

        Columns.Add(_Bandb)
        Columns.Add(_Bandbs)

        Columns.Add(_Bandc)
        Columns.Add(_Bandcs)


        Columns.Add(_Bandd)
        Columns.Add(_Bandds)

        Columns.Add(_BandE)
        Columns.Add(_BandEs)

        Columns.Add(_BandF)
        Columns.Add(_BandFs)

        Columns.Add(_BandG)
        Columns.Add(_BandGs)

        Columns.Add(_BandH)
        Columns.Add(_BandHs)

        Columns.Add(_BandI)
        Columns.Add(_BandIs)

        Columns.Add(_BandJ)
        Columns.Add(_BandJs)

        Columns.Add(_Bandk)
        Columns.Add(_Bandks)

        Columns.Add(_Bandl)
        Columns.Add(_Bandls)

        Columns.Add(_Bandm)
        Columns.Add(_Bandms)

        Columns.Add(_DtEjra)
        Columns.Add(_DtSodor)
        Columns.Add(_SnHokm)
        Columns.Add(_Noskheh)
        Columns.Add(_Zarib_Sanavati)
        Columns.Add(_Id_TbHokms)
        Columns.Add(_Id_TbPrs)
        Columns.Add(_State)
        Columns.Add(_Sahm_Mostakhdem)
        Columns.Add(_Sahm_Mostakhdem_Horof)
        ' Serial is the only Integer column, so assigning a value that cannot convert to Int32
        ' fails here rather than being stored as text.
        Columns.Add(_Serial, GetType(Integer))

    End Sub


#End Region

#Region "Select Table"
    ''' <summary>
    ''' Returns only the comma-separated expressions of a select list, with no SELECT keyword or
    ''' FROM clause, so the caller must wrap it and supply a source containing every referenced
    ''' column. Each fragment ends in a comma except the last, so the string can be spliced straight
    ''' after SELECT.
    ''' </summary>
    Public Shared Function _GetString() As String
        Dim _Str As String = String.Empty
        _Str &= "Tb34.ID_TbHBedehiKosor,"
        _Str &= "Tb34.SnHokm,"
        _Str &= "Tb34.DtSodor,"
        _Str &= "Tb34.DtEjra,"
        _Str &= "Tb34.Tabageh,"
        _Str &= "Tb34.Id_TbHokms,"
        _Str &= "Tb34.Id_TbPrs,"

        ' Unqualified names must resolve unambiguously in the caller's FROM clause, and COALESCE
        ' turns a NULL into 0 so readers and the sums below always get a number.
        _Str &= "COALESCE( Fi_Shoghl , 0 ) as Fi_Shoghl,"
        _Str &= "COALESCE( Score_Shoghl , 0 ) as Score_Shoghl,"

        _Str &= "COALESCE( Fi_Shaghel , 0 ) as Fi_Shaghel,"
        _Str &= "COALESCE( Score_Shaghel , 0 ) as Score_Shaghel,"


        _Str &= "COALESCE( Fi_FogholadeModiriat , 0 ) as Fi_FogholadeModiriat,"
        _Str &= "COALESCE( Score_FogholadeModiriat , 0 ) as Score_FogholadeModiriat,"


        _Str &= "COALESCE( Fi_FogholadeSakhtiKar , 0 ) as Fi_FogholadeSakhtiKar,"
        _Str &= "COALESCE( Score_FogholadeSakhtiKar , 0 ) as Score_FogholadeSakhtiKar,"


        ' The output alias reuses the name of one of its own inputs; it adds five columns, so with
        ' Fi_TafavotTatbigh = 100, Fi_TafavotTatbighModiriat = 20 and the other three NULL, the
        ' result is 120.
        _Str &= "COALESCE( Fi_TafavotTatbigh , 0 ) + " &
        "COALESCE( Fi_TafavotTatbighModiriat , 0 ) + " &
        "COALESCE( Fi_TafavotTatbighIsargaran , 0 ) + " &
        "COALESCE( Fi_TafavotTatbighHedeaghlAfzayesh , 0 ) + " &
        "COALESCE( Fi_AfzayeshJezeBBand11 , 0 ) as Fi_TafavotTatbigh,"


        _Str &= "COALESCE( Fi_FogholadeIsargari , 0 ) as Fi_FogholadeIsargari,"
        _Str &= "COALESCE( Score_FogholadeIsargari , 0 ) as Score_FogholadeIsargari,"


        _Str &= "COALESCE( Fi_FogholadeShoghl , 0 ) as Fi_FogholadeShoghl,"
        _Str &= "COALESCE( Score_FogholadeShoghl , 0 ) as Score_FogholadeShoghl,"

        _Str &= "COALESCE( Fi_TafavotTatbigh_Maghamat  , 0 ) as Fi_TafavotTatbigh_Maghamat,"
        _Str &= "COALESCE( Fi_Vige  , 0 ) as Fi_Vige,"
        _Str &= "COALESCE( Zarib_Vige  , 0 ) as Zarib_Vige,"
        _Str &= "COALESCE( Fi_FogholadeIsargari51  , 0 ) as Fi_FogholadeIsargari51,"
        _Str &= "COALESCE( Fi_MabeoTefavoteT2BandZM87Isaragran , 0 ) as Fi_MabeoTefavoteT2BandZM87Isaragran,"

        _Str &= "COALESCE( Fi_Tadil , 0 ) as Fi_Tadil,"
        _Str &= "COALESCE( Score_Tadil , 0 ) as Score_Tadil,"

        _Str &= "COALESCE( Fi_KhGang , 0 ) as Fi_KhGang,"
        _Str &= "COALESCE( Score_KhGang , 0 ) as Score_KhGang,"


        _Str &= "COALESCE( Fi_TafavotBandYe98 , 0 ) as Fi_TafavotBandYe98,"
        _Str &= "COALESCE( Score_TafavotBandYe98 , 0 ) as Score_TafavotBandYe98,"

        _Str &= "COALESCE( Fi_HadeaghlDaryafti , 0 ) as Fi_HadeaghlDaryafti,"

        _Str &= "COALESCE( Fi_FogholAdeNeshanhaiDolai , 0 ) as Fi_FogholAdeNeshanhaiDolai,"
        _Str &= "COALESCE( Score_FogholAdeNeshanhaiDolai , 0 ) as Score_FogholAdeNeshanhaiDolai,"
        'Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
        _Str &= "COALESCE( Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 , 0 ) as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
        _Str &= "COALESCE( Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 , 0 ) as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"


        _Str &= "COALESCE( Fi_FogholadeRotbeBandi , 0 ) as Fi_FogholadeRotbeBandi,"

        _Str &= "COALESCE( Fi_Tarmim , 0 ) as Fi_Tarmim,"
        _Str &= "COALESCE( Score_Tarmim , 0 ) as Score_Tarmim,"


        _Str &= "COALESCE( Fi_FogholadeTakhassosi , 0 ) as Fi_FogholadeTakhassosi,"
        _Str &= "COALESCE( Score_FogholadeTakhassosi , 0 ) as Score_FogholadeTakhassosi,"

        _Str &= "COALESCE( Fi_FogholadeKhas , 0 ) as Fi_FogholadeKhas,"
        _Str &= "COALESCE( Score_FogholadeKhas , 0 ) as Score_FogholadeKhas,"


        _Str &= "COALESCE( Fi_FogholadeMashaghelKhadamati , 0 ) as Fi_FogholadeMashaghelKhadamati,"
        _Str &= "COALESCE( Score_FogholadeMashaghelKhadamati , 0 ) as Score_FogholadeMashaghelKhadamati,"


        ' Adds seventeen NULL-guarded amounts and subtracts
        ' Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400. Fi_FogholadeIsargari51 is always included
        ' here, independent of the ClsGlobal flag used for Sum_Kosor. For example,
        ' Fi_FogholadeModiriat = 300, Fi_Vige = 50, the deduction = 30 and all else NULL gives
        ' 320.
        _Str &= "COALESCE( Fi_FogholadeModiriat , 0 ) + " &
        "COALESCE( Fi_FogholadeSakhtiKar , 0 ) + " &
        "COALESCE( Fi_FogholadeIsargari , 0 ) + " &
        "COALESCE( Fi_TafavotTatbigh_Maghamat  , 0 ) + " &
        "COALESCE( Fi_Vige  , 0 ) + " &
        "COALESCE( Fi_FogholadeIsargari51  , 0 ) + " &
        "COALESCE( Fi_MabeoTefavoteT2BandZM87Isaragran , 0 ) + " &
        "COALESCE( Fi_Tadil , 0 ) + " &
        "COALESCE( Fi_KhGang , 0 ) + " &
        "COALESCE( Fi_TafavotBandYe98 , 0 ) + " &
        "COALESCE( Fi_HadeaghlDaryafti , 0 ) + " &
        "COALESCE( Fi_FogholadeRotbeBandi , 0 ) + " &
        "COALESCE( Fi_Tarmim , 0 ) + " &
        "COALESCE( Fi_FogholadeTakhassosi , 0 ) + " &
        "COALESCE( Fi_FogholadeKhas , 0 ) + " &
        "COALESCE( Fi_FogholadeMashaghelKhadamati , 0 ) + " &
        "COALESCE( Fi_FogholAdeNeshanhaiDolai , 0 ) - " &
        "COALESCE( Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 , 0 ) as Fi_Sayer_Mashmol_Kosor,"


        ' Sum_Kosor adds Fi_Shoghl, Fi_Shaghel and Fi_FogholadeShoghl, then the five raw inputs of
        ' the Fi_TafavotTatbigh alias, then the terms of Fi_Sayer_Mashmol_Kosor. Select-list
        ' aliases are not visible to sibling expressions in standard SQL, so the raw columns are
        ' spelled out again. The fragment ends in " + " so the expression continues into the next
        ' piece.
        _Str &= "COALESCE( Fi_Shoghl , 0 ) + " &
        "COALESCE( Fi_Shaghel , 0 ) + " &
        "COALESCE( Fi_FogholadeShoghl , 0 ) + " &
        "COALESCE( Fi_TafavotTatbigh , 0 ) + " &
        "COALESCE( Fi_TafavotTatbighModiriat , 0 ) + " &
        "COALESCE( Fi_TafavotTatbighIsargaran , 0 ) + " &
        "COALESCE( Fi_TafavotTatbighHedeaghlAfzayesh , 0 ) + " &
        "COALESCE( Fi_AfzayeshJezeBBand11 , 0 ) + " &
        "COALESCE( Fi_FogholadeModiriat , 0 ) + " &
        "COALESCE( Fi_FogholadeSakhtiKar , 0 ) + " &
        "COALESCE( Fi_FogholadeIsargari , 0 ) + " &
        "COALESCE( Fi_TafavotTatbigh_Maghamat  , 0 ) + " &
        "COALESCE( Fi_Vige  , 0 ) + "

        ' When the flag is True the Fi_FogholadeIsargari51 term is skipped. Because every fragment
        ' ends in " + ", the expression stays valid either way. With Fi_FogholadeIsargari51 = 50,
        ' Sum_Kosor is 50 lower than when the flag is False, while Fi_Sayer_Mashmol_Kosor still
        ' counts the 50.
        If ClsGlobal._Form580_FogholadeIsargari51_Delete = False Then
            _Str &= "COALESCE( Fi_FogholadeIsargari51  , 0 ) + "
        End If

        ' This final piece closes the select list: it subtracts the deduction and gives the alias
        ' Sum_Kosor with no trailing comma.
        _Str &= "COALESCE( Fi_MabeoTefavoteT2BandZM87Isaragran , 0 ) + " &
        "COALESCE( Fi_Tadil , 0 ) + " &
        "COALESCE( Fi_KhGang , 0 ) + " &
        "COALESCE( Fi_TafavotBandYe98 , 0 ) + " &
        "COALESCE( Fi_HadeaghlDaryafti , 0 ) + " &
        "COALESCE( Fi_FogholadeRotbeBandi , 0 ) + " &
        "COALESCE( Fi_Tarmim , 0 ) + " &
        "COALESCE( Fi_FogholadeTakhassosi , 0 ) + " &
        "COALESCE( Fi_FogholadeKhas , 0 ) + " &
        "COALESCE( Fi_FogholadeMashaghelKhadamati , 0 ) + " &
        "COALESCE( Fi_FogholAdeNeshanhaiDolai , 0 ) - " &
        "COALESCE( Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 , 0 ) as Sum_Kosor"

        Return _Str
    End Function
#End Region

#Region "Info Table"
    ''' <summary>
    ''' Field holder for one record that reuses the outer constant names but is separate from the
    ''' DataTable. Several fields are Integer or Int64 while the matching columns store strings, so
    ''' values have to be converted when copied between the two.
    ''' </summary>
    Public Class infoTable
        Public _Code As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _MBorn As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _Name As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _Reshte_Madrak As String = String.Empty
        Public _Post As String = String.Empty
        Public _SnPost As String = String.Empty
        Public _Reshteh_Shoghli As String = String.Empty
        Public _RASTEH As String = String.Empty
        Public _Rotbe As Integer = 0
        Public _sal As Integer = 0
        Public _mah As Integer = 0
        Public _roz As Integer = 0
        Public _TypeEstekhdam As Integer = 0
        Public _Vahed As String = String.Empty
        Public _Mantagheh As String = String.Empty
        Public _Ostan As String = String.Empty
        Public _TypeIsar As Integer = 0
        Public _HozorJebhe As Integer = 0
        Public _JanbAZI As Integer = 0
        Public _Azaadegi As Integer = 0
        Public _olad As Integer = 0
        Public _Sharh As String = String.Empty
        Public _Goroh As Integer = 0
        Public _Goroh_Past As Integer = 0
        Public _TypeHokm As Integer = 0
        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _SnHokm As String = String.Empty
        Public _Maghta As Integer = 0
        Public _Zarib_Sanavati As Integer = 0
        Public _Serial As Int64 = 0
        Public _Id_TbHokms As Int64 = 0
        Public _Id_TbPrs As Int64 = 0
        ''' <summary>
        ''' Starts at _None until a state is assigned explicitly.
        ''' </summary>
        Public _State As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _DtRegister As String = String.Empty
        Public _Taahol As Integer = 0
        ''' <summary>
        ''' Defaults to _selection._None, the enum's zero value.
        ''' </summary>
        Public _Select As _selection = _selection._None
    End Class
#End Region

    ''' <summary>
    ''' _None is the first member and so the default (0) for any uninitialized _selection field.
    ''' </summary>
    Public Enum _selection
        _None
        _DeletePish
        _DeleteOk
    End Enum

End Class
