''' <summary>
''' Describes a table named Tb78 as a DataTable whose constructor creates one String column per name
''' constant, and keeps each column name twice, as a bare constant and as a _Col_ twin with the same
''' text. Three shared helpers build on those constants. _GetStringName translates between a column
''' name and its normalized Persian label in both directions. _AddColumns returns a name only when
''' it equals one of the column values, and _GetSqlCommand emits a select-list reading the same
''' columns from Tb78 under aliases equal to those values. The nested InfoTable holds one row's
''' values as numbers alongside per-field _Updated flags, so the constant values are what the
''' DataTable, the label lookup and the query results all have to agree on.
''' </summary>
Public Class ClsTbInputRowHokm_ForForm580View : Inherits DataTable

    ''' <summary>
    ''' Used as the DataTable's TableName and as the qualifier in front of every column in
    ''' _GetSqlCommand, so the query wrapped around that select-list has to expose its source under
    ''' exactly this name, either as the table itself or as an alias Tb78. Changing this value
    ''' changes both places at once.
    ''' </summary>
    Public Const _TablesName As String = "Tb78"
    ''' <summary>
    ''' The string value is what the DataTable columns, the label lookup, _AddColumns and the SQL
    ''' aliases all compare against, not the identifier. A few identifiers below differ from their
    ''' values, so always read the value before using one of these names elsewhere.
    ''' </summary>
    Public Const _ID_TbInputRowHokmBazneshastegi As String = "ID_TbInputRowHokmBazneshastegi"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _Serial As String = "Serial"
    Public Const _EventCode As String = "EventCode"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _Raste As String = "Raste"
    Public Const _TypeIsargari As String = "TypeIsargari"
    ''' <summary>
    ''' RotbehShoghli, with an h, and RotbeShoghli, the value held by _Rotbe a few lines down, are
    ''' two separate columns whose names differ by one letter. _GetStringName gives them different
    ''' labels, so confusing the two moves data into the other column without any error.
    ''' </summary>
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _Tabagheh As String = "Tabagheh"
    Public Const _Post As String = "Post"
    Public Const _RotbeHerfei As String = "RotbeHerfei"
    ''' <summary>
    ''' The identifier is _Rotbe but the column it names is RotbeShoghli. Code that derives a column
    ''' name from the identifier, for example by dropping the underscore, would produce Rotbe, which
    ''' is not a column of this table.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Rank As String = "Rank"
    Public Const _Course As String = "Course"
    Public Const _Score_Shoghl As String = "Score_Shoghl"
    Public Const _Fi_Shoghl As String = "Fi_Shoghl"
    Public Const _Score_Shoghl_Herfei As String = "Score_Shoghl_Herfei"
    Public Const _Fi_Shoghl_Herfei As String = "Fi_Shoghl_Herfei"
    Public Const _Score_FogholadeModiriat As String = "Score_FogholadeModiriat"
    Public Const _Fi_FogholadeModiriat As String = "Fi_FogholadeModiriat"
    Public Const _Score_Shaghel As String = "Score_Shaghel"
    Public Const _Fi_Shaghel As String = "Fi_Shaghel"
    Public Const _Fi_TafavotTatbigh As String = "Fi_TafavotTatbigh"
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh As String = "Fi_TafavotTatbighHedeaghlAfzayesh"
    Public Const _Fi_AfzayeshJezeBBand11 As String = "Fi_AfzayeshJezeBBand11"
    Public Const _Fi_TafavotTatbighIsargaran As String = "Fi_TafavotTatbighIsargaran"
    Public Const _Fi_TafavotTatbighModiriat As String = "Fi_TafavotTatbighModiriat"
    Public Const _Fi_TafavotTatbigh_Maghamat As String = "Fi_TafavotTatbigh_Maghamat"
    Public Const _Fi_TafavotTatbighKalanshahr As String = "Fi_TafavotTatbighKalanshahr"
    Public Const _Fi_ToseaYafteh As String = "Fi_ToseaYafteh"
    Public Const _Fi_BadiAbohava As String = "Fi_BadiAbohava"
    Public Const _Score_FogholadeIsargari As String = "Score_FogholadeIsargari"
    Public Const _Fi_FogholadeIsargari As String = "Fi_FogholadeIsargari"
    Public Const _Fi_MabeoTefavoteT2BandZM87Isaragran As String = "Fi_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Score_KhGang As String = "Score_KhGang"
    Public Const _Fi_KhGang As String = "Fi_KhGang"
    Public Const _Score_Aelemandi As String = "Score_Aelemandi"
    Public Const _Fi_Aelemandi As String = "Fi_Aelemandi"
    Public Const _Score_Olad As String = "Score_Olad"
    Public Const _Fi_Olad As String = "Fi_Olad"
    Public Const _Score_FogholadeSakhtiKar As String = "Score_FogholadeSakhtiKar"
    Public Const _Fi_FogholadeSakhtiKar As String = "Fi_FogholadeSakhtiKar"
    Public Const _Fi_Vige As String = "Fi_Vige"
    Public Const _Score_FogholadeShoghl As String = "Score_FogholadeShoghl"
    Public Const _Fi_FogholadeShoghl As String = "Fi_FogholadeShoghl"
    Public Const _Fi_FogholadeIsargari51 As String = "Fi_FogholadeIsargari51"
    Public Const _Score_TafavotBandYe98 As String = "Score_TafavotBandYe98"
    Public Const _Fi_TafavotBandYe98 As String = "Fi_TafavotBandYe98"
    Public Const _Score_Tadil As String = "Score_Tadil"
    Public Const _Fi_Tadil As String = "Fi_Tadil"
    Public Const _Score_FogholAdeNeshanhaiDolai As String = "Score_FogholAdeNeshanhaiDolai"
    Public Const _Fi_FogholAdeNeshanhaiDolai As String = "Fi_FogholAdeNeshanhaiDolai"
    ''' <summary>
    ''' The identifier says RotbeBandi while the value is Fi_FogholadeRotbeBandi. The DataTable
    ''' column, the SQL alias and _AddColumns all use the value, so passing the text Fi_RotbeBandi
    ''' to _AddColumns returns Nothing.
    ''' </summary>
    Public Const _Fi_RotbeBandi As String = "Fi_FogholadeRotbeBandi"

    ''' <summary>
    ''' This second group is mirrored by a matching second group in _BuildTable, in both blocks of
    ''' _GetStringName, in _AddColumns and in InfoTable. Adding a column means extending each of
    ''' those lists as well as the _Col_ copy below; missing one leaves the column half supported,
    ''' for example present in the table but without a label.
    ''' </summary>
    Public Const _Score_Tarmim As String = "Score_Tarmim"
    Public Const _Fi_Tarmim As String = "Fi_Tarmim"
    Public Const _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Fi_HadeaghlDaryafti As String = "Fi_HadeaghlDaryafti"
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As String = "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"
    ''' <summary>
    ''' Unlike the 1401 constant just above, whose value spells BandAlef, this value abbreviates it
    ''' to B_Alef, so the column is Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399. The identifier's
    ''' spelling will not find the column.
    ''' </summary>
    Public Const _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
    Public Const _Fi_TafavotTatbighSal90 As String = "Fi_TafavotTatbighSal90"
    Public Const _Score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"
    Public Const _Fi_FogholadeHemayatGhazai As String = "Fi_FogholadeHemayatGhazai"
    ''' <summary>
    ''' The identifier carries _FullItem and an extra underscore that the value lacks; the column is
    ''' DtTimeModified_TbInputRowHokmBazneshastegi. _GetStringName has no case for this column and
    ''' returns Nothing for it.
    ''' </summary>
    Public Const _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi As String = "DtTimeModified_TbInputRowHokmBazneshastegi"


    ''' <summary>
    ''' Second copy of the column names, prefixed _Col_, each with text identical to its bare twin
    ''' above. The two sets are independent literals rather than references to each other, so
    ''' changing a value on one side only makes the sets disagree, and the second block of
    ''' _AddColumns is written against this set.
    ''' </summary>
    Public Const _Col_ID_TbInputRowHokmBazneshastegi As String = "ID_TbInputRowHokmBazneshastegi"
    Public Const _Col_ID_TbPrs As String = "ID_TbPrs"
    Public Const _Col_Serial As String = "Serial"
    Public Const _Col_EventCode As String = "EventCode"
    Public Const _Col_DtEjra As String = "DtEjra"
    Public Const _Col_TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _Col_Raste As String = "Raste"
    Public Const _Col_TypeIsargari As String = "TypeIsargari"
    Public Const _Col_RotbehShoghli As String = "RotbehShoghli"
    Public Const _Col_Tabagheh As String = "Tabagheh"
    Public Const _Col_Post As String = "Post"
    Public Const _Col_RotbeHerfei As String = "RotbeHerfei"
    ''' <summary>
    ''' Same rule as the bare _Rotbe: the value is RotbeShoghli, not Rotbe.
    ''' </summary>
    Public Const _Col_Rotbe As String = "RotbeShoghli"
    Public Const _Col_Rank As String = "Rank"
    Public Const _Col_Course As String = "Course"
    Public Const _Col_Score_Shoghl As String = "Score_Shoghl"
    Public Const _Col_Fi_Shoghl As String = "Fi_Shoghl"
    Public Const _Col_Score_Shoghl_Herfei As String = "Score_Shoghl_Herfei"
    Public Const _Col_Fi_Shoghl_Herfei As String = "Fi_Shoghl_Herfei"
    Public Const _Col_Score_FogholadeModiriat As String = "Score_FogholadeModiriat"
    Public Const _Col_Fi_FogholadeModiriat As String = "Fi_FogholadeModiriat"
    Public Const _Col_Score_Shaghel As String = "Score_Shaghel"
    Public Const _Col_Fi_Shaghel As String = "Fi_Shaghel"
    Public Const _Col_Fi_TafavotTatbigh As String = "Fi_TafavotTatbigh"
    Public Const _Col_Fi_TafavotTatbighHedeaghlAfzayesh As String = "Fi_TafavotTatbighHedeaghlAfzayesh"
    Public Const _Col_Fi_AfzayeshJezeBBand11 As String = "Fi_AfzayeshJezeBBand11"
    Public Const _Col_Fi_TafavotTatbighIsargaran As String = "Fi_TafavotTatbighIsargaran"
    Public Const _Col_Fi_TafavotTatbighModiriat As String = "Fi_TafavotTatbighModiriat"
    Public Const _Col_Fi_TafavotTatbigh_Maghamat As String = "Fi_TafavotTatbigh_Maghamat"
    Public Const _Col_Fi_TafavotTatbighKalanshahr As String = "Fi_TafavotTatbighKalanshahr"
    Public Const _Col_Fi_ToseaYafteh As String = "Fi_ToseaYafteh"
    Public Const _Col_Fi_BadiAbohava As String = "Fi_BadiAbohava"
    Public Const _Col_Score_FogholadeIsargari As String = "Score_FogholadeIsargari"
    Public Const _Col_Fi_FogholadeIsargari As String = "Fi_FogholadeIsargari"
    Public Const _Col_Fi_MabeoTefavoteT2BandZM87Isaragran As String = "Fi_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Col_Score_KhGang As String = "Score_KhGang"
    Public Const _Col_Fi_KhGang As String = "Fi_KhGang"
    Public Const _Col_Score_Aelemandi As String = "Score_Aelemandi"
    Public Const _Col_Fi_Aelemandi As String = "Fi_Aelemandi"
    Public Const _Col_Score_Olad As String = "Score_Olad"
    Public Const _Col_Fi_Olad As String = "Fi_Olad"
    Public Const _Col_Score_FogholadeSakhtiKar As String = "Score_FogholadeSakhtiKar"
    Public Const _Col_Fi_FogholadeSakhtiKar As String = "Fi_FogholadeSakhtiKar"
    Public Const _Col_Fi_Vige As String = "Fi_Vige"
    Public Const _Col_Score_FogholadeShoghl As String = "Score_FogholadeShoghl"
    Public Const _Col_Fi_FogholadeShoghl As String = "Fi_FogholadeShoghl"
    Public Const _Col_Fi_FogholadeIsargari51 As String = "Fi_FogholadeIsargari51"
    Public Const _Col_Score_TafavotBandYe98 As String = "Score_TafavotBandYe98"
    Public Const _Col_Fi_TafavotBandYe98 As String = "Fi_TafavotBandYe98"
    Public Const _Col_Score_Tadil As String = "Score_Tadil"
    Public Const _Col_Fi_Tadil As String = "Fi_Tadil"
    Public Const _Col_Score_FogholAdeNeshanhaiDolai As String = "Score_FogholAdeNeshanhaiDolai"
    Public Const _Col_Fi_FogholAdeNeshanhaiDolai As String = "Fi_FogholAdeNeshanhaiDolai"
    ''' <summary>
    ''' Value is Fi_FogholadeRotbeBandi, matching the bare _Fi_RotbeBandi rather than this
    ''' identifier.
    ''' </summary>
    Public Const _Col_Fi_RotbeBandi As String = "Fi_FogholadeRotbeBandi"

    Public Const _Col_Score_Tarmim As String = "Score_Tarmim"
    Public Const _Col_Fi_Tarmim As String = "Fi_Tarmim"
    Public Const _Col_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Col_Fi_HadeaghlDaryafti As String = "Fi_HadeaghlDaryafti"
    Public Const _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As String = "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"
    ''' <summary>
    ''' Value uses the B_Alef spelling, identical to the bare 1399 constant.
    ''' </summary>
    Public Const _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
    Public Const _Col_Fi_TafavotTatbighSal90 As String = "Fi_TafavotTatbighSal90"
    Public Const _Col_Score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"
    Public Const _Col_Fi_FogholadeHemayatGhazai As String = "Fi_FogholadeHemayatGhazai"
    ''' <summary>
    ''' Twin of the bare modification-stamp constant; both hold
    ''' DtTimeModified_TbInputRowHokmBazneshastegi, and _AddColumns has a case for each.
    ''' </summary>
    Public Const _Col_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi As String = "DtTimeModified_TbInputRowHokmBazneshastegi"


    ''' <summary>
    ''' Builds the schema right away, so a new instance already carries its table name and every
    ''' column and can take rows filled by column name without any further setup call.
    ''' </summary>
    Public Sub New()
        Call _BuildTable()
    End Sub

    ''' <summary>
    ''' Sets TableName and adds one column per constant through DataColumnCollection.Add(String),
    ''' which creates each column with data type String. Typed values, such as the Long and Double
    ''' fields of InfoTable, therefore have to be converted when copied into or out of a row. The
    ''' constructor already calls this method, and Add throws DuplicateNameException for a name that
    ''' already exists, so a second call on the same instance fails at the first column.
    ''' </summary>
    Public Overloads Sub _BuildTable()

        ' Names the DataTable with the same Tb78 text that _GetSqlCommand uses as its column
        ' qualifier. If the table is added to a DataSet that already holds a table of this name,
        ' the DataSet rejects it.
        TableName = _TablesName
        ' The order of these calls fixes the columns' ordinal positions. It differs from the order
        ' in which _GetSqlCommand emits them, so anything that fills rows from a query result
        ' lines up with this table by column name, not by position.
        Columns.Add(_ID_TbInputRowHokmBazneshastegi)
        Columns.Add(_ID_TbPrs)
        Columns.Add(_Serial)
        Columns.Add(_EventCode)
        Columns.Add(_DtEjra)
        Columns.Add(_TypeEstekhdam)
        Columns.Add(_Raste)
        Columns.Add(_TypeIsargari)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_Tabagheh)
        Columns.Add(_Post)
        Columns.Add(_RotbeHerfei)
        Columns.Add(_Rotbe)
        Columns.Add(_Rank)
        Columns.Add(_Course)
        Columns.Add(_Score_Shoghl)
        Columns.Add(_Fi_Shoghl)
        Columns.Add(_Score_Shoghl_Herfei)
        Columns.Add(_Fi_Shoghl_Herfei)
        Columns.Add(_Score_FogholadeModiriat)
        Columns.Add(_Fi_FogholadeModiriat)
        Columns.Add(_Score_Shaghel)
        Columns.Add(_Fi_Shaghel)
        Columns.Add(_Fi_TafavotTatbigh)
        Columns.Add(_Fi_TafavotTatbighHedeaghlAfzayesh)
        Columns.Add(_Fi_AfzayeshJezeBBand11)
        Columns.Add(_Fi_TafavotTatbighIsargaran)
        Columns.Add(_Fi_TafavotTatbighModiriat)
        Columns.Add(_Fi_TafavotTatbigh_Maghamat)
        Columns.Add(_Fi_TafavotTatbighKalanshahr)
        Columns.Add(_Fi_ToseaYafteh)
        Columns.Add(_Fi_BadiAbohava)
        Columns.Add(_Score_FogholadeIsargari)
        Columns.Add(_Fi_FogholadeIsargari)
        Columns.Add(_Fi_MabeoTefavoteT2BandZM87Isaragran)
        Columns.Add(_Score_KhGang)
        Columns.Add(_Fi_KhGang)
        Columns.Add(_Score_Aelemandi)
        Columns.Add(_Fi_Aelemandi)
        Columns.Add(_Score_Olad)
        Columns.Add(_Fi_Olad)
        Columns.Add(_Score_FogholadeSakhtiKar)
        Columns.Add(_Fi_FogholadeSakhtiKar)
        Columns.Add(_Fi_Vige)
        Columns.Add(_Score_FogholadeShoghl)
        Columns.Add(_Fi_FogholadeShoghl)
        Columns.Add(_Fi_FogholadeIsargari51)
        Columns.Add(_Score_TafavotBandYe98)
        Columns.Add(_Fi_TafavotBandYe98)
        Columns.Add(_Score_Tadil)
        Columns.Add(_Fi_Tadil)
        Columns.Add(_Score_FogholAdeNeshanhaiDolai)
        Columns.Add(_Fi_FogholAdeNeshanhaiDolai)
        Columns.Add(_Fi_RotbeBandi)

        ' Columns of the second constant group, added in the same order as their declarations, so
        ' their ordinals follow those of the first group.
        Columns.Add(_Score_Tarmim)
        Columns.Add(_Fi_Tarmim)
        Columns.Add(_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
        Columns.Add(_Fi_HadeaghlDaryafti)
        Columns.Add(_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401)
        Columns.Add(_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399)
        Columns.Add(_Fi_TafavotTatbighSal90)
        Columns.Add(_Score_FogholadeHemayatGhazai)
        Columns.Add(_Fi_FogholadeHemayatGhazai)
        ' Added last. The column is named DtTimeModified_TbInputRowHokmBazneshastegi, the
        ' constant's value, not its longer identifier.
        Columns.Add(_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi)
    End Sub

    ''' <summary>
    ''' Translates in either direction between a column name and its Persian label. The argument is
    ''' trimmed and passed through ClsGlobal._FixFarsi_Hokm before matching, and every label literal
    ''' on both sides of the match goes through the same function, so labels are compared in the
    ''' same normalized form in which they are returned. Input matching a column value yields its
    ''' label, input matching a label yields the column value, and anything else yields Nothing. A
    ''' Nothing argument throws NullReferenceException at Trim before any matching.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' Normalizing the input here is what lets a label previously returned by this method match
        ' a case in the reverse block, whose literals are normalized by the same call.
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim)
        Dim _Ret As String = Nothing
        ' Select Case stops at the first case that matches, and the forward block (column value to
        ' label) comes before the reverse block (label to column value). For example, a normalized
        ' input equal to the Serial constant's value hits the _Serial case and returns the
        ' normalized label; passing that label back in hits the matching case of the reverse block
        ' and returns Serial.
        Select Case _Var_Str
            ' The forward block starts at ID_TbPrs. The ID_TbInputRowHokmBazneshastegi column has
            ' no case in either block, so asking for it falls through to Case Else.
            Case _ID_TbPrs : _Ret = ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case _Serial : _Ret = ClsGlobal._FixFarsi_Hokm("سریال")
            Case _EventCode : _Ret = ClsGlobal._FixFarsi_Hokm("نوع حکم")
            Case _DtEjra : _Ret = ClsGlobal._FixFarsi_Hokm("تاریخ اجرا")
            Case _TypeEstekhdam : _Ret = ClsGlobal._FixFarsi_Hokm("نوع استخدام")
            Case _Raste : _Ret = ClsGlobal._FixFarsi_Hokm("رسته شغلی")
            Case _TypeIsargari : _Ret = ClsGlobal._FixFarsi_Hokm("نوع ایثارگری")
            Case _RotbehShoghli : _Ret = ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
            Case _Tabagheh : _Ret = ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
            Case _Post : _Ret = ClsGlobal._FixFarsi_Hokm("پست")
            Case _RotbeHerfei : _Ret = ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")
            ' _Rotbe, whose value is RotbeShoghli, gets this shorter label, while the
            ' RotbehShoghli column gets its own label above; the two columns are not
            ' interchangeable through this lookup.
            Case _Rotbe : _Ret = ClsGlobal._FixFarsi_Hokm("رتبه")
            Case _Rank : _Ret = ClsGlobal._FixFarsi_Hokm("رتبه بندي معلمان")
            Case _Course : _Ret = ClsGlobal._FixFarsi_Hokm("مقطع")
            Case _Score_Shoghl : _Ret = ClsGlobal._FixFarsi_Hokm("امتیاز حق شغل")
            Case _Fi_Shoghl : _Ret = ClsGlobal._FixFarsi_Hokm("حق شغل")
            Case _Score_Shoghl_Herfei : _Ret = ClsGlobal._FixFarsi_Hokm("امتیاز حق شغل حرفه ای")
            Case _Fi_Shoghl_Herfei : _Ret = ClsGlobal._FixFarsi_Hokm("حق شغل حرفه ای")
            Case _Score_FogholadeModiriat : _Ret = ClsGlobal._FixFarsi_Hokm("امتیاز فوق العاده مدیریت")
            Case _Fi_FogholadeModiriat : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده مدیریت")
            Case _Score_Shaghel : _Ret = ClsGlobal._FixFarsi_Hokm("امتیاز حق شاغل")
            Case _Fi_Shaghel : _Ret = ClsGlobal._FixFarsi_Hokm("حق شاغل")
            Case _Fi_TafavotTatbigh : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق")
            Case _Fi_TafavotTatbighHedeaghlAfzayesh : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق حداقل افزایش")
            Case _Fi_AfzayeshJezeBBand11 : _Ret = ClsGlobal._FixFarsi_Hokm("افزایش جزءب بند١١")
            Case _Fi_TafavotTatbighIsargaran : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق ایثارگران")
            Case _Fi_TafavotTatbighModiriat : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق مدیریت")
            Case _Fi_TafavotTatbigh_Maghamat : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق مقامات")
            Case _Fi_TafavotTatbighKalanshahr : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق کلانشهرها")
            Case _Fi_ToseaYafteh : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده مناطق كمتر توسعه یافته")
            ' This label has two spaces between two of its words. Trim removes only leading and
            ' trailing whitespace, so the reverse lookup matches only text with the same inner
            ' spacing as it stands after normalization.
            Case _Fi_BadiAbohava : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده بدی  آب و هوا")
            Case _Score_FogholadeIsargari : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده ایثارگری")
            Case _Fi_FogholadeIsargari : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده ایثارگری")
            Case _Fi_MabeoTefavoteT2BandZM87Isaragran : _Ret = ClsGlobal._FixFarsi_Hokm("مابه التفاوت تبصره 2 بند ذ ماده 87")
            Case _Score_KhGang : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز خدمت در مناطق جنگ زده")
            Case _Fi_KhGang : _Ret = ClsGlobal._FixFarsi_Hokm("خدمت در مناطق جنگ زده")
            Case _Score_Aelemandi : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز کمک هزینه عائله مندی")
            Case _Fi_Aelemandi : _Ret = ClsGlobal._FixFarsi_Hokm("کمک هزینه عائله مندی")
            Case _Score_Olad : _Ret = ClsGlobal._FixFarsi_Hokm("امتیاز کمک هزینه اولاد")
            Case _Fi_Olad : _Ret = ClsGlobal._FixFarsi_Hokm("کمک هزینه اولاد")
            Case _Score_FogholadeSakhtiKar : _Ret = ClsGlobal._FixFarsi_Hokm("امتیاز فوق العاده سختی کار")
            Case _Fi_FogholadeSakhtiKar : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده سختی کار")
            Case _Fi_Vige : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده ویژه")
            Case _Score_FogholadeShoghl : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده شغل")
            Case _Fi_FogholadeShoghl : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده شغل")
            Case _Fi_FogholadeIsargari51 : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده ایثارگری ماده 51")
            ' Parentheses, digits and abbreviations in these labels are plain characters, because
            ' Select Case compares strings for equality rather than as patterns. The text must
            ' therefore match character for character after normalization.
            Case _Score_TafavotBandYe98 : _Ret = ClsGlobal._FixFarsi_Hokm("امتیاز تفاوت بند (ی) تبصره 12 ق ب سال 98")
            Case _Fi_TafavotBandYe98 : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت بند (ی) تبصره 12 ق ب سال 98")
            Case _Score_Tadil : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97")
            Case _Fi_Tadil : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97")
            Case _Score_FogholAdeNeshanhaiDolai : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده نشان های دولتی")
            Case _Fi_FogholAdeNeshanhaiDolai : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده نشان های دولتی")
            ' _Fi_RotbeBandi is matched through its value Fi_FogholadeRotbeBandi, so the text
            ' Fi_RotbeBandi falls through to Case Else.
            Case _Fi_RotbeBandi : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده رتبه بندی")

            Case _Score_Tarmim : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز ترمیم حقوق")
            Case _Fi_Tarmim : _Ret = ClsGlobal._FixFarsi_Hokm("ترمیم حقوق")
            Case _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 : _Ret = ClsGlobal._FixFarsi_Hokm("كاهش ناشي ازاجراي جزء1بندالف تبصره 12ق ب 1400")
            Case _Fi_HadeaghlDaryafti : _Ret = ClsGlobal._FixFarsi_Hokm("حداقل دریافتی")
            Case _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبيق موضوع جزء 1بندالف تبصره12")
            ' Matched against Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399, the B_Alef spelling held by
            ' the constant, not the identifier's BandAlef.
            Case _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبيق جزء(1)بندالف تبصره12 ق.ب سال99")
            Case _Fi_TafavotTatbighSal90 : _Ret = ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق سال 90")
            Case _Score_FogholadeHemayatGhazai : _Ret = ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده حمایت قضائی")
            Case _Fi_FogholadeHemayatGhazai : _Ret = ClsGlobal._FixFarsi_Hokm("فوق العاده حمایت قضائی")

            ' The reverse block begins here. Each label literal is normalized exactly as the input
            ' was, which makes a label produced by the forward block match its own case. A new
            ' label that, once normalized, equals an existing one would never be reached, because
            ' the earlier case wins.
            Case ClsGlobal._FixFarsi_Hokm("شماره پرسنلی") : _Ret = _ID_TbPrs
            Case ClsGlobal._FixFarsi_Hokm("سریال") : _Ret = _Serial
            Case ClsGlobal._FixFarsi_Hokm("نوع حکم") : _Ret = _EventCode
            Case ClsGlobal._FixFarsi_Hokm("تاریخ اجرا") : _Ret = _DtEjra
            Case ClsGlobal._FixFarsi_Hokm("نوع استخدام") : _Ret = _TypeEstekhdam
            Case ClsGlobal._FixFarsi_Hokm("رسته شغلی") : _Ret = _Raste
            Case ClsGlobal._FixFarsi_Hokm("نوع ایثارگری") : _Ret = _TypeIsargari
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی") : _Ret = _RotbehShoghli
            Case ClsGlobal._FixFarsi_Hokm("طبقه شغلی") : _Ret = _Tabagheh
            Case ClsGlobal._FixFarsi_Hokm("پست") : _Ret = _Post
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای") : _Ret = _RotbeHerfei
            ' Returns the text RotbeShoghli, the value of _Rotbe, not Rotbe.
            Case ClsGlobal._FixFarsi_Hokm("رتبه") : _Ret = _Rotbe
            Case ClsGlobal._FixFarsi_Hokm("رتبه بندي معلمان") : _Ret = _Rank
            Case ClsGlobal._FixFarsi_Hokm("مقطع") : _Ret = _Course
            Case ClsGlobal._FixFarsi_Hokm("امتیاز حق شغل") : _Ret = _Score_Shoghl
            Case ClsGlobal._FixFarsi_Hokm("حق شغل") : _Ret = _Fi_Shoghl
            Case ClsGlobal._FixFarsi_Hokm("امتیاز حق شغل حرفه ای") : _Ret = _Score_Shoghl_Herfei
            Case ClsGlobal._FixFarsi_Hokm("حق شغل حرفه ای") : _Ret = _Fi_Shoghl_Herfei
            Case ClsGlobal._FixFarsi_Hokm("امتیاز فوق العاده مدیریت") : _Ret = _Score_FogholadeModiriat
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده مدیریت") : _Ret = _Fi_FogholadeModiriat
            Case ClsGlobal._FixFarsi_Hokm("امتیاز حق شاغل") : _Ret = _Score_Shaghel
            Case ClsGlobal._FixFarsi_Hokm("حق شاغل") : _Ret = _Fi_Shaghel
            ' Only exact equality counts. The labels mapped to _Fi_TafavotTatbighHedeaghlAfzayesh
            ' and the other Tafavot constants begin with this same text, but each of them matches
            ' only its own case, never this one.
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق") : _Ret = _Fi_TafavotTatbigh
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق حداقل افزایش") : _Ret = _Fi_TafavotTatbighHedeaghlAfzayesh
            Case ClsGlobal._FixFarsi_Hokm("افزایش جزءب بند١١") : _Ret = _Fi_AfzayeshJezeBBand11
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق ایثارگران") : _Ret = _Fi_TafavotTatbighIsargaran
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق مدیریت") : _Ret = _Fi_TafavotTatbighModiriat
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق مقامات") : _Ret = _Fi_TafavotTatbigh_Maghamat
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق کلانشهرها") : _Ret = _Fi_TafavotTatbighKalanshahr
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده مناطق كمتر توسعه یافته") : _Ret = _Fi_ToseaYafteh
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده بدی  آب و هوا") : _Ret = _Fi_BadiAbohava
            Case ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده ایثارگری") : _Ret = _Score_FogholadeIsargari
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده ایثارگری") : _Ret = _Fi_FogholadeIsargari
            Case ClsGlobal._FixFarsi_Hokm("مابه التفاوت تبصره 2 بند ذ ماده 87") : _Ret = _Fi_MabeoTefavoteT2BandZM87Isaragran
            Case ClsGlobal._FixFarsi_Hokm("امتياز خدمت در مناطق جنگ زده") : _Ret = _Score_KhGang
            Case ClsGlobal._FixFarsi_Hokm("خدمت در مناطق جنگ زده") : _Ret = _Fi_KhGang
            Case ClsGlobal._FixFarsi_Hokm("امتياز کمک هزینه عائله مندی") : _Ret = _Score_Aelemandi
            Case ClsGlobal._FixFarsi_Hokm("کمک هزینه عائله مندی") : _Ret = _Fi_Aelemandi
            Case ClsGlobal._FixFarsi_Hokm("امتیاز کمک هزینه اولاد") : _Ret = _Score_Olad
            Case ClsGlobal._FixFarsi_Hokm("کمک هزینه اولاد") : _Ret = _Fi_Olad
            Case ClsGlobal._FixFarsi_Hokm("امتیاز فوق العاده سختی کار") : _Ret = _Score_FogholadeSakhtiKar
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده سختی کار") : _Ret = _Fi_FogholadeSakhtiKar
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده ویژه") : _Ret = _Fi_Vige
            Case ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده شغل") : _Ret = _Score_FogholadeShoghl
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده شغل") : _Ret = _Fi_FogholadeShoghl
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده ایثارگری ماده 51") : _Ret = _Fi_FogholadeIsargari51
            Case ClsGlobal._FixFarsi_Hokm("امتیاز تفاوت بند (ی) تبصره 12 ق ب سال 98") : _Ret = _Score_TafavotBandYe98
            Case ClsGlobal._FixFarsi_Hokm("تفاوت بند (ی) تبصره 12 ق ب سال 98") : _Ret = _Fi_TafavotBandYe98
            Case ClsGlobal._FixFarsi_Hokm("امتياز تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97") : _Ret = _Score_Tadil
            Case ClsGlobal._FixFarsi_Hokm("تفاوت جزء (1) بند الف تبصره 12 ق ب سال 97") : _Ret = _Fi_Tadil
            Case ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده نشان های دولتی") : _Ret = _Score_FogholAdeNeshanhaiDolai
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده نشان های دولتی") : _Ret = _Fi_FogholAdeNeshanhaiDolai
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده رتبه بندی") : _Ret = _Fi_RotbeBandi

            Case ClsGlobal._FixFarsi_Hokm("امتياز ترمیم حقوق") : _Ret = _Score_Tarmim
            Case ClsGlobal._FixFarsi_Hokm("ترمیم حقوق") : _Ret = _Fi_Tarmim
            Case ClsGlobal._FixFarsi_Hokm("كاهش ناشي ازاجراي جزء1بندالف تبصره 12ق ب 1400") : _Ret = _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
            Case ClsGlobal._FixFarsi_Hokm("حداقل دریافتی") : _Ret = _Fi_HadeaghlDaryafti
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبيق موضوع جزء 1بندالف تبصره12") : _Ret = _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبيق جزء(1)بندالف تبصره12 ق.ب سال99") : _Ret = _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399
            Case ClsGlobal._FixFarsi_Hokm("تفاوت تطبیق سال 90") : _Ret = _Fi_TafavotTatbighSal90
            Case ClsGlobal._FixFarsi_Hokm("امتياز فوق العاده حمایت قضائی") : _Ret = _Score_FogholadeHemayatGhazai
            ' Last reverse case. A column given a label needs both a forward case above and a
            ' reverse case here; otherwise the lookup works in one direction only.
            Case ClsGlobal._FixFarsi_Hokm("فوق العاده حمایت قضائی") : _Ret = _Fi_FogholadeHemayatGhazai
            ' Unrecognized input, including empty text after trimming, returns Nothing here. This
            ' skips the Trim below, which would fail on a Nothing _Ret.
            Case Else : Return Nothing
        End Select
        ' Trims any whitespace left at either end of a label after normalization. Column values
        ' contain no spaces, so in the reverse direction this changes nothing.
        Return _Ret.Trim
    End Function


    ''' <summary>
    ''' Validates a column name. The argument is trimmed and, when it equals one of this table's
    ''' column values, the canonical name is returned; anything else returns Nothing. Matching uses
    ''' the stored values, so RotbeShoghli is accepted and Rotbe is not, and Persian labels are not
    ''' recognized at all, so a label must first go through _GetStringName. A Nothing argument
    ''' throws NullReferenceException at Trim.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' After trimming, an input of ' Serial ' yields Serial. Every return below is constant
        ' text, so callers get the canonical name back, not their own untrimmed string.
        _Var_Str = _Var_Str.Trim
        Select Case _Var_Str
            ' The first block compares against literal column names. Because Select Case takes the
            ' first match, every name listed in this block is answered here.
            Case "ID_TbInputRowHokmBazneshastegi" : Return "ID_TbInputRowHokmBazneshastegi"
            Case "ID_TbPrs" : Return "ID_TbPrs"
            Case "Serial" : Return "Serial"
            Case "EventCode" : Return "EventCode"
            Case "DtEjra" : Return "DtEjra"
            Case "TypeEstekhdam" : Return "TypeEstekhdam"
            Case "Raste" : Return "Raste"
            Case "TypeIsargari" : Return "TypeIsargari"
            Case "RotbehShoghli" : Return "RotbehShoghli"
            Case "Tabagheh" : Return "Tabagheh"
            Case "Post" : Return "Post"
            Case "RotbeHerfei" : Return "RotbeHerfei"
            Case "RotbeShoghli" : Return "RotbeShoghli"
            Case "Rank" : Return "Rank"
            Case "Course" : Return "Course"
            Case "Score_Shoghl" : Return "Score_Shoghl"
            Case "Fi_Shoghl" : Return "Fi_Shoghl"
            Case "Score_Shoghl_Herfei" : Return "Score_Shoghl_Herfei"
            Case "Fi_Shoghl_Herfei" : Return "Fi_Shoghl_Herfei"
            Case "Score_FogholadeModiriat" : Return "Score_FogholadeModiriat"
            Case "Fi_FogholadeModiriat" : Return "Fi_FogholadeModiriat"
            Case "Score_Shaghel" : Return "Score_Shaghel"
            Case "Fi_Shaghel" : Return "Fi_Shaghel"
            Case "Fi_TafavotTatbigh" : Return "Fi_TafavotTatbigh"
            Case "Fi_TafavotTatbighHedeaghlAfzayesh" : Return "Fi_TafavotTatbighHedeaghlAfzayesh"
            Case "Fi_AfzayeshJezeBBand11" : Return "Fi_AfzayeshJezeBBand11"
            Case "Fi_TafavotTatbighIsargaran" : Return "Fi_TafavotTatbighIsargaran"
            Case "Fi_TafavotTatbighModiriat" : Return "Fi_TafavotTatbighModiriat"
            Case "Fi_TafavotTatbigh_Maghamat" : Return "Fi_TafavotTatbigh_Maghamat"
            Case "Fi_TafavotTatbighKalanshahr" : Return "Fi_TafavotTatbighKalanshahr"
            Case "Fi_ToseaYafteh" : Return "Fi_ToseaYafteh"
            Case "Fi_BadiAbohava" : Return "Fi_BadiAbohava"
            Case "Score_FogholadeIsargari" : Return "Score_FogholadeIsargari"
            Case "Fi_FogholadeIsargari" : Return "Fi_FogholadeIsargari"
            Case "Fi_MabeoTefavoteT2BandZM87Isaragran" : Return "Fi_MabeoTefavoteT2BandZM87Isaragran"
            Case "Score_KhGang" : Return "Score_KhGang"
            Case "Fi_KhGang" : Return "Fi_KhGang"
            Case "Score_Aelemandi" : Return "Score_Aelemandi"
            Case "Fi_Aelemandi" : Return "Fi_Aelemandi"
            Case "Score_Olad" : Return "Score_Olad"
            Case "Fi_Olad" : Return "Fi_Olad"
            Case "Score_FogholadeSakhtiKar" : Return "Score_FogholadeSakhtiKar"
            Case "Fi_FogholadeSakhtiKar" : Return "Fi_FogholadeSakhtiKar"
            Case "Fi_Vige" : Return "Fi_Vige"
            Case "Score_FogholadeShoghl" : Return "Score_FogholadeShoghl"
            Case "Fi_FogholadeShoghl" : Return "Fi_FogholadeShoghl"
            Case "Fi_FogholadeIsargari51" : Return "Fi_FogholadeIsargari51"
            Case "Score_TafavotBandYe98" : Return "Score_TafavotBandYe98"
            Case "Fi_TafavotBandYe98" : Return "Fi_TafavotBandYe98"
            Case "Score_Tadil" : Return "Score_Tadil"
            Case "Fi_Tadil" : Return "Fi_Tadil"
            Case "Score_FogholAdeNeshanhaiDolai" : Return "Score_FogholAdeNeshanhaiDolai"
            Case "Fi_FogholAdeNeshanhaiDolai" : Return "Fi_FogholAdeNeshanhaiDolai"
            Case "Fi_FogholadeRotbeBandi" : Return "Fi_FogholadeRotbeBandi"

            Case "Score_Tarmim" : Return "Score_Tarmim"
            Case "Fi_Tarmim" : Return "Fi_Tarmim"
            Case "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400" : Return "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
            Case "Fi_HadeaghlDaryafti" : Return "Fi_HadeaghlDaryafti"
            Case "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401" : Return "Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"
            Case "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399" : Return "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
            Case "Fi_TafavotTatbighSal90" : Return "Fi_TafavotTatbighSal90"
            Case "Score_FogholadeHemayatGhazai" : Return "Score_FogholadeHemayatGhazai"
            Case "Fi_FogholadeHemayatGhazai" : Return "Fi_FogholadeHemayatGhazai"


            ' The second block is written against the _Col_ constants, whose values equal the
            ' literals above. The DtTimeModified_TbInputRowHokmBazneshastegi name has no literal
            ' case in the first block and is recognized by the bare constant case placed among
            ' these.
            Case _Col_ID_TbInputRowHokmBazneshastegi : Return _Col_ID_TbInputRowHokmBazneshastegi
            Case _Col_ID_TbPrs : Return _Col_ID_TbPrs
            Case _Col_Serial : Return _Col_Serial
            Case _Col_EventCode : Return _Col_EventCode
            Case _Col_DtEjra : Return _Col_DtEjra
            Case _Col_TypeEstekhdam : Return _Col_TypeEstekhdam
            Case _Col_Raste : Return _Col_Raste
            Case _Col_TypeIsargari : Return _Col_TypeIsargari
            Case _Col_RotbehShoghli : Return _Col_RotbehShoghli
            Case _Col_Tabagheh : Return _Col_Tabagheh
            Case _Col_Post : Return _Col_Post
            Case _Col_RotbeHerfei : Return _Col_RotbeHerfei
            Case _Col_Rotbe : Return _Col_Rotbe
            Case _Col_Rank : Return _Col_Rank
            Case _Col_Course : Return _Col_Course
            Case _Col_Score_Shoghl : Return _Col_Score_Shoghl
            Case _Col_Fi_Shoghl : Return _Col_Fi_Shoghl
            Case _Col_Score_Shoghl_Herfei : Return _Col_Score_Shoghl_Herfei
            Case _Col_Fi_Shoghl_Herfei : Return _Col_Fi_Shoghl_Herfei
            Case _Col_Score_FogholadeModiriat : Return _Col_Score_FogholadeModiriat
            Case _Col_Fi_FogholadeModiriat : Return _Col_Fi_FogholadeModiriat
            Case _Col_Score_Shaghel : Return _Col_Score_Shaghel
            Case _Col_Fi_Shaghel : Return _Col_Fi_Shaghel
            Case _Col_Fi_TafavotTatbigh : Return _Col_Fi_TafavotTatbigh
            Case _Col_Fi_TafavotTatbighHedeaghlAfzayesh : Return _Col_Fi_TafavotTatbighHedeaghlAfzayesh
            Case _Col_Fi_AfzayeshJezeBBand11 : Return _Col_Fi_AfzayeshJezeBBand11
            Case _Col_Fi_TafavotTatbighIsargaran : Return _Col_Fi_TafavotTatbighIsargaran
            Case _Col_Fi_TafavotTatbighModiriat : Return _Col_Fi_TafavotTatbighModiriat
            Case _Col_Fi_TafavotTatbigh_Maghamat : Return _Col_Fi_TafavotTatbigh_Maghamat
            Case _Col_Fi_TafavotTatbighKalanshahr : Return _Col_Fi_TafavotTatbighKalanshahr
            ' This case uses the bare constant instead of its _Col_ twin. Both hold
            ' DtTimeModified_TbInputRowHokmBazneshastegi, and this is the first case in the
            ' function that matches that name.
            Case _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi : Return _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi
            Case _Col_Fi_ToseaYafteh : Return _Col_Fi_ToseaYafteh
            Case _Col_Fi_BadiAbohava : Return _Col_Fi_BadiAbohava
            Case _Col_Score_FogholadeIsargari : Return _Col_Score_FogholadeIsargari
            Case _Col_Fi_FogholadeIsargari : Return _Col_Fi_FogholadeIsargari
            Case _Col_Fi_MabeoTefavoteT2BandZM87Isaragran : Return _Col_Fi_MabeoTefavoteT2BandZM87Isaragran
            Case _Col_Score_KhGang : Return _Col_Score_KhGang
            Case _Col_Fi_KhGang : Return _Col_Fi_KhGang
            Case _Col_Score_Aelemandi : Return _Col_Score_Aelemandi
            Case _Col_Fi_Aelemandi : Return _Col_Fi_Aelemandi
            Case _Col_Score_Olad : Return _Col_Score_Olad
            Case _Col_Fi_Olad : Return _Col_Fi_Olad
            Case _Col_Score_FogholadeSakhtiKar : Return _Col_Score_FogholadeSakhtiKar
            Case _Col_Fi_FogholadeSakhtiKar : Return _Col_Fi_FogholadeSakhtiKar
            Case _Col_Fi_Vige : Return _Col_Fi_Vige
            Case _Col_Score_FogholadeShoghl : Return _Col_Score_FogholadeShoghl
            Case _Col_Fi_FogholadeShoghl : Return _Col_Fi_FogholadeShoghl
            Case _Col_Fi_FogholadeIsargari51 : Return _Col_Fi_FogholadeIsargari51
            Case _Col_Score_TafavotBandYe98 : Return _Col_Score_TafavotBandYe98
            Case _Col_Fi_TafavotBandYe98 : Return _Col_Fi_TafavotBandYe98
            Case _Col_Score_Tadil : Return _Col_Score_Tadil
            Case _Col_Fi_Tadil : Return _Col_Fi_Tadil
            Case _Col_Score_FogholAdeNeshanhaiDolai : Return _Col_Score_FogholAdeNeshanhaiDolai
            Case _Col_Fi_FogholAdeNeshanhaiDolai : Return _Col_Fi_FogholAdeNeshanhaiDolai
            ' Holds Fi_FogholadeRotbeBandi, the same text as the literal case of the first block.
            Case _Col_Fi_RotbeBandi : Return _Col_Fi_RotbeBandi

            Case _Col_Score_Tarmim : Return _Col_Score_Tarmim
            Case _Col_Fi_Tarmim : Return _Col_Fi_Tarmim
            Case _Col_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 : Return _Col_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
            Case _Col_Fi_HadeaghlDaryafti : Return _Col_Fi_HadeaghlDaryafti
            Case _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 : Return _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401
            Case _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 : Return _Col_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399
            Case _Col_Fi_TafavotTatbighSal90 : Return _Col_Fi_TafavotTatbighSal90
            Case _Col_Score_FogholadeHemayatGhazai : Return _Col_Score_FogholadeHemayatGhazai
            Case _Col_Fi_FogholadeHemayatGhazai : Return _Col_Fi_FogholadeHemayatGhazai

            Case _Col_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi : Return _Col_DtTimeModified_TbInputRowHokm_FullItemBazneshastegi

        End Select
        ' Reached when no case matched, for example empty or all-whitespace input, an unknown
        ' name, or a Persian label.
        Return Nothing
    End Function


    ''' <summary>
    ''' Builds the select-list fragment for reading this table as comma-separated entries of the
    ''' form Tb78.Column as Alias. It contains no SELECT keyword, no FROM clause and no trailing
    ''' comma, so the caller wraps it and must name or alias the source table Tb78. The output
    ''' begins Tb78.ID_TbPrs as ID_TbPrs,Tb78.Serial as Serial. Each alias repeats the column value,
    ''' so results can be read by the names the DataTable columns use.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Ret As String = String.Empty

        ' This has to stay the first entry, because it is the only one appended without a leading
        ' comma. Putting another line above it would produce a list whose first two entries run
        ' together with no comma between them.
        _Ret &= _TablesName & "." & _ID_TbPrs & " as ID_TbPrs"
        _Ret &= "," & _TablesName & "." & _Serial & " as Serial"
        ' Here ID_TbPrs and Serial come before this ID, while the DataTable adds this ID first, so
        ' result columns match the DataTable only by name, not by ordinal.
        _Ret &= "," & _TablesName & "." & _ID_TbInputRowHokmBazneshastegi & " as ID_TbInputRowHokmBazneshastegi"
        _Ret &= "," & _TablesName & "." & _Post & " as Post"
        _Ret &= "," & _TablesName & "." & _RotbehShoghli & " as RotbehShoghli"
        _Ret &= "," & _TablesName & "." & _Tabagheh & " as Tabagheh"
        _Ret &= "," & _TablesName & "." & _DtEjra & " as DtEjra"
        _Ret &= "," & _TablesName & "." & _Raste & " as Raste"
        _Ret &= "," & _TablesName & "." & _TypeEstekhdam & " as TypeEstekhdam"
        _Ret &= "," & _TablesName & "." & _TypeIsargari & " as TypeIsargari"
        _Ret &= "," & _TablesName & "." & _RotbeHerfei & " as RotbeHerfei"
        ' Reads the RotbeShoghli column through the _Rotbe constant and aliases it RotbeShoghli,
        ' the same name the DataTable column has.
        _Ret &= "," & _TablesName & "." & _Rotbe & " as RotbeShoghli"
        _Ret &= "," & _TablesName & "." & _Course & " as Course"
        ' ChildNo is not read from Tb78. The literal 0 fills it, so every result row has ChildNo
        ' equal to zero. This class defines no constant and no DataTable column for ChildNo, so
        ' the value exists only in the query output.
        _Ret &= ",0 as ChildNo "
        _Ret &= "," & _TablesName & "." & _Rank & " as Rank"
        _Ret &= "," & _TablesName & "." & _EventCode & " as EventCode"
        ' From here most pairs are emitted with Fi before Score, the reverse of the Score-then-Fi
        ' order in _BuildTable. Only the aliases tie them to their columns.
        _Ret &= "," & _TablesName & "." & _Fi_Shoghl & " as Fi_Shoghl"
        _Ret &= "," & _TablesName & "." & _Score_Shoghl & " as Score_Shoghl"
        _Ret &= "," & _TablesName & "." & _Fi_Shoghl_Herfei & " as Fi_Shoghl_Herfei"
        _Ret &= "," & _TablesName & "." & _Score_Shoghl_Herfei & " as Score_Shoghl_Herfei"
        _Ret &= "," & _TablesName & "." & _Fi_Shaghel & " as Fi_Shaghel"
        _Ret &= "," & _TablesName & "." & _Score_Shaghel & " as Score_Shaghel"
        _Ret &= "," & _TablesName & "." & _Fi_FogholadeModiriat & " as Fi_FogholadeModiriat"
        _Ret &= "," & _TablesName & "." & _Score_FogholadeModiriat & " as Score_FogholadeModiriat"
        _Ret &= "," & _TablesName & "." & _Fi_FogholadeSakhtiKar & " as Fi_FogholadeSakhtiKar"
        _Ret &= "," & _TablesName & "." & _Score_FogholadeSakhtiKar & " as Score_FogholadeSakhtiKar"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbigh & " as Fi_TafavotTatbigh"

        _Ret &= "," & _TablesName & "." & _Fi_FogholadeIsargari & " as Fi_FogholadeIsargari"
        _Ret &= "," & _TablesName & "." & _Score_FogholadeIsargari & " as Score_FogholadeIsargari"
        _Ret &= "," & _TablesName & "." & _Fi_FogholadeShoghl & " as Fi_FogholadeShoghl"
        _Ret &= "," & _TablesName & "." & _Score_FogholadeShoghl & " as Score_FogholadeShoghl"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbighHedeaghlAfzayesh & " as Fi_TafavotTatbighHedeaghlAfzayesh"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbighIsargaran & " as Fi_TafavotTatbighIsargaran"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbighModiriat & " as Fi_TafavotTatbighModiriat"
        _Ret &= "," & _TablesName & "." & _Fi_AfzayeshJezeBBand11 & " as Fi_AfzayeshJezeBBand11"
        _Ret &= "," & _TablesName & "." & _Fi_Vige & " as Fi_Vige"
        _Ret &= "," & _TablesName & "." & _Fi_FogholadeIsargari51 & " as Fi_FogholadeIsargari51"
        _Ret &= "," & _TablesName & "." & _Fi_Tadil & " as Fi_Tadil"
        _Ret &= "," & _TablesName & "." & _Score_Tadil & " as Score_Tadil"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotBandYe98 & " as Fi_TafavotBandYe98"
        _Ret &= "," & _TablesName & "." & _Score_TafavotBandYe98 & " as Score_TafavotBandYe98"

        _Ret &= "," & _TablesName & "." & _Fi_KhGang & " as Fi_KhGang"
        _Ret &= "," & _TablesName & "." & _Score_KhGang & " as Score_KhGang"
        _Ret &= "," & _TablesName & "." & _Fi_FogholAdeNeshanhaiDolai & " as Fi_FogholAdeNeshanhaiDolai"
        _Ret &= "," & _TablesName & "." & _Score_FogholAdeNeshanhaiDolai & " as Score_FogholAdeNeshanhaiDolai"
        _Ret &= "," & _TablesName & "." & _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 & " as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
        ' A computed column like ChildNo: this Score value is always 0 in the query output, and
        ' this class defines no Score column for the item, only the Fi column on the line before.
        _Ret &= ",0 as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 "
        ' Fi_HadeaghlDaryafti has no Score companion, either in the table or in this query.
        _Ret &= "," & _TablesName & "." & _Fi_HadeaghlDaryafti & " as Fi_HadeaghlDaryafti"

        _Ret &= "," & _TablesName & "." & _Fi_Aelemandi & " as Fi_Aelemandi"
        _Ret &= "," & _TablesName & "." & _Score_Aelemandi & " as Score_Aelemandi"
        _Ret &= "," & _TablesName & "." & _Fi_Olad & " as Fi_Olad"
        _Ret &= "," & _TablesName & "." & _Score_Olad & " as Score_Olad"
        _Ret &= "," & _TablesName & "." & _Fi_ToseaYafteh & " as Fi_ToseaYafteh"
        _Ret &= "," & _TablesName & "." & _Fi_BadiAbohava & " as Fi_BadiAbohava"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbigh_Maghamat & " as Fi_TafavotTatbigh_Maghamat"
        ' The column and alias are both Fi_FogholadeRotbeBandi, the value of _Fi_RotbeBandi. The
        ' Score_RotbeBandi that follows is a constant 0 supplied the same way as ChildNo.
        _Ret &= "," & _TablesName & "." & _Fi_RotbeBandi & " as Fi_FogholadeRotbeBandi"
        _Ret &= ",0 as Score_RotbeBandi "
        _Ret &= "," & _TablesName & "." & _Fi_Tarmim & " as Fi_Tarmim"
        _Ret &= "," & _TablesName & "." & _Score_Tarmim & " as Score_Tarmim"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbighKalanshahr & " as Fi_TafavotTatbighKalanshahr"
        _Ret &= "," & _TablesName & "." & _Fi_MabeoTefavoteT2BandZM87Isaragran & " as Fi_MabeoTefavoteT2BandZM87Isaragran"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 & " as Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"
        ' The alias is written with the B_Alef spelling, equal to the constant's value, so it
        ' lines up with the DataTable column of the same name.
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 & " as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
        _Ret &= "," & _TablesName & "." & _Fi_TafavotTatbighSal90 & " as Fi_TafavotTatbighSal90"
        _Ret &= "," & _TablesName & "." & _Score_FogholadeHemayatGhazai & " as Score_FogholadeHemayatGhazai"
        _Ret &= "," & _TablesName & "." & _Fi_FogholadeHemayatGhazai & " as Fi_FogholadeHemayatGhazai"
        ' Last entry, so no trailing comma is left for the caller to remove. New entries go before
        ' this line, each starting with a comma.
        _Ret &= "," & _TablesName & "." & _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi & " as DtTimeModified_TbInputRowHokmBazneshastegi"
        ' The fragment is rebuilt on every call from constant text only. No argument or runtime
        ' value is concatenated into it.
        Return _Ret
    End Function

    ''' <summary>
    ''' Holds one row's values as Long, Double or String fields instead of the DataTable's
    ''' all-String columns, plus a ClsGlobal._Updated flag for each editable item, initialized to
    ''' _No. Field identifiers repeat those of the outer constants, so inside this class an
    ''' unqualified _Serial means the Long field, not the outer constant; code here that needs a
    ''' column name has to qualify it with the outer class name.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' The two identifiers, Serial and the modification stamp have no _Update_ flag below;
        ''' every other data field in this class does.
        ''' </summary>
        Public _ID_TbInputRowHokmBazneshastegi As Long = 0
        Public _ID_TbPrs As Long = 0
        Public _Serial As Long = 0
        Public _EventCode As Long = 0
        ''' <summary>
        ''' The execution date is carried as a Long here, not as a DateTime or a string, so a value
        ''' from the String column must be converted to a whole number on the way in.
        ''' </summary>
        Public _DtEjra As Long = 0
        Public _TypeEstekhdam As Long = 0
        Public _Raste As Long = 0
        Public _TypeIsargari As Long = 0
        Public _RotbehShoghli As Long = 0
        Public _Tabagheh As Long = 0
        ''' <summary>
        ''' _Post is the only String among the data fields. The numeric fields all start at 0, so an
        ''' unset value cannot be told apart from a genuine zero.
        ''' </summary>
        Public _Post As String = String.Empty
        Public _RotbeHerfei As Long = 0
        Public _Rotbe As Long = 0
        Public _Rank As Long = 0
        Public _Course As Long = 0
        ''' <summary>
        ''' Seven Score fields are Double: this one, Shoghl_Herfei, Shaghel, Aelemandi, Olad,
        ''' TafavotBandYe98 and Tadil. The other Score fields and every Fi field are Long, so only
        ''' these seven can keep a fractional part.
        ''' </summary>
        Public _Score_Shoghl As Double = 0
        Public _Fi_Shoghl As Long = 0
        Public _Score_Shoghl_Herfei As Double = 0
        Public _Fi_Shoghl_Herfei As Long = 0
        ''' <summary>
        ''' Unlike the Double scores, this Score is a Long and holds whole numbers only.
        ''' </summary>
        Public _Score_FogholadeModiriat As Long = 0
        Public _Fi_FogholadeModiriat As Long = 0
        Public _Score_Shaghel As Double = 0
        Public _Fi_Shaghel As Long = 0
        Public _Fi_TafavotTatbigh As Long = 0
        Public _Fi_TafavotTatbighHedeaghlAfzayesh As Long = 0
        Public _Fi_AfzayeshJezeBBand11 As Long = 0
        Public _Fi_TafavotTatbighIsargaran As Long = 0
        Public _Fi_TafavotTatbighModiriat As Long = 0
        Public _Fi_TafavotTatbigh_Maghamat As Long = 0
        Public _Fi_TafavotTatbighKalanshahr As Long = 0
        Public _Fi_ToseaYafteh As Long = 0
        Public _Fi_BadiAbohava As Long = 0
        Public _Score_FogholadeIsargari As Long = 0
        Public _Fi_FogholadeIsargari As Long = 0
        Public _Fi_MabeoTefavoteT2BandZM87Isaragran As Long = 0
        Public _Score_KhGang As Long = 0
        Public _Fi_KhGang As Long = 0
        Public _Score_Aelemandi As Double = 0
        Public _Fi_Aelemandi As Long = 0
        Public _Score_Olad As Double = 0
        Public _Fi_Olad As Long = 0
        Public _Score_FogholadeSakhtiKar As Long = 0
        Public _Fi_FogholadeSakhtiKar As Long = 0
        Public _Fi_Vige As Long = 0
        Public _Score_FogholadeShoghl As Long = 0
        Public _Fi_FogholadeShoghl As Long = 0
        Public _Fi_FogholadeIsargari51 As Long = 0
        Public _Score_TafavotBandYe98 As Double = 0
        Public _Fi_TafavotBandYe98 As Long = 0
        Public _Score_Tadil As Double = 0
        Public _Fi_Tadil As Long = 0
        Public _Score_FogholAdeNeshanhaiDolai As Long = 0
        Public _Fi_FogholAdeNeshanhaiDolai As Long = 0
        ''' <summary>
        ''' The field keeps the _Fi_RotbeBandi identifier, while the column it corresponds to is
        ''' Fi_FogholadeRotbeBandi.
        ''' </summary>
        Public _Fi_RotbeBandi As Long = 0

        Public _Score_Tarmim As Long = 0
        Public _Fi_Tarmim As Long = 0
        Public _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As Long = 0
        Public _Fi_HadeaghlDaryafti As Long = 0
        Public _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As Long = 0
        Public _Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As Long = 0
        Public _Fi_TafavotTatbighSal90 As Long = 0

        Public _Score_FogholadeHemayatGhazai As Long = 0
        Public _Fi_FogholadeHemayatGhazai As Long = 0
        ''' <summary>
        ''' Held as a Long, like the execution date; it has no change flag.
        ''' </summary>
        Public _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi As Long = 0
        ''' <summary>
        ''' Per-field change flags, all starting at ClsGlobal._Updated._No. Nothing in this class
        ''' sets them, so code that edits a value has to set the matching flag itself for the change
        ''' to be recognized.
        ''' </summary>
        Public _Update_EventCode As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEjra As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeEstekhdam As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbehShoghli As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tabagheh As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Flag for the one String field; like the others it starts at _No, whatever the field's
        ''' content.
        ''' </summary>
        Public _Update_Post As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Shoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Shoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Shoghl_Herfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Shoghl_Herfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_FogholadeModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Shaghel As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Shaghel As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbigh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbighHedeaghlAfzayesh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_AfzayeshJezeBBand11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbighIsargaran As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbighModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbigh_Maghamat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbighKalanshahr As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_ToseaYafteh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_BadiAbohava As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_FogholadeIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_MabeoTefavoteT2BandZM87Isaragran As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_KhGang As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_KhGang As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Aelemandi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Aelemandi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Olad As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Olad As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeSakhtiKar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_FogholadeSakhtiKar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Vige As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeShoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_FogholadeShoghl As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_FogholadeIsargari51 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_TafavotBandYe98 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotBandYe98 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_Tadil As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Tadil As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholAdeNeshanhaiDolai As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_FogholAdeNeshanhaiDolai As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Named after the field identifier _Fi_RotbeBandi, not the column value
        ''' Fi_FogholadeRotbeBandi.
        ''' </summary>
        Public _Update_Fi_RotbeBandi As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_Tarmim As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_Tarmim As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_HadeaghlDaryafti As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_TafavotTatbighSal90 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_FogholadeHemayatGhazai As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_FogholadeHemayatGhazai As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
    ''' <summary>
    ''' Members take the implicit values 0 through 4 in declaration order. Inserting a member
    ''' anywhere but at the end shifts the numbers of those after it, which matters wherever these
    ''' values are stored or compared as integers.
    ''' </summary>
    Enum Selection
        ''' <summary>
        ''' As the member with value 0, _None is also the value of any Selection variable that has
        ''' not been assigned.
        ''' </summary>
        _None
        _All
        _NotExistCodePardakht
        _NumPrs
        _NumHokm
    End Enum
End Class
