''' <summary>
''' Reads, inserts, updates and deletes rows of table Tb78. Each method builds parameterized SQL
''' text from a ClsTbInputRowHokm_ForForm580Data.InfoTable and hands it to a ClsDataBase command. A
''' field takes part when it is nonzero or non-empty, or, for most fields, when its matching
''' _Update_ flag is _Yes, so zero or empty means "not given" unless flagged. Col1105 identifies a
''' row: _Search can filter on it, _Update and _Delete locate rows by it, and _Insert leaves it out.
''' _Insert and _Update also stamp Col1168 with a packed time number. Each method catches its own
''' exceptions and returns a fallback value.
''' </summary>
Public Class ClsTbInputRowHokm_ForForm580Access
    ''' <summary>
    ''' Builds a SELECT over Tb78 whose WHERE clause ANDs together equality tests, one for each
    ''' field of the InfoTable that counts as given. It returns what _ReadData produces for the
    ''' chosen database target. Values travel only as parameters and are never spliced into the SQL
    ''' text; only column names and placeholder names are fixed text. An InfoTable with nothing set
    ''' gives no WHERE at all, so every row of Tb78 is read.
    ''' </summary>
    Public Function _Search_ClsTbInputRowHokm_ForForm580Data(ByVal InfoClsTbInputRowHokm_ForForm580Data As ClsTbInputRowHokm_ForForm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbInputRowHokm_ForForm580Data
        Try
            ' Collects the conditions without the WHERE keyword. It stays empty when no field
            ' qualifies, and that emptiness later decides whether a WHERE clause is added at all.
            Dim Str_Where As String = String.Empty
            ' Parameter names and values go into two lists that pair up by position. Every block
            ' below adds one name and one value on the same line, so the i-th name labels the i-th
            ' value.
            Dim cmd As New ClsDataBase

            ' The column list comes from ClsTbInputRowHokm_ForForm580Data._GetSqlCommand, so the
            ' select list is defined on the data class rather than here. Each fragment starts with
            ' a space so the pieces stay separate tokens once appended.
            cmd._StrSql &= " Select " & ClsTbInputRowHokm_ForForm580Data._GetSqlCommand()
            cmd._StrSql &= " From Tb78"

            ' Every block below follows one rule. A field becomes a condition when it holds a
            ' non-default value, or, where an _Update_ flag exists, when that flag is _Yes. The
            ' flag is the only way to search for zero or an empty string, because those values
            ' otherwise mean "not given".
            With InfoClsTbInputRowHokm_ForForm580Data

                ' The row key Col1105 has no _Update_ flag, so a key of 0 drops the condition
                ' instead of searching for key 0. With a nonzero key, any other given fields are
                ' still ANDed on.
                If ._ID_TbInputRowHokm_ForForm580 <> 0 Then
                    ' The separator goes in front of a condition only when one already exists, so
                    ' the text never starts or ends with And. Example: key 7 and ID_TbPrs 12 give
                    ' "Col1105=@ID_TbInputRowHokm_ForForm580 And Col1106=@ID_TbPrs".
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1105=@ID_TbInputRowHokm_ForForm580"
                    ' The placeholder written into Str_Where and the name added here must be
                    ' spelled the same, or the database cannot bind the value. Renaming one side
                    ' alone breaks the query.
                    cmd._lstParameterName.Add("@ID_TbInputRowHokm_ForForm580") : cmd._lstParameterValue.Add(._ID_TbInputRowHokm_ForForm580)
                End If

                ' Like the key, ID_TbPrs and Serial have no _Update_ flag, so zero can never be a
                ' search value for them. A caller that wants every row for one ID_TbPrs sets only
                ' this field.
                If ._ID_TbPrs <> 0 Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1106=@ID_TbPrs"
                    cmd._lstParameterName.Add("@ID_TbPrs") : cmd._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' Serial is stored in Col1107. It has no link to the Col1105 key that _Delete
                ' takes in its NSerial argument.
                If ._Serial <> 0 Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1107=@Serial"
                    cmd._lstParameterName.Add("@Serial") : cmd._lstParameterValue.Add(._Serial)
                End If

                ' This is the first field with an _Update_ flag. Worked case: _EventCode = 0 with
                ' _Update_EventCode = _Yes adds "Col1108=@EventCode" bound to 0, so only rows
                ' whose code is 0 match. With the flag unset, the same 0 adds nothing and rows
                ' with any code match.
                If ._EventCode <> 0 Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1108=@EventCode"
                    cmd._lstParameterName.Add("@EventCode") : cmd._lstParameterValue.Add(._EventCode)
                End If

                ' DtEjra is tested against 0, so it is a numeric field. Its value is bound as held
                ' and matched by exact equality with Col1109.
                If ._DtEjra <> 0 Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1109=@DtEjra"
                    cmd._lstParameterName.Add("@DtEjra") : cmd._lstParameterValue.Add(._DtEjra)
                End If

                ' String fields use String.Empty as their "not given" value. VB's string <> treats
                ' Nothing the same as an empty string, so a field left as Nothing is skipped too
                ' unless its flag is _Yes. In that case the field's value is bound as it stands.
                If ._TypeEstekhdam <> String.Empty Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1110=@TypeEstekhdam"
                    cmd._lstParameterName.Add("@TypeEstekhdam") : cmd._lstParameterValue.Add(._TypeEstekhdam)
                End If

                If ._Raste <> String.Empty Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1111=@Raste"
                    cmd._lstParameterName.Add("@Raste") : cmd._lstParameterValue.Add(._Raste)
                End If

                If ._TypeIsargari <> String.Empty Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1112=@TypeIsargari"
                    cmd._lstParameterName.Add("@TypeIsargari") : cmd._lstParameterValue.Add(._TypeIsargari)
                End If

                If ._RotbehShoghli <> String.Empty Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1113=@RotbehShoghli"
                    cmd._lstParameterName.Add("@RotbehShoghli") : cmd._lstParameterValue.Add(._RotbehShoghli)
                End If

                ' PerfectTalent is stored in Col2138, away from the Col1105 to Col1172 run that
                ' the other fields use. Its position in this list only affects the order of the
                ' AND terms, not which rows match.
                If ._PerfectTalent <> String.Empty Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col2138=@PerfectTalent"
                    cmd._lstParameterName.Add("@PerfectTalent") : cmd._lstParameterValue.Add(._PerfectTalent)
                End If

                ' Tabaghe is numeric, unlike its string neighbours Raste and Post, so its "not
                ' given" value is 0 rather than an empty string.
                If ._Tabaghe <> 0 Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1114=@Tabaghe"
                    cmd._lstParameterName.Add("@Tabaghe") : cmd._lstParameterValue.Add(._Tabaghe)
                End If

                If ._Post <> String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1115=@Post"
                    cmd._lstParameterName.Add("@Post") : cmd._lstParameterValue.Add(._Post)
                End If

                If ._RotbeHerfei <> String.Empty Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1116=@RotbeHerfei"
                    cmd._lstParameterName.Add("@RotbeHerfei") : cmd._lstParameterValue.Add(._RotbeHerfei)
                End If

                If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1117=@GradeRotbe"
                    cmd._lstParameterName.Add("@GradeRotbe") : cmd._lstParameterValue.Add(._GradeRotbe)
                End If

                If ._Rank <> String.Empty Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1118=@Rank"
                    cmd._lstParameterName.Add("@Rank") : cmd._lstParameterValue.Add(._Rank)
                End If

                If ._Course <> String.Empty Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1119=@Course"
                    cmd._lstParameterName.Add("@Course") : cmd._lstParameterValue.Add(._Course)
                End If

                ' Here the score is bound exactly as held and compared with Col1120 directly.
                ' _Insert and _Update instead send this score through a '/'-to-'.' replacement and
                ' a numeric(18,3) conversion. A search value must therefore already be in the
                ' stored numeric form to match.
                If ._Score_Shoghl <> 0 Or ._Update_Score_Shoghl = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1120=@Score_Shoghl"
                    cmd._lstParameterName.Add("@Score_Shoghl") : cmd._lstParameterValue.Add(._Score_Shoghl)
                End If

                If ._Fi_Shoghl <> 0 Or ._Update_Fi_Shoghl = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1121=@Fi_Shoghl"
                    cmd._lstParameterName.Add("@Fi_Shoghl") : cmd._lstParameterValue.Add(._Fi_Shoghl)
                End If

                If ._Score_Shoghl_Herfei <> 0 Or ._Update_Score_Shoghl_Herfei = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1122=@Score_Shoghl_Herfei"
                    cmd._lstParameterName.Add("@Score_Shoghl_Herfei") : cmd._lstParameterValue.Add(._Score_Shoghl_Herfei)
                End If

                If ._Fi_Shoghl_Herfei <> 0 Or ._Update_Fi_Shoghl_Herfei = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1123=@Fi_Shoghl_Herfei"
                    cmd._lstParameterName.Add("@Fi_Shoghl_Herfei") : cmd._lstParameterValue.Add(._Fi_Shoghl_Herfei)
                End If

                If ._Score_FogholadeModiriat <> 0 Or ._Update_Score_FogholadeModiriat = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1124=@Score_FogholadeModiriat"
                    cmd._lstParameterName.Add("@Score_FogholadeModiriat") : cmd._lstParameterValue.Add(._Score_FogholadeModiriat)
                End If

                If ._Fi_FogholadeModiriat <> 0 Or ._Update_Fi_FogholadeModiriat = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1125=@Fi_FogholadeModiriat"
                    cmd._lstParameterName.Add("@Fi_FogholadeModiriat") : cmd._lstParameterValue.Add(._Fi_FogholadeModiriat)
                End If

                If ._Score_Shaghel <> 0 Or ._Update_Score_Shaghel = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1126=@Score_Shaghel"
                    cmd._lstParameterName.Add("@Score_Shaghel") : cmd._lstParameterValue.Add(._Score_Shaghel)
                End If

                If ._Fi_Shaghel <> 0 Or ._Update_Fi_Shaghel = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1127=@Fi_Shaghel"
                    cmd._lstParameterName.Add("@Fi_Shaghel") : cmd._lstParameterValue.Add(._Fi_Shaghel)
                End If

                ' The numeric _Fi_ and _Score_ fields from here on follow the same nonzero-or-flag
                ' rule, with columns running upward from Col1128. _Insert and _Update repeat this
                ' same field-to-column mapping, so a field added or moved here must be changed in
                ' all three builders.
                If ._Fi_TafavotTatbigh <> 0 Or ._Update_Fi_TafavotTatbigh = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1128=@Fi_TafavotTatbigh"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh)
                End If

                If ._Fi_TafavotTatbighHedeaghlAfzayesh <> 0 Or ._Update_Fi_TafavotTatbighHedeaghlAfzayesh = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1129=@Fi_TafavotTatbighHedeaghlAfzayesh"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbighHedeaghlAfzayesh") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighHedeaghlAfzayesh)
                End If

                If ._Fi_AfzayeshJezeBBand11 <> 0 Or ._Update_Fi_AfzayeshJezeBBand11 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1130=@Fi_AfzayeshJezeBBand11"
                    cmd._lstParameterName.Add("@Fi_AfzayeshJezeBBand11") : cmd._lstParameterValue.Add(._Fi_AfzayeshJezeBBand11)
                End If

                If ._Fi_TafavotTatbighIsargaran <> 0 Or ._Update_Fi_TafavotTatbighIsargaran = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1131=@Fi_TafavotTatbighIsargaran"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbighIsargaran") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighIsargaran)
                End If

                If ._Fi_TafavotTatbighModiriat <> 0 Or ._Update_Fi_TafavotTatbighModiriat = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1132=@Fi_TafavotTatbighModiriat"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbighModiriat") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighModiriat)
                End If

                If ._Fi_TafavotTatbigh_Maghamat <> 0 Or ._Update_Fi_TafavotTatbigh_Maghamat = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1133=@Fi_TafavotTatbigh_Maghamat"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_Maghamat") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_Maghamat)
                End If

                If ._Fi_TafavotTatbighKalanshahr <> 0 Or ._Update_Fi_TafavotTatbighKalanshahr = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1134=@Fi_TafavotTatbighKalanshahr"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbighKalanshahr") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighKalanshahr)
                End If

                If ._Fi_ToseaYafteh <> 0 Or ._Update_Fi_ToseaYafteh = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1135=@Fi_ToseaYafteh"
                    cmd._lstParameterName.Add("@Fi_ToseaYafteh") : cmd._lstParameterValue.Add(._Fi_ToseaYafteh)
                End If

                If ._Fi_BadiAbohava <> 0 Or ._Update_Fi_BadiAbohava = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1136=@Fi_BadiAbohava"
                    cmd._lstParameterName.Add("@Fi_BadiAbohava") : cmd._lstParameterValue.Add(._Fi_BadiAbohava)
                End If

                If ._Score_FogholadeIsargari <> 0 Or ._Update_Score_FogholadeIsargari = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1137=@Score_FogholadeIsargari"
                    cmd._lstParameterName.Add("@Score_FogholadeIsargari") : cmd._lstParameterValue.Add(._Score_FogholadeIsargari)
                End If

                If ._Fi_FogholadeIsargari <> 0 Or ._Update_Fi_FogholadeIsargari = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1138=@Fi_FogholadeIsargari"
                    cmd._lstParameterName.Add("@Fi_FogholadeIsargari") : cmd._lstParameterValue.Add(._Fi_FogholadeIsargari)
                End If

                If ._Fi_MabeoTefavoteT2BandZM87Isaragran <> 0 Or ._Update_Fi_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1139=@Fi_MabeoTefavoteT2BandZM87Isaragran"
                    cmd._lstParameterName.Add("@Fi_MabeoTefavoteT2BandZM87Isaragran") : cmd._lstParameterValue.Add(._Fi_MabeoTefavoteT2BandZM87Isaragran)
                End If

                If ._Score_KhGang <> 0 Or ._Update_Score_KhGang = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1140=@Score_KhGang"
                    cmd._lstParameterName.Add("@Score_KhGang") : cmd._lstParameterValue.Add(._Score_KhGang)
                End If

                If ._Fi_KhGang <> 0 Or ._Update_Fi_KhGang = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1141=@Fi_KhGang"
                    cmd._lstParameterName.Add("@Fi_KhGang") : cmd._lstParameterValue.Add(._Fi_KhGang)
                End If

                If ._Score_Aelemandi <> 0 Or ._Update_Score_Aelemandi = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1142=@Score_Aelemandi"
                    cmd._lstParameterName.Add("@Score_Aelemandi") : cmd._lstParameterValue.Add(._Score_Aelemandi)
                End If

                If ._Fi_Aelemandi <> 0 Or ._Update_Fi_Aelemandi = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1143=@Fi_Aelemandi"
                    cmd._lstParameterName.Add("@Fi_Aelemandi") : cmd._lstParameterValue.Add(._Fi_Aelemandi)
                End If

                If ._Score_Olad <> 0 Or ._Update_Score_Olad = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1144=@Score_Olad"
                    cmd._lstParameterName.Add("@Score_Olad") : cmd._lstParameterValue.Add(._Score_Olad)
                End If

                If ._Fi_Olad <> 0 Or ._Update_Fi_Olad = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1145=@Fi_Olad"
                    cmd._lstParameterName.Add("@Fi_Olad") : cmd._lstParameterValue.Add(._Fi_Olad)
                End If

                If ._Score_FogholadeSakhtiKar <> 0 Or ._Update_Score_FogholadeSakhtiKar = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1146=@Score_FogholadeSakhtiKar"
                    cmd._lstParameterName.Add("@Score_FogholadeSakhtiKar") : cmd._lstParameterValue.Add(._Score_FogholadeSakhtiKar)
                End If

                If ._Fi_FogholadeSakhtiKar <> 0 Or ._Update_Fi_FogholadeSakhtiKar = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1147=@Fi_FogholadeSakhtiKar"
                    cmd._lstParameterName.Add("@Fi_FogholadeSakhtiKar") : cmd._lstParameterValue.Add(._Fi_FogholadeSakhtiKar)
                End If

                If ._Fi_Vige <> 0 Or ._Update_Fi_Vige = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1148=@Fi_Vige"
                    cmd._lstParameterName.Add("@Fi_Vige") : cmd._lstParameterValue.Add(._Fi_Vige)
                End If

                If ._Score_FogholadeShoghl <> 0 Or ._Update_Score_FogholadeShoghl = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1149=@Score_FogholadeShoghl"
                    cmd._lstParameterName.Add("@Score_FogholadeShoghl") : cmd._lstParameterValue.Add(._Score_FogholadeShoghl)
                End If

                If ._Fi_FogholadeShoghl <> 0 Or ._Update_Fi_FogholadeShoghl = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1150=@Fi_FogholadeShoghl"
                    cmd._lstParameterName.Add("@Fi_FogholadeShoghl") : cmd._lstParameterValue.Add(._Fi_FogholadeShoghl)
                End If

                If ._Fi_FogholadeIsargari51 <> 0 Or ._Update_Fi_FogholadeIsargari51 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1151=@Fi_FogholadeIsargari51"
                    cmd._lstParameterName.Add("@Fi_FogholadeIsargari51") : cmd._lstParameterValue.Add(._Fi_FogholadeIsargari51)
                End If

                If ._Score_TafavotBandYe98 <> 0 Or ._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1152=@Score_TafavotBandYe98"
                    cmd._lstParameterName.Add("@Score_TafavotBandYe98") : cmd._lstParameterValue.Add(._Score_TafavotBandYe98)
                End If

                If ._Fi_TafavotBandYe98 <> 0 Or ._Update_Fi_TafavotBandYe98 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1153=@Fi_TafavotBandYe98"
                    cmd._lstParameterName.Add("@Fi_TafavotBandYe98") : cmd._lstParameterValue.Add(._Fi_TafavotBandYe98)
                End If

                If ._Score_Tadil <> 0 Or ._Update_Score_Tadil = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1154=@Score_Tadil"
                    cmd._lstParameterName.Add("@Score_Tadil") : cmd._lstParameterValue.Add(._Score_Tadil)
                End If

                If ._Fi_Tadil <> 0 Or ._Update_Fi_Tadil = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1155=@Fi_Tadil"
                    cmd._lstParameterName.Add("@Fi_Tadil") : cmd._lstParameterValue.Add(._Fi_Tadil)
                End If

                If ._Score_FogholAdeNeshanhaiDolai <> 0 Or ._Update_Score_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1156=@Score_FogholAdeNeshanhaiDolai"
                    cmd._lstParameterName.Add("@Score_FogholAdeNeshanhaiDolai") : cmd._lstParameterValue.Add(._Score_FogholAdeNeshanhaiDolai)
                End If

                If ._Fi_FogholAdeNeshanhaiDolai <> 0 Or ._Update_Fi_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1157=@Fi_FogholAdeNeshanhaiDolai"
                    cmd._lstParameterName.Add("@Fi_FogholAdeNeshanhaiDolai") : cmd._lstParameterValue.Add(._Fi_FogholAdeNeshanhaiDolai)
                End If

                ' The field _Fi_RotbeBandi is bound under the placeholder @Fi_FogholadeRotbeBandi.
                ' Placeholder names only need to agree between the SQL text and the parameter
                ' list, which they do here. _Insert and _Update use the same pair.
                If ._Fi_RotbeBandi <> 0 Or ._Update_Fi_RotbeBandi = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1158=@Fi_FogholadeRotbeBandi"
                    cmd._lstParameterName.Add("@Fi_FogholadeRotbeBandi") : cmd._lstParameterValue.Add(._Fi_RotbeBandi)
                End If

                If ._Score_Tarmim <> 0 Or ._Update_Score_Tarmim = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1159=@Score_Tarmim"
                    cmd._lstParameterName.Add("@Score_Tarmim") : cmd._lstParameterValue.Add(._Score_Tarmim)
                End If

                If ._Fi_Tarmim <> 0 Or ._Update_Fi_Tarmim = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1160=@Fi_Tarmim"
                    cmd._lstParameterName.Add("@Fi_Tarmim") : cmd._lstParameterValue.Add(._Fi_Tarmim)
                End If

                If ._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> 0 Or ._Update_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1161=@Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                    cmd._lstParameterName.Add("@Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400") : cmd._lstParameterValue.Add(._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
                End If

                If ._Fi_HadeaghlDaryafti <> 0 Or ._Update_Fi_HadeaghlDaryafti = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1162=@Fi_HadeaghlDaryafti"
                    cmd._lstParameterName.Add("@Fi_HadeaghlDaryafti") : cmd._lstParameterValue.Add(._Fi_HadeaghlDaryafti)
                End If

                ' The column order is reversed here: the 1399 field maps to Col1164 and the 1401
                ' field maps to Col1163. The 1399 placeholder is spelled with B_Alef while its
                ' field uses BandAlef. _Insert and _Update use the same mapping and spellings, so
                ' keep any change in step across all three.
                If ._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 <> 0 Or ._Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1164=@Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399)
                End If

                If ._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 <> 0 Or ._Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1163=@Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401)
                End If

                If ._Fi_TafavotTatbighSal90 <> 0 Or ._Update_Fi_TafavotTatbighSal90 = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1165=@Fi_TafavotTatbighSal90"
                    cmd._lstParameterName.Add("@Fi_TafavotTatbighSal90") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighSal90)
                End If

                If ._Score_FogholadeHemayatGhazai <> 0 Or ._Update_Score_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1166=@Score_FogholadeHemayatGhazai"
                    cmd._lstParameterName.Add("@Score_FogholadeHemayatGhazai") : cmd._lstParameterValue.Add(._Score_FogholadeHemayatGhazai)
                End If

                If ._Fi_FogholadeHemayatGhazai <> 0 Or ._Update_Fi_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1167=@Fi_FogholadeHemayatGhazai"
                    cmd._lstParameterName.Add("@Fi_FogholadeHemayatGhazai") : cmd._lstParameterValue.Add(._Fi_FogholadeHemayatGhazai)
                End If

                ' The modification stamp has no _Update_ flag, so it can only be searched by a
                ' nonzero value. Its placeholder is the same one that _Insert and _Update use when
                ' writing Col1168.
                If ._DtTimeModified_TbInputRowHokm_FullItemBazneshastegi <> 0 Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1168=@DtTimeModified_TbInputRowHokm_ForForm580"
                    cmd._lstParameterName.Add("@DtTimeModified_TbInputRowHokm_ForForm580") : cmd._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItemBazneshastegi)
                End If

                ' Madrak, ReshteMadrak, DtSodor and NoSodor are tested here without their _Update_
                ' flags, although _Insert and _Update honour those flags. An empty value therefore
                ' cannot be searched for in these four columns.
                If ._Madrak <> String.Empty Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1171=@Madrak"
                    cmd._lstParameterName.Add("@Madrak") : cmd._lstParameterValue.Add(._Madrak)
                End If
                If ._ReshteMadrak <> String.Empty Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1172=@ReshteMadrak"
                    cmd._lstParameterName.Add("@ReshteMadrak") : cmd._lstParameterValue.Add(._ReshteMadrak)
                End If
                ' DtSodor is a string field stored in Col1169, and NoSodor is stored in Col1170.
                ' They are listed after Col1171 and Col1172, which changes only the order of the
                ' AND terms.
                If ._DtSodor <> String.Empty Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1169=@DtSodor"
                    cmd._lstParameterName.Add("@DtSodor") : cmd._lstParameterValue.Add(._DtSodor)
                End If
                If ._NoSodor <> String.Empty Then
                    If Str_Where <> "" Then Str_Where &= " And "
                    Str_Where &= "Col1170=@NoSodor"
                    cmd._lstParameterName.Add("@NoSodor") : cmd._lstParameterValue.Add(._NoSodor)
                End If

            End With

            ' An empty condition list leaves the statement as a plain select of every row of Tb78.
            ' Example: an InfoTable whose numeric fields are 0, whose strings are empty and whose
            ' flags are not _Yes gives " Select <columns> From Tb78" with no parameters.
            If Str_Where <> String.Empty Then cmd._StrSql &= " WHERE " & Str_Where
            ' A type passed by the caller is used as given. With None, Network and Local_SqlExperss
            ' run with mode None, and every other current database runs with FromTemp. _Insert,
            ' _Update and _Delete use the same mapping, so all four members pick their target the
            ' same way. The path passed in is handed on unchanged.
            Return CType(cmd._ReadData(New ClsTbInputRowHokm_ForForm580Data, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath, False), ClsTbInputRowHokm_ForForm580Data)
        Catch ex As Exception
            ' Any failure, whether in building the SQL or inside _ReadData, is shown to the user
            ' in a message box. The caller then receives a newly constructed
            ' ClsTbInputRowHokm_ForForm580Data instead of an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbInputRowHokm_ForForm580Data
        End Try
    End Function

    ''' <summary>
    ''' Builds an INSERT into Tb78 whose column list and value list grow together, one entry for
    ''' each field that counts as given. It runs the statement through _InsertData and returns that
    ''' Long result, or -1 when an exception is caught. The key Col1105 is never written here;
    ''' _Update and _Delete later find rows by that column. Col1168 is appended last on every call.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbInputRowHokm_ForForm580Data As ClsTbInputRowHokm_ForForm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' Flag records whether Col and Val already hold an entry. DeCmd, a comma, is therefore
            ' written before each entry except the first.
            Dim Flag As Boolean = False
            Dim DeCmd As String = ","
            Dim cmd As New ClsDataBase
            ' Col and Val must stay in the same order: the n-th column in Col receives the n-th
            ' expression in Val. For that reason each block appends to both on one line.
            Dim Col As String = String.Empty
            Dim Val As String = String.Empty
            ' StrGeted gathers any statements that must run before the INSERT, such as declaring a
            ' server-side date variable. The INSERT text is appended to it after the With block.
            Dim StrGeted As String = String.Empty
            With InfoClsTbInputRowHokm_ForForm580Data

                ' Unlike _Search, there is no block for the key field here, so the insert starts
                ' with ID_TbPrs. ID_TbPrs and Serial have no _Update_ flag, so a zero value leaves
                ' the column out of the statement rather than writing 0.
                If ._ID_TbPrs <> 0 Then
                    ' Worked case: with only ID_TbPrs and Serial set, Col becomes
                    ' "Col1106,Col1107" and Val becomes "@ID_TbPrs,@Serial" before the stamp
                    ' column is added.
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1106" : Val &= "@ID_TbPrs"

                    cmd._lstParameterName.Add("@ID_TbPrs") : cmd._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Serial <> 0 Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1107" : Val &= "@Serial"

                    cmd._lstParameterName.Add("@Serial") : cmd._lstParameterValue.Add(._Serial)
                End If

                ' With the flag set, a zero code is written explicitly. Without the flag, a zero
                ' code drops Col1108 from the statement, so the column gets whatever the table
                ' gives a column left out of an INSERT.
                If ._EventCode <> 0 Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1108" : Val &= "@EventCode"

                    cmd._lstParameterName.Add("@EventCode") : cmd._lstParameterValue.Add(._EventCode)
                End If

                If ._DtEjra <> 0 Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1109" : Val &= "@DtEjra"

                    cmd._lstParameterName.Add("@DtEjra") : cmd._lstParameterValue.Add(._DtEjra)
                End If

                If ._TypeEstekhdam <> String.Empty Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1110" : Val &= "@TypeEstekhdam"

                    cmd._lstParameterName.Add("@TypeEstekhdam") : cmd._lstParameterValue.Add(._TypeEstekhdam)
                End If

                If ._Raste <> String.Empty Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1111" : Val &= "@Raste"

                    cmd._lstParameterName.Add("@Raste") : cmd._lstParameterValue.Add(._Raste)
                End If

                If ._TypeIsargari <> String.Empty Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1112" : Val &= "@TypeIsargari"

                    cmd._lstParameterName.Add("@TypeIsargari") : cmd._lstParameterValue.Add(._TypeIsargari)
                End If

                If ._RotbehShoghli <> String.Empty Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1113" : Val &= "@RotbehShoghli"

                    cmd._lstParameterName.Add("@RotbehShoghli") : cmd._lstParameterValue.Add(._RotbehShoghli)
                End If

                If ._PerfectTalent <> String.Empty Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col2138" : Val &= "@PerfectTalent"

                    cmd._lstParameterName.Add("@PerfectTalent") : cmd._lstParameterValue.Add(._PerfectTalent)
                End If

                If ._Tabaghe <> 0 Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1114" : Val &= "@Tabaghe"

                    cmd._lstParameterName.Add("@Tabaghe") : cmd._lstParameterValue.Add(._Tabaghe)
                End If

                If ._Post <> String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1115" : Val &= "@Post"

                    cmd._lstParameterName.Add("@Post") : cmd._lstParameterValue.Add(._Post)
                End If

                If ._RotbeHerfei <> String.Empty Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1116" : Val &= "@RotbeHerfei"

                    cmd._lstParameterName.Add("@RotbeHerfei") : cmd._lstParameterValue.Add(._RotbeHerfei)
                End If

                If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1117" : Val &= "@GradeRotbe"

                    cmd._lstParameterName.Add("@GradeRotbe") : cmd._lstParameterValue.Add(._GradeRotbe)
                End If

                If ._Rank <> String.Empty Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1118" : Val &= "@Rank"

                    cmd._lstParameterName.Add("@Rank") : cmd._lstParameterValue.Add(._Rank)
                End If

                If ._Course <> String.Empty Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1119" : Val &= "@Course"

                    cmd._lstParameterName.Add("@Course") : cmd._lstParameterValue.Add(._Course)
                End If

                If ._Score_Shoghl <> 0 Or ._Update_Score_Shoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    ' Seven scores are written through this expression: Score_Shoghl,
                    ' Score_Shoghl_Herfei, Score_Shaghel, Score_Aelemandi, Score_Olad,
                    ' Score_TafavotBandYe98 and Score_Tadil. The value is bound as @ColNNNN, any
                    ' '/' in its text form becomes '.', and the result is converted to
                    ' numeric(18,3). Example: a bound text "12/5" becomes "12.5" and is stored as
                    ' 12.500. A value with no '/' passes through REPLACE unchanged.
                    Flag = True : Col &= "Col1120" : Val &= " convert(numeric(18,3),REPLACE(@Col1120,'/','.'))"

                    ' For the converted scores the placeholder is named after the column, not the
                    ' field, so @Col1120 in Val and here must match. _Update reuses the same name.
                    cmd._lstParameterName.Add("@Col1120") : cmd._lstParameterValue.Add(._Score_Shoghl)
                End If

                If ._Fi_Shoghl <> 0 Or ._Update_Fi_Shoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1121" : Val &= "@Fi_Shoghl"

                    cmd._lstParameterName.Add("@Fi_Shoghl") : cmd._lstParameterValue.Add(._Fi_Shoghl)
                End If

                If ._Score_Shoghl_Herfei <> 0 Or ._Update_Score_Shoghl_Herfei = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1122" : Val &= " convert(numeric(18,3),REPLACE(@Col1122,'/','.'))"

                    cmd._lstParameterName.Add("@Col1122") : cmd._lstParameterValue.Add(._Score_Shoghl_Herfei)
                End If

                If ._Fi_Shoghl_Herfei <> 0 Or ._Update_Fi_Shoghl_Herfei = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1123" : Val &= "@Fi_Shoghl_Herfei"

                    cmd._lstParameterName.Add("@Fi_Shoghl_Herfei") : cmd._lstParameterValue.Add(._Fi_Shoghl_Herfei)
                End If

                If ._Score_FogholadeModiriat <> 0 Or ._Update_Score_FogholadeModiriat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    ' Not every score is converted. Score_FogholadeModiriat and several other
                    ' Score_ fields are bound directly, so their values reach the column without
                    ' the '/'-to-'.' replacement.
                    Flag = True : Col &= "Col1124" : Val &= "@Score_FogholadeModiriat"

                    cmd._lstParameterName.Add("@Score_FogholadeModiriat") : cmd._lstParameterValue.Add(._Score_FogholadeModiriat)
                End If

                If ._Fi_FogholadeModiriat <> 0 Or ._Update_Fi_FogholadeModiriat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1125" : Val &= "@Fi_FogholadeModiriat"

                    cmd._lstParameterName.Add("@Fi_FogholadeModiriat") : cmd._lstParameterValue.Add(._Fi_FogholadeModiriat)
                End If

                If ._Score_Shaghel <> 0 Or ._Update_Score_Shaghel = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1126" : Val &= " convert(numeric(18,3),REPLACE(@Col1126,'/','.'))"

                    cmd._lstParameterName.Add("@Col1126") : cmd._lstParameterValue.Add(._Score_Shaghel)
                End If

                If ._Fi_Shaghel <> 0 Or ._Update_Fi_Shaghel = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1127" : Val &= "@Fi_Shaghel"

                    cmd._lstParameterName.Add("@Fi_Shaghel") : cmd._lstParameterValue.Add(._Fi_Shaghel)
                End If

                If ._Fi_TafavotTatbigh <> 0 Or ._Update_Fi_TafavotTatbigh = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1128" : Val &= "@Fi_TafavotTatbigh"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh)
                End If

                If ._Fi_TafavotTatbighHedeaghlAfzayesh <> 0 Or ._Update_Fi_TafavotTatbighHedeaghlAfzayesh = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1129" : Val &= "@Fi_TafavotTatbighHedeaghlAfzayesh"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighHedeaghlAfzayesh") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighHedeaghlAfzayesh)
                End If

                If ._Fi_AfzayeshJezeBBand11 <> 0 Or ._Update_Fi_AfzayeshJezeBBand11 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1130" : Val &= "@Fi_AfzayeshJezeBBand11"

                    cmd._lstParameterName.Add("@Fi_AfzayeshJezeBBand11") : cmd._lstParameterValue.Add(._Fi_AfzayeshJezeBBand11)
                End If

                If ._Fi_TafavotTatbighIsargaran <> 0 Or ._Update_Fi_TafavotTatbighIsargaran = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1131" : Val &= "@Fi_TafavotTatbighIsargaran"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighIsargaran") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighIsargaran)
                End If

                If ._Fi_TafavotTatbighModiriat <> 0 Or ._Update_Fi_TafavotTatbighModiriat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1132" : Val &= "@Fi_TafavotTatbighModiriat"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighModiriat") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighModiriat)
                End If

                If ._Fi_TafavotTatbigh_Maghamat <> 0 Or ._Update_Fi_TafavotTatbigh_Maghamat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1133" : Val &= "@Fi_TafavotTatbigh_Maghamat"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_Maghamat") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_Maghamat)
                End If

                If ._Fi_TafavotTatbighKalanshahr <> 0 Or ._Update_Fi_TafavotTatbighKalanshahr = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1134" : Val &= "@Fi_TafavotTatbighKalanshahr"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighKalanshahr") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighKalanshahr)
                End If

                If ._Fi_ToseaYafteh <> 0 Or ._Update_Fi_ToseaYafteh = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1135" : Val &= "@Fi_ToseaYafteh"

                    cmd._lstParameterName.Add("@Fi_ToseaYafteh") : cmd._lstParameterValue.Add(._Fi_ToseaYafteh)
                End If

                If ._Fi_BadiAbohava <> 0 Or ._Update_Fi_BadiAbohava = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1136" : Val &= "@Fi_BadiAbohava"

                    cmd._lstParameterName.Add("@Fi_BadiAbohava") : cmd._lstParameterValue.Add(._Fi_BadiAbohava)
                End If

                If ._Score_FogholadeIsargari <> 0 Or ._Update_Score_FogholadeIsargari = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1137" : Val &= "@Score_FogholadeIsargari"

                    cmd._lstParameterName.Add("@Score_FogholadeIsargari") : cmd._lstParameterValue.Add(._Score_FogholadeIsargari)
                End If

                If ._Fi_FogholadeIsargari <> 0 Or ._Update_Fi_FogholadeIsargari = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1138" : Val &= "@Fi_FogholadeIsargari"

                    cmd._lstParameterName.Add("@Fi_FogholadeIsargari") : cmd._lstParameterValue.Add(._Fi_FogholadeIsargari)
                End If

                If ._Fi_MabeoTefavoteT2BandZM87Isaragran <> 0 Or ._Update_Fi_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1139" : Val &= "@Fi_MabeoTefavoteT2BandZM87Isaragran"

                    cmd._lstParameterName.Add("@Fi_MabeoTefavoteT2BandZM87Isaragran") : cmd._lstParameterValue.Add(._Fi_MabeoTefavoteT2BandZM87Isaragran)
                End If

                If ._Score_KhGang <> 0 Or ._Update_Score_KhGang = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1140" : Val &= "@Score_KhGang"

                    cmd._lstParameterName.Add("@Score_KhGang") : cmd._lstParameterValue.Add(._Score_KhGang)
                End If

                If ._Fi_KhGang <> 0 Or ._Update_Fi_KhGang = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1141" : Val &= "@Fi_KhGang"

                    cmd._lstParameterName.Add("@Fi_KhGang") : cmd._lstParameterValue.Add(._Fi_KhGang)
                End If

                If ._Score_Aelemandi <> 0 Or ._Update_Score_Aelemandi = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1142" : Val &= " convert(numeric(18,3),REPLACE(@Col1142,'/','.'))"

                    cmd._lstParameterName.Add("@Col1142") : cmd._lstParameterValue.Add(._Score_Aelemandi)
                End If

                If ._Fi_Aelemandi <> 0 Or ._Update_Fi_Aelemandi = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1143" : Val &= "@Fi_Aelemandi"

                    cmd._lstParameterName.Add("@Fi_Aelemandi") : cmd._lstParameterValue.Add(._Fi_Aelemandi)
                End If

                If ._Score_Olad <> 0 Or ._Update_Score_Olad = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1144" : Val &= " convert(numeric(18,3),REPLACE(@Col1144,'/','.'))"

                    cmd._lstParameterName.Add("@Col1144") : cmd._lstParameterValue.Add(._Score_Olad)
                End If

                If ._Fi_Olad <> 0 Or ._Update_Fi_Olad = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1145" : Val &= "@Fi_Olad"

                    cmd._lstParameterName.Add("@Fi_Olad") : cmd._lstParameterValue.Add(._Fi_Olad)
                End If

                If ._Score_FogholadeSakhtiKar <> 0 Or ._Update_Score_FogholadeSakhtiKar = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1146" : Val &= "@Score_FogholadeSakhtiKar"

                    cmd._lstParameterName.Add("@Score_FogholadeSakhtiKar") : cmd._lstParameterValue.Add(._Score_FogholadeSakhtiKar)
                End If

                If ._Fi_FogholadeSakhtiKar <> 0 Or ._Update_Fi_FogholadeSakhtiKar = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1147" : Val &= "@Fi_FogholadeSakhtiKar"

                    cmd._lstParameterName.Add("@Fi_FogholadeSakhtiKar") : cmd._lstParameterValue.Add(._Fi_FogholadeSakhtiKar)
                End If

                If ._Fi_Vige <> 0 Or ._Update_Fi_Vige = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1148" : Val &= "@Fi_Vige"

                    cmd._lstParameterName.Add("@Fi_Vige") : cmd._lstParameterValue.Add(._Fi_Vige)
                End If

                If ._Score_FogholadeShoghl <> 0 Or ._Update_Score_FogholadeShoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1149" : Val &= "@Score_FogholadeShoghl"

                    cmd._lstParameterName.Add("@Score_FogholadeShoghl") : cmd._lstParameterValue.Add(._Score_FogholadeShoghl)
                End If

                If ._Fi_FogholadeShoghl <> 0 Or ._Update_Fi_FogholadeShoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1150" : Val &= "@Fi_FogholadeShoghl"

                    cmd._lstParameterName.Add("@Fi_FogholadeShoghl") : cmd._lstParameterValue.Add(._Fi_FogholadeShoghl)
                End If

                If ._Fi_FogholadeIsargari51 <> 0 Or ._Update_Fi_FogholadeIsargari51 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1151" : Val &= "@Fi_FogholadeIsargari51"

                    cmd._lstParameterName.Add("@Fi_FogholadeIsargari51") : cmd._lstParameterValue.Add(._Fi_FogholadeIsargari51)
                End If

                If ._Score_TafavotBandYe98 <> 0 Or ._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1152" : Val &= " convert(numeric(18,3),REPLACE(@Col1152,'/','.'))"

                    cmd._lstParameterName.Add("@Col1152") : cmd._lstParameterValue.Add(._Score_TafavotBandYe98)
                End If

                If ._Fi_TafavotBandYe98 <> 0 Or ._Update_Fi_TafavotBandYe98 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1153" : Val &= "@Fi_TafavotBandYe98"

                    cmd._lstParameterName.Add("@Fi_TafavotBandYe98") : cmd._lstParameterValue.Add(._Fi_TafavotBandYe98)
                End If

                If ._Score_Tadil <> 0 Or ._Update_Score_Tadil = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1154" : Val &= " convert(numeric(18,3),REPLACE(@Col1154,'/','.'))"

                    cmd._lstParameterName.Add("@Col1154") : cmd._lstParameterValue.Add(._Score_Tadil)
                End If

                If ._Fi_Tadil <> 0 Or ._Update_Fi_Tadil = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1155" : Val &= "@Fi_Tadil"

                    cmd._lstParameterName.Add("@Fi_Tadil") : cmd._lstParameterValue.Add(._Fi_Tadil)
                End If

                If ._Score_FogholAdeNeshanhaiDolai <> 0 Or ._Update_Score_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1156" : Val &= "@Score_FogholAdeNeshanhaiDolai"

                    cmd._lstParameterName.Add("@Score_FogholAdeNeshanhaiDolai") : cmd._lstParameterValue.Add(._Score_FogholAdeNeshanhaiDolai)
                End If

                If ._Fi_FogholAdeNeshanhaiDolai <> 0 Or ._Update_Fi_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1157" : Val &= "@Fi_FogholAdeNeshanhaiDolai"

                    cmd._lstParameterName.Add("@Fi_FogholAdeNeshanhaiDolai") : cmd._lstParameterValue.Add(._Fi_FogholAdeNeshanhaiDolai)
                End If

                If ._Fi_RotbeBandi <> 0 Or ._Update_Fi_RotbeBandi = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    ' This uses the same renamed placeholder as _Search: _Fi_RotbeBandi goes to
                    ' Col1158 as @Fi_FogholadeRotbeBandi.
                    Flag = True : Col &= "Col1158" : Val &= "@Fi_FogholadeRotbeBandi"

                    cmd._lstParameterName.Add("@Fi_FogholadeRotbeBandi") : cmd._lstParameterValue.Add(._Fi_RotbeBandi)
                End If

                If ._Score_Tarmim <> 0 Or ._Update_Score_Tarmim = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1159" : Val &= "@Score_Tarmim"

                    cmd._lstParameterName.Add("@Score_Tarmim") : cmd._lstParameterValue.Add(._Score_Tarmim)
                End If

                If ._Fi_Tarmim <> 0 Or ._Update_Fi_Tarmim = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1160" : Val &= "@Fi_Tarmim"

                    cmd._lstParameterName.Add("@Fi_Tarmim") : cmd._lstParameterValue.Add(._Fi_Tarmim)
                End If

                If ._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> 0 Or ._Update_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1161" : Val &= "@Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"

                    cmd._lstParameterName.Add("@Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400") : cmd._lstParameterValue.Add(._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
                End If

                If ._Fi_HadeaghlDaryafti <> 0 Or ._Update_Fi_HadeaghlDaryafti = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1162" : Val &= "@Fi_HadeaghlDaryafti"

                    cmd._lstParameterName.Add("@Fi_HadeaghlDaryafti") : cmd._lstParameterValue.Add(._Fi_HadeaghlDaryafti)
                End If

                If ._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 <> 0 Or ._Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    ' The column pairing matches _Search: the 1399 field fills Col1164 and the
                    ' 1401 field fills Col1163. Each placeholder name matches between Val and the
                    ' parameter list, even where it differs from the field name.
                    Flag = True : Col &= "Col1164" : Val &= "@Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399)
                End If

                If ._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 <> 0 Or ._Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1163" : Val &= "@Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401)
                End If

                If ._Fi_TafavotTatbighSal90 <> 0 Or ._Update_Fi_TafavotTatbighSal90 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1165" : Val &= "@Fi_TafavotTatbighSal90"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighSal90") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighSal90)
                End If

                If ._Score_FogholadeHemayatGhazai <> 0 Or ._Update_Score_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1166" : Val &= "@Score_FogholadeHemayatGhazai"

                    cmd._lstParameterName.Add("@Score_FogholadeHemayatGhazai") : cmd._lstParameterValue.Add(._Score_FogholadeHemayatGhazai)
                End If

                If ._Fi_FogholadeHemayatGhazai <> 0 Or ._Update_Fi_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1167" : Val &= "@Fi_FogholadeHemayatGhazai"

                    cmd._lstParameterName.Add("@Fi_FogholadeHemayatGhazai") : cmd._lstParameterValue.Add(._Fi_FogholadeHemayatGhazai)
                End If

                ' Unlike _Search, these four string blocks honour their _Update_ flags. An empty
                ' Madrak, ReshteMadrak, DtSodor or NoSodor can therefore be written when flagged.
                If ._Madrak <> String.Empty Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1171" : Val &= "@Madrak"

                    cmd._lstParameterName.Add("@Madrak") : cmd._lstParameterValue.Add(._Madrak)
                End If
                If ._ReshteMadrak <> String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1172" : Val &= "@ReshteMadrak"

                    cmd._lstParameterName.Add("@ReshteMadrak") : cmd._lstParameterValue.Add(._ReshteMadrak)
                End If
                If ._DtSodor <> String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1169" : Val &= "@DtSodor"

                    cmd._lstParameterName.Add("@DtSodor") : cmd._lstParameterValue.Add(._DtSodor)
                End If
                If ._NoSodor <> String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                    If Flag = True Then Col &= DeCmd : Val &= DeCmd
                    Flag = True : Col &= "Col1170" : Val &= "@NoSodor"

                    cmd._lstParameterName.Add("@NoSodor") : cmd._lstParameterValue.Add(._NoSodor)
                End If

                ' Col1168 is appended unconditionally after the optional columns, so a comma is
                ' needed only if at least one optional column came before it.
                If Flag = True Then Col &= DeCmd : Val &= DeCmd
                Flag = True
                ' Chooses where the modification stamp comes from, and the first test wins. A
                ' Local current database, or an explicit Send target, stamps with this machine's
                ' clock. Otherwise, a None target on a Network or Local_SqlExperss database lets
                ' the server compute the stamp. Every other combination writes the caller's own
                ' value. Example: on Network, Send uses the client clock, None uses getdate(), and
                ' an explicit FromTemp keeps _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Or _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    Col &= "Col1168" : Val &= "@DtTimeModified_TbInputRowHokm_ForForm580"

                    ' Now is read once so all seven parts below come from the same instant.
                    ' Reading it for each part could mix the seconds of one moment with the
                    ' minutes of the next.
                    Dim _DtNow As DateTime = Now
                    ' Packs the time into one Long: four digits of year, two each of month, day,
                    ' hour, minute and second, then four for milliseconds, so later times give
                    ' larger numbers. Example: 14:05:09.250 contributes 14*10^8 + 5*10^6 + 9*10^4
                    ' + 250 = 1405090250. The L on 100000000 keeps the hour term in Long
                    ' arithmetic, because 23 * 100000000 is 2,300,000,000, past the Integer
                    ' maximum. The larger literals are already Long.
                    cmd._lstParameterName.Add("@DtTimeModified_TbInputRowHokm_ForForm580") : cmd._lstParameterValue.Add(_DtNow.Year * 100000000000000 + _DtNow.Month * 1000000000000 + _DtNow.Day * 10000000000 + _DtNow.Hour * 100000000L + _DtNow.Minute * 1000000 + _DtNow.Second * 10000 + _DtNow.Millisecond)
                ElseIf _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The variable is declared and set before the INSERT, so the value expression
                    ' reads all its parts from one getdate() call within the same batch.
                    StrGeted &= " declare @date  datetime;"
                    StrGeted &= " set @date=getdate()"
                    ' Uses the same digit layout as the client-side formula. DATEPART returns int,
                    ' so the hour is converted to bigint before multiplying by 100000000, since 23
                    ' * 100000000 would overflow int. The year, month and day literals are too
                    ' large for int, so those products are not computed in int.
                    Col &= "Col1168" : Val &= " year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+CONVERT(bigint,DATEPART(HOUR,@date))*100000000+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)"
                Else
                    ' As the fallback, the caller's stamp is written as given, including 0,
                    ' because this branch does not test the value.
                    Col &= "Col1168" : Val &= "@DtTimeModified_TbInputRowHokm_ForForm580"

                    cmd._lstParameterName.Add("@DtTimeModified_TbInputRowHokm_ForForm580") : cmd._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItemBazneshastegi)
                End If
            End With

            If Col.Trim = String.Empty Or Val.Trim = String.Empty Then Return -1

            ' The INSERT is appended after anything already in StrGeted. In the server-clock case,
            ' the declare and set therefore run first, and @date exists when the value list is
            ' evaluated.
            StrGeted &= " Insert into Tb78"
            ' Col and Val are placed in matching parentheses, and their shared order is what pairs
            ' each column with its value.
            StrGeted &= " ( " & Col & " ) values ( " & Val & " )"
            cmd._StrSql = StrGeted
            ' Runs the batch with the same target choice as _Search and returns the Long from
            ' _InsertData unchanged.
            Return cmd._InsertData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath, False)

        Catch ex As Exception
            ' On any exception the user sees the message and the caller gets -1.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Builds an UPDATE of Tb78 that sets one column for each field that counts as given, always
    ''' sets Col1168, and limits the change to rows whose Col1105 equals the InfoTable key. Returns
    ''' what _ExecuteData returns, or False when an exception is caught. Fields left at zero or
    ''' empty without their _Update_ flag keep their stored values.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbInputRowHokm_ForForm580Data As ClsTbInputRowHokm_ForForm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            ' Holds the whole statement. In the server-clock case, text is later put in front of
            ' it, not behind.
            Dim StrGeted As String = String.Empty
            ' Flag tells whether a SET item has already been written, so commas go only between
            ' items.
            Dim Flag As Boolean = False
            Dim DeCmd As String = ","
            Dim cmd As New ClsDataBase

            ' The SET header is written first with no column after it yet. The final Col1168 item
            ' below is what keeps the SET list from being empty.
            StrGeted &= " Update Tb78 Set "

            With InfoClsTbInputRowHokm_ForForm580Data

                ' ID_TbPrs and Serial have no _Update_ flag. An update can change them to another
                ' nonzero value but never back to 0.
                If ._ID_TbPrs <> 0 Then
                    ' Worked case: with only ID_TbPrs set, the text reads " Update Tb78 Set
                    ' Col1106=@ID_TbPrs", and the first comma is written before the next item.
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1106=@ID_TbPrs"

                    cmd._lstParameterName.Add("@ID_TbPrs") : cmd._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Serial <> 0 Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1107=@Serial"

                    cmd._lstParameterName.Add("@Serial") : cmd._lstParameterValue.Add(._Serial)
                End If

                ' Flagged fields can be cleared: _Update_EventCode = _Yes with _EventCode = 0
                ' writes Col1108 = 0. Without the flag, the stored code is left untouched.
                If ._EventCode <> 0 Or ._Update_EventCode = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1108=@EventCode"

                    cmd._lstParameterName.Add("@EventCode") : cmd._lstParameterValue.Add(._EventCode)
                End If

                If ._DtEjra <> 0 Or ._Update_DtEjra = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1109=@DtEjra"

                    cmd._lstParameterName.Add("@DtEjra") : cmd._lstParameterValue.Add(._DtEjra)
                End If

                If ._TypeEstekhdam <> String.Empty Or ._Update_TypeEstekhdam = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1110=@TypeEstekhdam"

                    cmd._lstParameterName.Add("@TypeEstekhdam") : cmd._lstParameterValue.Add(._TypeEstekhdam)
                End If

                If ._Raste <> String.Empty Or ._Update_Raste = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1111=@Raste"

                    cmd._lstParameterName.Add("@Raste") : cmd._lstParameterValue.Add(._Raste)
                End If

                If ._TypeIsargari <> String.Empty Or ._Update_TypeIsargari = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1112=@TypeIsargari"

                    cmd._lstParameterName.Add("@TypeIsargari") : cmd._lstParameterValue.Add(._TypeIsargari)
                End If

                If ._RotbehShoghli <> String.Empty Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1113=@RotbehShoghli"

                    cmd._lstParameterName.Add("@RotbehShoghli") : cmd._lstParameterValue.Add(._RotbehShoghli)
                End If

                If ._PerfectTalent <> String.Empty Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col2138=@PerfectTalent"

                    cmd._lstParameterName.Add("@PerfectTalent") : cmd._lstParameterValue.Add(._PerfectTalent)
                End If

                If ._Tabaghe <> 0 Or ._Update_Tabaghe = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1114=@Tabaghe"

                    cmd._lstParameterName.Add("@Tabaghe") : cmd._lstParameterValue.Add(._Tabaghe)
                End If

                If ._Post <> String.Empty Or ._Update_Post = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1115=@Post"

                    cmd._lstParameterName.Add("@Post") : cmd._lstParameterValue.Add(._Post)
                End If

                If ._RotbeHerfei <> String.Empty Or ._Update_RotbeHerfei = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1116=@RotbeHerfei"

                    cmd._lstParameterName.Add("@RotbeHerfei") : cmd._lstParameterValue.Add(._RotbeHerfei)
                End If

                If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1117=@GradeRotbe"

                    cmd._lstParameterName.Add("@GradeRotbe") : cmd._lstParameterValue.Add(._GradeRotbe)
                End If

                If ._Rank <> String.Empty Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1118=@Rank"

                    cmd._lstParameterName.Add("@Rank") : cmd._lstParameterValue.Add(._Rank)
                End If

                If ._Course <> String.Empty Or ._Update_Course = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1119=@Course"

                    cmd._lstParameterName.Add("@Course") : cmd._lstParameterValue.Add(._Course)
                End If

                If ._Score_Shoghl <> 0 Or ._Update_Score_Shoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    ' This is the same conversion as in _Insert: '/' is replaced by '.' and the
                    ' result is stored as numeric(18,3), with the placeholder named after the
                    ' column.
                    StrGeted &= "Col1120=CONVERT(numeric(18,3),REPLACE(@Col1120,'/','.'))"

                    cmd._lstParameterName.Add("@Col1120") : cmd._lstParameterValue.Add(._Score_Shoghl)
                End If

                If ._Fi_Shoghl <> 0 Or ._Update_Fi_Shoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1121=@Fi_Shoghl"

                    cmd._lstParameterName.Add("@Fi_Shoghl") : cmd._lstParameterValue.Add(._Fi_Shoghl)
                End If

                If ._Score_Shoghl_Herfei <> 0 Or ._Update_Score_Shoghl_Herfei = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1122=CONVERT(numeric(18,3),REPLACE(@Col1122,'/','.'))"

                    cmd._lstParameterName.Add("@Col1122") : cmd._lstParameterValue.Add(._Score_Shoghl_Herfei)
                End If

                If ._Fi_Shoghl_Herfei <> 0 Or ._Update_Fi_Shoghl_Herfei = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1123=@Fi_Shoghl_Herfei"

                    cmd._lstParameterName.Add("@Fi_Shoghl_Herfei") : cmd._lstParameterValue.Add(._Fi_Shoghl_Herfei)
                End If

                If ._Score_FogholadeModiriat <> 0 Or ._Update_Score_FogholadeModiriat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    ' Bound directly, without the conversion applied to Col1120 and the other
                    ' converted scores.
                    StrGeted &= "Col1124=@Score_FogholadeModiriat"

                    cmd._lstParameterName.Add("@Score_FogholadeModiriat") : cmd._lstParameterValue.Add(._Score_FogholadeModiriat)
                End If

                If ._Fi_FogholadeModiriat <> 0 Or ._Update_Fi_FogholadeModiriat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1125=@Fi_FogholadeModiriat"

                    cmd._lstParameterName.Add("@Fi_FogholadeModiriat") : cmd._lstParameterValue.Add(._Fi_FogholadeModiriat)
                End If

                If ._Score_Shaghel <> 0 Or ._Update_Score_Shaghel = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1126=CONVERT(numeric(18,3),REPLACE(@Col1126,'/','.'))"

                    cmd._lstParameterName.Add("@Col1126") : cmd._lstParameterValue.Add(._Score_Shaghel)
                End If

                If ._Fi_Shaghel <> 0 Or ._Update_Fi_Shaghel = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1127=@Fi_Shaghel"

                    cmd._lstParameterName.Add("@Fi_Shaghel") : cmd._lstParameterValue.Add(._Fi_Shaghel)
                End If

                If ._Fi_TafavotTatbigh <> 0 Or ._Update_Fi_TafavotTatbigh = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1128=@Fi_TafavotTatbigh"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh)
                End If

                If ._Fi_TafavotTatbighHedeaghlAfzayesh <> 0 Or ._Update_Fi_TafavotTatbighHedeaghlAfzayesh = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1129=@Fi_TafavotTatbighHedeaghlAfzayesh"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighHedeaghlAfzayesh") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighHedeaghlAfzayesh)
                End If

                If ._Fi_AfzayeshJezeBBand11 <> 0 Or ._Update_Fi_AfzayeshJezeBBand11 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1130=@Fi_AfzayeshJezeBBand11"

                    cmd._lstParameterName.Add("@Fi_AfzayeshJezeBBand11") : cmd._lstParameterValue.Add(._Fi_AfzayeshJezeBBand11)
                End If

                If ._Fi_TafavotTatbighIsargaran <> 0 Or ._Update_Fi_TafavotTatbighIsargaran = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1131=@Fi_TafavotTatbighIsargaran"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighIsargaran") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighIsargaran)
                End If

                If ._Fi_TafavotTatbighModiriat <> 0 Or ._Update_Fi_TafavotTatbighModiriat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1132=@Fi_TafavotTatbighModiriat"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighModiriat") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighModiriat)
                End If

                If ._Fi_TafavotTatbigh_Maghamat <> 0 Or ._Update_Fi_TafavotTatbigh_Maghamat = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1133=@Fi_TafavotTatbigh_Maghamat"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_Maghamat") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_Maghamat)
                End If

                If ._Fi_TafavotTatbighKalanshahr <> 0 Or ._Update_Fi_TafavotTatbighKalanshahr = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1134=@Fi_TafavotTatbighKalanshahr"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighKalanshahr") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighKalanshahr)
                End If

                If ._Fi_ToseaYafteh <> 0 Or ._Update_Fi_ToseaYafteh = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1135=@Fi_ToseaYafteh"

                    cmd._lstParameterName.Add("@Fi_ToseaYafteh") : cmd._lstParameterValue.Add(._Fi_ToseaYafteh)
                End If

                If ._Fi_BadiAbohava <> 0 Or ._Update_Fi_BadiAbohava = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1136=@Fi_BadiAbohava"

                    cmd._lstParameterName.Add("@Fi_BadiAbohava") : cmd._lstParameterValue.Add(._Fi_BadiAbohava)
                End If

                If ._Score_FogholadeIsargari <> 0 Or ._Update_Score_FogholadeIsargari = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1137=@Score_FogholadeIsargari"

                    cmd._lstParameterName.Add("@Score_FogholadeIsargari") : cmd._lstParameterValue.Add(._Score_FogholadeIsargari)
                End If

                If ._Fi_FogholadeIsargari <> 0 Or ._Update_Fi_FogholadeIsargari = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1138=@Fi_FogholadeIsargari"

                    cmd._lstParameterName.Add("@Fi_FogholadeIsargari") : cmd._lstParameterValue.Add(._Fi_FogholadeIsargari)
                End If

                If ._Fi_MabeoTefavoteT2BandZM87Isaragran <> 0 Or ._Update_Fi_MabeoTefavoteT2BandZM87Isaragran = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1139=@Fi_MabeoTefavoteT2BandZM87Isaragran"

                    cmd._lstParameterName.Add("@Fi_MabeoTefavoteT2BandZM87Isaragran") : cmd._lstParameterValue.Add(._Fi_MabeoTefavoteT2BandZM87Isaragran)
                End If

                If ._Score_KhGang <> 0 Or ._Update_Score_KhGang = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1140=@Score_KhGang"

                    cmd._lstParameterName.Add("@Score_KhGang") : cmd._lstParameterValue.Add(._Score_KhGang)
                End If

                If ._Fi_KhGang <> 0 Or ._Update_Fi_KhGang = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1141=@Fi_KhGang"

                    cmd._lstParameterName.Add("@Fi_KhGang") : cmd._lstParameterValue.Add(._Fi_KhGang)
                End If

                If ._Score_Aelemandi <> 0 Or ._Update_Score_Aelemandi = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1142=CONVERT(numeric(18,3),REPLACE(@Col1142,'/','.'))"

                    cmd._lstParameterName.Add("@Col1142") : cmd._lstParameterValue.Add(._Score_Aelemandi)
                End If

                If ._Fi_Aelemandi <> 0 Or ._Update_Fi_Aelemandi = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1143=@Fi_Aelemandi"

                    cmd._lstParameterName.Add("@Fi_Aelemandi") : cmd._lstParameterValue.Add(._Fi_Aelemandi)
                End If

                If ._Score_Olad <> 0 Or ._Update_Score_Olad = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1144=CONVERT(numeric(18,3),REPLACE(@Col1144,'/','.'))"

                    cmd._lstParameterName.Add("@Col1144") : cmd._lstParameterValue.Add(._Score_Olad)
                End If

                If ._Fi_Olad <> 0 Or ._Update_Fi_Olad = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1145=@Fi_Olad"

                    cmd._lstParameterName.Add("@Fi_Olad") : cmd._lstParameterValue.Add(._Fi_Olad)
                End If

                If ._Score_FogholadeSakhtiKar <> 0 Or ._Update_Score_FogholadeSakhtiKar = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1146=@Score_FogholadeSakhtiKar"

                    cmd._lstParameterName.Add("@Score_FogholadeSakhtiKar") : cmd._lstParameterValue.Add(._Score_FogholadeSakhtiKar)
                End If

                If ._Fi_FogholadeSakhtiKar <> 0 Or ._Update_Fi_FogholadeSakhtiKar = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1147=@Fi_FogholadeSakhtiKar"

                    cmd._lstParameterName.Add("@Fi_FogholadeSakhtiKar") : cmd._lstParameterValue.Add(._Fi_FogholadeSakhtiKar)
                End If

                If ._Fi_Vige <> 0 Or ._Update_Fi_Vige = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1148=@Fi_Vige"

                    cmd._lstParameterName.Add("@Fi_Vige") : cmd._lstParameterValue.Add(._Fi_Vige)
                End If

                If ._Score_FogholadeShoghl <> 0 Or ._Update_Score_FogholadeShoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1149=@Score_FogholadeShoghl"

                    cmd._lstParameterName.Add("@Score_FogholadeShoghl") : cmd._lstParameterValue.Add(._Score_FogholadeShoghl)
                End If

                If ._Fi_FogholadeShoghl <> 0 Or ._Update_Fi_FogholadeShoghl = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1150=@Fi_FogholadeShoghl"

                    cmd._lstParameterName.Add("@Fi_FogholadeShoghl") : cmd._lstParameterValue.Add(._Fi_FogholadeShoghl)
                End If

                If ._Fi_FogholadeIsargari51 <> 0 Or ._Update_Fi_FogholadeIsargari51 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1151=@Fi_FogholadeIsargari51"

                    cmd._lstParameterName.Add("@Fi_FogholadeIsargari51") : cmd._lstParameterValue.Add(._Fi_FogholadeIsargari51)
                End If

                If ._Score_TafavotBandYe98 <> 0 Or ._Update_Score_TafavotBandYe98 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1152=CONVERT(numeric(18,3),REPLACE(@Col1152,'/','.'))"

                    cmd._lstParameterName.Add("@Col1152") : cmd._lstParameterValue.Add(._Score_TafavotBandYe98)
                End If

                If ._Fi_TafavotBandYe98 <> 0 Or ._Update_Fi_TafavotBandYe98 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1153=@Fi_TafavotBandYe98"

                    cmd._lstParameterName.Add("@Fi_TafavotBandYe98") : cmd._lstParameterValue.Add(._Fi_TafavotBandYe98)
                End If

                If ._Score_Tadil <> 0 Or ._Update_Score_Tadil = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1154=CONVERT(numeric(18,3),REPLACE(@Col1154,'/','.'))"

                    cmd._lstParameterName.Add("@Col1154") : cmd._lstParameterValue.Add(._Score_Tadil)
                End If

                If ._Fi_Tadil <> 0 Or ._Update_Fi_Tadil = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1155=@Fi_Tadil"

                    cmd._lstParameterName.Add("@Fi_Tadil") : cmd._lstParameterValue.Add(._Fi_Tadil)
                End If

                If ._Score_FogholAdeNeshanhaiDolai <> 0 Or ._Update_Score_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1156=@Score_FogholAdeNeshanhaiDolai"

                    cmd._lstParameterName.Add("@Score_FogholAdeNeshanhaiDolai") : cmd._lstParameterValue.Add(._Score_FogholAdeNeshanhaiDolai)
                End If

                If ._Fi_FogholAdeNeshanhaiDolai <> 0 Or ._Update_Fi_FogholAdeNeshanhaiDolai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1157=@Fi_FogholAdeNeshanhaiDolai"

                    cmd._lstParameterName.Add("@Fi_FogholAdeNeshanhaiDolai") : cmd._lstParameterValue.Add(._Fi_FogholAdeNeshanhaiDolai)
                End If

                If ._Fi_RotbeBandi <> 0 Or ._Update_Fi_RotbeBandi = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    ' The renamed placeholder appears again: _Fi_RotbeBandi sets Col1158 through
                    ' @Fi_FogholadeRotbeBandi.
                    StrGeted &= "Col1158=@Fi_FogholadeRotbeBandi"

                    cmd._lstParameterName.Add("@Fi_FogholadeRotbeBandi") : cmd._lstParameterValue.Add(._Fi_RotbeBandi)
                End If

                If ._Score_Tarmim <> 0 Or ._Update_Score_Tarmim = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1159=@Score_Tarmim"

                    cmd._lstParameterName.Add("@Score_Tarmim") : cmd._lstParameterValue.Add(._Score_Tarmim)
                End If

                If ._Fi_Tarmim <> 0 Or ._Update_Fi_Tarmim = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1160=@Fi_Tarmim"

                    cmd._lstParameterName.Add("@Fi_Tarmim") : cmd._lstParameterValue.Add(._Fi_Tarmim)
                End If

                If ._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> 0 Or ._Update_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1161=@Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"

                    cmd._lstParameterName.Add("@Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400") : cmd._lstParameterValue.Add(._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
                End If

                If ._Fi_HadeaghlDaryafti <> 0 Or ._Update_Fi_HadeaghlDaryafti = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1162=@Fi_HadeaghlDaryafti"

                    cmd._lstParameterName.Add("@Fi_HadeaghlDaryafti") : cmd._lstParameterValue.Add(._Fi_HadeaghlDaryafti)
                End If

                If ._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 <> 0 Or ._Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    ' As in the other builders, the 1399 field sets Col1164 and the 1401 field
                    ' sets Col1163.
                    StrGeted &= "Col1164=@Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399)
                End If

                If ._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 <> 0 Or ._Update_Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1163=@Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401") : cmd._lstParameterValue.Add(._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401)
                End If

                If ._Fi_TafavotTatbighSal90 <> 0 Or ._Update_Fi_TafavotTatbighSal90 = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1165=@Fi_TafavotTatbighSal90"

                    cmd._lstParameterName.Add("@Fi_TafavotTatbighSal90") : cmd._lstParameterValue.Add(._Fi_TafavotTatbighSal90)
                End If

                If ._Score_FogholadeHemayatGhazai <> 0 Or ._Update_Score_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1166=@Score_FogholadeHemayatGhazai"

                    cmd._lstParameterName.Add("@Score_FogholadeHemayatGhazai") : cmd._lstParameterValue.Add(._Score_FogholadeHemayatGhazai)
                End If

                If ._Fi_FogholadeHemayatGhazai <> 0 Or ._Update_Fi_FogholadeHemayatGhazai = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1167=@Fi_FogholadeHemayatGhazai"

                    cmd._lstParameterName.Add("@Fi_FogholadeHemayatGhazai") : cmd._lstParameterValue.Add(._Fi_FogholadeHemayatGhazai)
                End If

                ' These string columns can be emptied on update by setting their _Update_ flags
                ' while the values are empty.
                If ._Madrak <> String.Empty Or ._Update_Madrak = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1171=@Madrak"

                    cmd._lstParameterName.Add("@Madrak") : cmd._lstParameterValue.Add(._Madrak)
                End If
                If ._ReshteMadrak <> String.Empty Or ._Update_ReshteMadrak = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1172=@ReshteMadrak"

                    cmd._lstParameterName.Add("@ReshteMadrak") : cmd._lstParameterValue.Add(._ReshteMadrak)
                End If
                If ._DtSodor <> String.Empty Or ._Update_DtSodor = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1169=@DtSodor"

                    cmd._lstParameterName.Add("@DtSodor") : cmd._lstParameterValue.Add(._DtSodor)
                End If
                If ._NoSodor <> String.Empty Or ._Update_NoSodor = ClsGlobal._Updated._Yes Then
                    If Flag = True Then StrGeted &= DeCmd
                    Flag = True
                    StrGeted &= "Col1170=@NoSodor"

                    cmd._lstParameterName.Add("@NoSodor") : cmd._lstParameterValue.Add(._NoSodor)
                End If

                ' The stamp item is always added last, so a comma is needed only when some other
                ' item precedes it.
                If Flag = True Then StrGeted &= DeCmd
                Flag = True
                ' The stamp source is chosen the same way as in _Insert. A Local database or a
                ' Send target uses the client clock, None on Network or Local_SqlExperss uses the
                ' server clock, and anything else uses the caller's value.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Or _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    StrGeted &= "Col1168=@DtTimeModified_TbInputRowHokm_ForForm580"

                    ' The client-side stamp is packed the same way as in _Insert, with Now read
                    ' once so every part comes from one instant.
                    Dim _DtNow As DateTime = Now
                    cmd._lstParameterName.Add("@DtTimeModified_TbInputRowHokm_ForForm580") : cmd._lstParameterValue.Add(_DtNow.Year * 100000000000000 + _DtNow.Month * 1000000000000 + _DtNow.Day * 10000000000 + _DtNow.Hour * 100000000L + _DtNow.Minute * 1000000 + _DtNow.Second * 10000 + _DtNow.Millisecond)
                ElseIf _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' Text is put in front of the UPDATE that is already under construction. The
                    ' set line is prepended first and the declare line second, so the batch reads
                    ' declare, then set, then Update. Swapping these two lines would set @date
                    ' before it is declared.
                    StrGeted = " set @date=getdate()" & StrGeted
                    StrGeted = " declare @date  datetime;" & StrGeted
                    ' The server-side stamp expression is the same as in _Insert, including the
                    ' bigint conversion of the hour.
                    StrGeted &= "Col1168= year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+CONVERT(bigint,DATEPART(HOUR,@date))*100000000+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)"
                Else
                    ' Writes the caller's stamp unchanged.
                    StrGeted &= "Col1168=@DtTimeModified_TbInputRowHokm_ForForm580"

                    cmd._lstParameterName.Add("@DtTimeModified_TbInputRowHokm_ForForm580") : cmd._lstParameterValue.Add(._DtTimeModified_TbInputRowHokm_FullItemBazneshastegi)
                End If

                ' Rows are chosen by Col1105 alone. The key has no condition in front of it, so it
                ' is bound even when 0, and a key that matches no row changes nothing.
                StrGeted &= " Where Col1105=@Col1105"
                ' The key is bound under @Col1105, a name no SET item uses, so it cannot clash
                ' with the field placeholders.
                cmd._lstParameterName.Add("@Col1105") : cmd._lstParameterValue.Add(._ID_TbInputRowHokm_ForForm580)
            End With

            ' The statement is assigned only now because the server-clock branch may have put text
            ' in front of it.
            cmd._StrSql = StrGeted
            ' Executes with the same target choice as _Search and returns the Boolean from
            ' _ExecuteData.
            Return cmd._ExecuteData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath, False)
        Catch ex As Exception
            ' Any exception is shown to the user and reported to the caller as False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the Tb78 rows whose Col1105 equals NSerial and returns the result of _ExecuteData,
    ''' or False when an exception is caught. Unlike _Update, it writes no stamp and touches no
    ''' other column.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim cmd As New ClsDataBase
            ' Matches on Col1105, the key that _Update uses in its WHERE and that _Search filters
            ' through _ID_TbInputRowHokm_ForForm580. The Serial column Col1107 plays no part.
            cmd._StrSql = " Delete From Tb78 Where Col1105  = @Col1105"
            ' NSerial is bound without any check. A value that matches no row deletes nothing.
            cmd._lstParameterName.Add("@Col1105") : cmd._lstParameterValue.Add(NSerial)
            ' Uses the same target choice as the other three methods, so a delete reaches the same
            ' database that an insert or update with the same arguments would.
            Return cmd._ExecuteData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath, False)
        Catch ex As Exception
            ' Failures are shown in a message box and returned as False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
End Class
