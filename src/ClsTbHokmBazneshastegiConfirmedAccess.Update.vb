' Builds and runs one parameterised UPDATE on Tb62 from a single InfoTable record, writing only
' the columns the record asks to change. Each field is paired with an _Update_ flag. A column
' enters the SET list when its value differs from its type's default, or when its flag is anything
' but _No, so a default value is written only when explicitly flagged. The SQL text and two
' parameter lists on one ClsDataBase object grow in step: first the field clauses, then a Col1067
' modification stamp, then a WHERE on Col694, and finally the call to _ExecuteData. The stamp
' comes from the client clock, from the server's getdate(), or from the record, depending on the
' current database type and the optional argument.
Partial Public Class ClsTbHokmBazneshastegiConfirmedAccess

    ''' <summary>
    ''' Returns whatever _ExecuteData reports. _Var_TypeDataBase is read only when choosing how the
    ''' Col1067 stamp is built, and it is not forwarded to the execution, which picks its own mode
    ''' from ClsGlobal._Current_DataBase. _StrPath is passed straight through.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' The ClsDataBase instance carries the whole statement: _StrSql receives the text, while
        ' _lstParameterName and _lstParameterValue receive matching entries. Every block below
        ' adds one name and one value together, so the two lists stay the same length and aligned
        ' by index. An edit that adds a name without its value, or adds them in another order,
        ' would mis-pair every later parameter.
        Dim cmd As New ClsDataBase
        ' The property-to-column mapping exists only in the string literals below, so renaming a
        ' property does not touch the SQL, and a wrong column literal shows up only when the
        ' server runs the statement.
        cmd._StrSql = "Update Tb62 Set "
        ' _First stays False until the first SET clause is written. Every later clause checks it
        ' to decide whether it needs a leading comma, which keeps the list free of a leading or
        ' doubled comma whatever subset of fields is chosen.
        Dim _First As Boolean
        _First = False
        With _info
            ' This is the inclusion test used by every block. The value is compared with Nothing,
            ' which for a value type means its default (0, False and so on), and the flag is
            ' compared with _No. Or does not short-circuit, so both sides are always evaluated.
            ' Example: _Barjestegi = 0 with its flag at _No skips Col687; the same 0 with the flag
            ' changed writes 0 to the column; any non-zero value is written regardless of the
            ' flag.
            If ._Barjestegi <> Nothing Or ._Update_Barjestegi <> ClsGlobal._Updated._No Then
                _First = True
                ' The first block needs no comma check because nothing can precede it. If a block
                ' is ever inserted above it, this block must gain the same comma test as the rest.
                cmd._StrSql += "Col687=@Col687"
                cmd._lstParameterName.Add("@Col687")
                ' The value is added as it stands, with no conversion here, so it reaches the
                ' parameter list with whatever type the InfoTable property has.
                cmd._lstParameterValue.Add(._Barjestegi)
            End If

            ' From here on each block repeats the same steps: add a comma if something was already
            ' written, set _First, append "ColN=@ColN", then add the matching name and value.
            If ._ID_TbPrs <> Nothing Or ._Update_ID_TbPrs <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                ' Setting _First again when it is already True is harmless; it only changes
                ' anything the first time a block fires.
                _First = True
                cmd._StrSql += "Col674=@Col674"
                cmd._lstParameterName.Add("@Col674")
                cmd._lstParameterValue.Add(._ID_TbPrs)
            End If

            ' String fields such as _DtEnd are compared with String.Empty. In Visual Basic string
            ' comparison a Nothing string also equals String.Empty, so a string left as Nothing or
            ' "" is skipped unless its flag is raised. When the flag is raised, that empty or
            ' Nothing value itself is handed over as the parameter.
            If ._DtEnd <> String.Empty Or ._Update_DtEnd <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col676=@Col676"
                cmd._lstParameterName.Add("@Col676")
                cmd._lstParameterValue.Add(._DtEnd)
            End If

            ' _DtStart goes to Col675 after _DtEnd has gone to Col676. The order of clauses in the
            ' SET list follows the order of these blocks, not the column numbers.
            If ._DtStart <> String.Empty Or ._Update_DtStart <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col675=@Col675"
                cmd._lstParameterName.Add("@Col675")
                cmd._lstParameterValue.Add(._DtStart)
            End If

            ' Col689 and Col688 also appear in reverse numeric order. When looking for where a
            ' column is written, search for its literal rather than relying on position.
            If ._FogholadeSakhtiKar <> Nothing Or ._Update_FogholadeSakhtiKar <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col689=@Col689"
                cmd._lstParameterName.Add("@Col689")
                cmd._lstParameterValue.Add(._FogholadeSakhtiKar)
            End If

            If ._FogholadeShoghl <> Nothing Or ._Update_FogholadeShoghl <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col688=@Col688"
                cmd._lstParameterName.Add("@Col688")
                cmd._lstParameterValue.Add(._FogholadeShoghl)
            End If

            If ._FogholadeIsargari <> Nothing Or ._Update_FogholadeIsargari <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col685=@Col685"
                cmd._lstParameterName.Add("@Col685")
                cmd._lstParameterValue.Add(._FogholadeIsargari)
            End If

            If ._KhGang <> Nothing Or ._Update_KhGang <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col686=@Col686"
                cmd._lstParameterName.Add("@Col686")
                cmd._lstParameterValue.Add(._KhGang)
            End If

            If ._FogholadeModiriat <> Nothing Or ._Update_FogholadeModiriat <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col682=@Col682"
                cmd._lstParameterName.Add("@Col682")
                cmd._lstParameterValue.Add(._FogholadeModiriat)
            End If

            If ._Per <> Nothing Or ._Update_Per <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col677=@Col677"
                cmd._lstParameterName.Add("@Col677")
                cmd._lstParameterValue.Add(._Per)
            End If

            ' _Post is another string field, so both Nothing and "" count as empty here, exactly
            ' as for _DtEnd.
            If ._Post <> String.Empty Or ._Update_Post <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col680=@Col680"
                cmd._lstParameterName.Add("@Col680")
                cmd._lstParameterValue.Add(._Post)
            End If

            ' _NoSodor, _DtSodor, _Madrak and _ReshteMadrak map to columns in the 1070s, out of
            ' sequence with the surrounding 67x–69x columns. The column number in each literal is
            ' the only link, so check it whenever a block is copied.
            If ._NoSodor <> String.Empty Or ._Update_NoSodor <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1072=@Col1072"
                cmd._lstParameterName.Add("@Col1072")
                cmd._lstParameterValue.Add(._NoSodor)
            End If

            If ._DtSodor <> String.Empty Or ._Update_DtSodor <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1071=@Col1071"
                cmd._lstParameterName.Add("@Col1071")
                cmd._lstParameterValue.Add(._DtSodor)
            End If

            If ._Madrak <> String.Empty Or ._Update_Madrak <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1075=@Col1075"
                cmd._lstParameterName.Add("@Col1075")
                cmd._lstParameterValue.Add(._Madrak)
            End If

            If ._ReshteMadrak <> String.Empty Or ._Update_ReshteMadrak <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1076=@Col1076"
                cmd._lstParameterName.Add("@Col1076")
                cmd._lstParameterValue.Add(._ReshteMadrak)
            End If

            If ._RotbehShoghli <> Nothing Or ._Update_RotbehShoghli <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col679=@Col679"
                cmd._lstParameterName.Add("@Col679")
                cmd._lstParameterValue.Add(._RotbehShoghli)
            End If

            If ._FogholadeIsargari51 <> Nothing Or ._Update_FogholadeIsargari51 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col691=@Col691"
                cmd._lstParameterName.Add("@Col691")
                cmd._lstParameterValue.Add(._FogholadeIsargari51)
            End If

            If ._MabeoTefavoteT2BandZM87Isaragran <> Nothing Or ._Update_MabeoTefavoteT2BandZM87Isaragran <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col692=@Col692"
                cmd._lstParameterName.Add("@Col692")
                cmd._lstParameterValue.Add(._MabeoTefavoteT2BandZM87Isaragran)
            End If

            If ._Shaghel <> Nothing Or ._Update_Shaghel <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col683=@Col683"
                cmd._lstParameterName.Add("@Col683")
                cmd._lstParameterValue.Add(._Shaghel)
            End If

            If ._Shoghl <> Nothing Or ._Update_Shoghl <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col681=@Col681"
                cmd._lstParameterName.Add("@Col681")
                cmd._lstParameterValue.Add(._Shoghl)
            End If

            If ._Tadil <> Nothing Or ._Update_Tadil <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col690=@Col690"
                cmd._lstParameterName.Add("@Col690")
                cmd._lstParameterValue.Add(._Tadil)
            End If

            If ._TafavotTatbigh <> Nothing Or ._Update_TafavotTatbigh <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col684=@Col684"
                cmd._lstParameterName.Add("@Col684")
                cmd._lstParameterValue.Add(._TafavotTatbigh)
            End If

            ' The four fields ending _1402, _1401, _1400 and _1399 go to Col1077, Col1186, Col1187
            ' and Col1188, so suffixes and column numbers do not run in parallel. A copy-and-edit
            ' of one of these blocks must update the property, the column literal and the
            ' parameter name together.
            If ._TafavotTatbigh_J_1_B_Alef_T_12_1402 <> Nothing Or ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1077=@Col1077"
                cmd._lstParameterName.Add("@Col1077")
                cmd._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1402)
            End If

            If ._TafavotTatbigh_J_1_B_Alef_T_12_1401 <> Nothing Or ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1186=@Col1186"
                cmd._lstParameterName.Add("@Col1186")
                cmd._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1401)
            End If

            If ._TafavotTatbigh_J_1_B_Alef_T_12_1400 <> Nothing Or ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1187=@Col1187"
                cmd._lstParameterName.Add("@Col1187")
                cmd._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1400)
            End If

            If ._TafavotTatbigh_J_1_B_Alef_T_12_1399 <> Nothing Or ._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1188=@Col1188"
                cmd._lstParameterName.Add("@Col1188")
                cmd._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1399)
            End If

            If ._Tabaghe <> Nothing Or ._Update_Tabaghe <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col678=@Col678"
                cmd._lstParameterName.Add("@Col678")
                cmd._lstParameterValue.Add(._Tabaghe)
            End If

            If ._Vige <> Nothing Or ._Update_Vige <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col693=@Col693"
                cmd._lstParameterName.Add("@Col693")
                cmd._lstParameterValue.Add(._Vige)
            End If

            If ._TafavotBandYe98 <> Nothing Or ._Update_TafavotBandYe98 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col899=@Col899"
                cmd._lstParameterName.Add("@Col899")
                cmd._lstParameterValue.Add(._TafavotBandYe98)
            End If

            ' Col2000 and Col2001 pair a value with its Score_ counterpart. Unlike the later
            ' Score_ fields that go through CONVERT, these two are sent as plain parameters.
            If ._FogholadeHemayatGhazai <> Nothing Or ._Update_FogholadeHemayatGhazai <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2000=@Col2000"
                cmd._lstParameterName.Add("@Col2000")
                cmd._lstParameterValue.Add(._FogholadeHemayatGhazai)
            End If

            If ._Score_FogholadeHemayatGhazai <> Nothing Or ._Update_Score_FogholadeHemayatGhazai <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2001=@Col2001"
                cmd._lstParameterName.Add("@Col2001")
                cmd._lstParameterValue.Add(._Score_FogholadeHemayatGhazai)
            End If

            If ._Rank <> Nothing Or ._Update_Rank <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1052=@Col1052"
                cmd._lstParameterName.Add("@Col1052")
                cmd._lstParameterValue.Add(._Rank)
            End If

            If ._EventCode <> Nothing Or ._Update_EventCode <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1062=@Col1062"
                cmd._lstParameterName.Add("@Col1062")
                cmd._lstParameterValue.Add(._EventCode)
            End If

            If ._Serial <> Nothing Or ._Update_Serial <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col695=@Col695"
                cmd._lstParameterName.Add("@Col695")
                cmd._lstParameterValue.Add(._Serial)
            End If

            If ._TafavotTatbighHedeaghlAfzayesh <> Nothing Or ._Update_TafavotTatbighHedeaghlAfzayesh <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col707=@Col707"
                cmd._lstParameterName.Add("@Col707")
                cmd._lstParameterValue.Add(._TafavotTatbighHedeaghlAfzayesh)
            End If

            If ._TafavotTatbighIsargaran <> Nothing Or ._Update_TafavotTatbighIsargaran <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col708=@Col708"
                cmd._lstParameterName.Add("@Col708")
                cmd._lstParameterValue.Add(._TafavotTatbighIsargaran)
            End If

            If ._TafavotTatbighModiriat <> Nothing Or ._Update_TafavotTatbighModiriat <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col709=@Col709"
                cmd._lstParameterName.Add("@Col709")
                cmd._lstParameterValue.Add(._TafavotTatbighModiriat)
            End If

            If ._AfzayeshJezeBBand11 <> Nothing Or ._Update_AfzayeshJezeBBand11 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col710=@Col710"
                cmd._lstParameterName.Add("@Col710")
                cmd._lstParameterValue.Add(._AfzayeshJezeBBand11)
            End If

            ' The three _TbItemHokmBazneshastegiConfirmed fields still write into Tb62
            ' (Col809–Col811); despite their suffix, nothing in this method touches another table.
            If ._Raste_TbItemHokmBazneshastegiConfirmed <> Nothing Or ._Update_Raste_TbItemHokmBazneshastegiConfirmed <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col809=@Col809"
                cmd._lstParameterName.Add("@Col809")
                cmd._lstParameterValue.Add(._Raste_TbItemHokmBazneshastegiConfirmed)
            End If

            If ._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed <> Nothing Or ._Update_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col810=@Col810"
                cmd._lstParameterName.Add("@Col810")
                cmd._lstParameterValue.Add(._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed)
            End If

            If ._TypeIsar_TbItemHokmBazneshastegiConfirmed <> Nothing Or ._Update_TypeIsar_TbItemHokmBazneshastegiConfirmed <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col811=@Col811"
                cmd._lstParameterName.Add("@Col811")
                cmd._lstParameterValue.Add(._TypeIsar_TbItemHokmBazneshastegiConfirmed)
            End If

            If ._RotbeHerfei <> Nothing Or ._Update_RotbeHerfei <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col831=@Col831"
                cmd._lstParameterName.Add("@Col831")
                cmd._lstParameterValue.Add(._RotbeHerfei)
            End If

            If ._FogholAdeNeshanhaiDolai <> Nothing Or ._Update_FogholAdeNeshanhaiDolai <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col896=@Col896"
                cmd._lstParameterName.Add("@Col896")
                cmd._lstParameterValue.Add(._FogholAdeNeshanhaiDolai)
            End If

            If ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> Nothing Or ._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col897=@Col897"
                cmd._lstParameterName.Add("@Col897")
                cmd._lstParameterValue.Add(._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
            End If

            If ._HadeaghlDaryafti <> Nothing Or ._Update_HadeaghlDaryafti <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col898=@Col898"
                cmd._lstParameterName.Add("@Col898")
                cmd._lstParameterValue.Add(._HadeaghlDaryafti)
            End If

            If ._Shoghl_Herfei <> Nothing Or ._Update_Shoghl_Herfei <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col834=@Col834"
                cmd._lstParameterName.Add("@Col834")
                cmd._lstParameterValue.Add(._Shoghl_Herfei)
            End If

            ' Some Score_ columns wrap the parameter. REPLACE turns every '/' in its text form
            ' into '.', and CONVERT then casts the result to numeric(18,11): 18 digits, 11 of them
            ' after the point. Example: text "12/5" becomes "12.5" and is stored as
            ' 12.50000000000. Text that is not a valid number after the replacement makes the
            ' server reject the whole statement, so no column of the row is updated.
            If ._Score_Tadil <> Nothing Or ._Update_Score_Tadil <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                ' The conversion runs on the server, so the value leaves the client in whatever
                ' form _Score_Tadil holds. The replacement only matters when that form contains
                ' '/'. numeric(18,11) leaves seven digits before the point, so a value of
                ' 10,000,000 or more fails the conversion.
                cmd._StrSql += "Col942=CONVERT(numeric(18,11),REPLACE(@Col942,'/','.'))"
                cmd._lstParameterName.Add("@Col942")
                cmd._lstParameterValue.Add(._Score_Tadil)
            End If

            If ._Score_TafavotBandYe98 <> Nothing Or ._Update_Score_TafavotBandYe98 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col901=CONVERT(numeric(18,11),REPLACE(@Col901,'/','.'))"
                cmd._lstParameterName.Add("@Col901")
                cmd._lstParameterValue.Add(._Score_TafavotBandYe98)
            End If

            If ._Aelemandi <> Nothing Or ._Update_Aelemandi <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col943=@Col943"
                cmd._lstParameterName.Add("@Col943")
                cmd._lstParameterValue.Add(._Aelemandi)
            End If

            ' _Aelemandi, _Olad, _ToseaYafteh and _BadiAbohava go to Col943–Col946 as plain
            ' parameters. The Score_ partners of _Aelemandi and _Olad (Col957, Col958) go through
            ' the CONVERT wrapper further down.
            If ._Olad <> Nothing Or ._Update_Olad <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col944=@Col944"
                cmd._lstParameterName.Add("@Col944")
                cmd._lstParameterValue.Add(._Olad)
            End If

            If ._ToseaYafteh <> Nothing Or ._Update_ToseaYafteh <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col945=@Col945"
                cmd._lstParameterName.Add("@Col945")
                cmd._lstParameterValue.Add(._ToseaYafteh)
            End If

            If ._BadiAbohava <> Nothing Or ._Update_BadiAbohava <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col946=@Col946"
                cmd._lstParameterName.Add("@Col946")
                cmd._lstParameterValue.Add(._BadiAbohava)
            End If

            ' Every Score_ field from here to _Score_Olad (Col947–Col958) uses the same
            ' CONVERT/REPLACE wrapper, so the same '/' rule and seven-digit integer range apply to
            ' each of them.
            If ._Score_Shoghl <> Nothing Or ._Update_Score_Shoghl <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col947=CONVERT(numeric(18,11),REPLACE(@Col947,'/','.'))"
                cmd._lstParameterName.Add("@Col947")
                cmd._lstParameterValue.Add(._Score_Shoghl)
            End If

            If ._Score_Shoghl_Herfei <> Nothing Or ._Update_Score_Shoghl_Herfei <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col948=CONVERT(numeric(18,11),REPLACE(@Col948,'/','.'))"
                cmd._lstParameterName.Add("@Col948")
                cmd._lstParameterValue.Add(._Score_Shoghl_Herfei)
            End If

            If ._Score_FogholadeModiriat <> Nothing Or ._Update_Score_FogholadeModiriat <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col949=CONVERT(numeric(18,11),REPLACE(@Col949,'/','.'))"
                cmd._lstParameterName.Add("@Col949")
                cmd._lstParameterValue.Add(._Score_FogholadeModiriat)
            End If

            If ._Score_Shaghel <> Nothing Or ._Update_Score_Shaghel <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col950=CONVERT(numeric(18,11),REPLACE(@Col950,'/','.'))"
                cmd._lstParameterName.Add("@Col950")
                cmd._lstParameterValue.Add(._Score_Shaghel)
            End If

            If ._Score_FogholadeIsargari <> Nothing Or ._Update_Score_FogholadeIsargari <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col951=CONVERT(numeric(18,11),REPLACE(@Col951,'/','.'))"
                cmd._lstParameterName.Add("@Col951")
                cmd._lstParameterValue.Add(._Score_FogholadeIsargari)
            End If

            If ._Score_FogholadeShoghl <> Nothing Or ._Update_Score_FogholadeShoghl <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col952=CONVERT(numeric(18,11),REPLACE(@Col952,'/','.'))"
                cmd._lstParameterName.Add("@Col952")
                cmd._lstParameterValue.Add(._Score_FogholadeShoghl)
            End If

            If ._Score_FogholadeSakhtiKar <> Nothing Or ._Update_Score_FogholadeSakhtiKar <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col953=CONVERT(numeric(18,11),REPLACE(@Col953,'/','.'))"
                cmd._lstParameterName.Add("@Col953")
                cmd._lstParameterValue.Add(._Score_FogholadeSakhtiKar)
            End If

            If ._Score_KhGang <> Nothing Or ._Update_Score_KhGang <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col954=CONVERT(numeric(18,11),REPLACE(@Col954,'/','.'))"
                cmd._lstParameterName.Add("@Col954")
                cmd._lstParameterValue.Add(._Score_KhGang)
            End If

            ' This is the score counterpart of the field written to Col897. It is converted like
            ' the other wrapped scores, while the base value above went in as a plain parameter.
            If ._Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> Nothing Or ._Update_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col955=CONVERT(numeric(18,11),REPLACE(@Col955,'/','.'))"
                cmd._lstParameterName.Add("@Col955")
                cmd._lstParameterValue.Add(._Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
            End If

            If ._Score_FogholAdeNeshanhaiDolai <> Nothing Or ._Update_Score_FogholAdeNeshanhaiDolai <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col956=CONVERT(numeric(18,11),REPLACE(@Col956,'/','.'))"
                cmd._lstParameterName.Add("@Col956")
                cmd._lstParameterValue.Add(._Score_FogholAdeNeshanhaiDolai)
            End If

            If ._Score_Aelemandi <> Nothing Or ._Update_Score_Aelemandi <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col957=CONVERT(numeric(18,11),REPLACE(@Col957,'/','.'))"
                cmd._lstParameterName.Add("@Col957")
                cmd._lstParameterValue.Add(._Score_Aelemandi)
            End If

            If ._Score_Olad <> Nothing Or ._Update_Score_Olad <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col958=CONVERT(numeric(18,11),REPLACE(@Col958,'/','.'))"
                cmd._lstParameterName.Add("@Col958")
                cmd._lstParameterValue.Add(._Score_Olad)
            End If

            ' _GradeRotbe, _Course and _TafavotTatbighMaghamat (Col959–Col961) continue the
            ' numbering of the wrapped score block, but they are plain parameters without
            ' conversion.
            If ._GradeRotbe <> Nothing Or ._Update_GradeRotbe <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col959=@Col959"
                cmd._lstParameterName.Add("@Col959")
                cmd._lstParameterValue.Add(._GradeRotbe)
            End If

            If ._Course <> Nothing Or ._Update_Course <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col960=@Col960"
                cmd._lstParameterName.Add("@Col960")
                cmd._lstParameterValue.Add(._Course)
            End If

            If ._TafavotTatbighMaghamat <> Nothing Or ._Update_TafavotTatbighMaghamat <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col961=@Col961"
                cmd._lstParameterName.Add("@Col961")
                cmd._lstParameterValue.Add(._TafavotTatbighMaghamat)
            End If

            If ._Tarmim <> Nothing Or ._Update_Tarmim <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1053=@Col1053"
                cmd._lstParameterName.Add("@Col1053")
                cmd._lstParameterValue.Add(._Tarmim)
            End If

            ' _Score_Tarmim is not wrapped in CONVERT, so its value reaches Col1054 unchanged and
            ' a '/' separator is not rewritten. The same holds for the Score_ fields that go to
            ' Col2239, Col2241, Col2243 and Col1057.
            If ._Score_Tarmim <> Nothing Or ._Update_Score_Tarmim <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1054=@Col1054"
                cmd._lstParameterName.Add("@Col1054")
                cmd._lstParameterValue.Add(._Score_Tarmim)
            End If

            ' Col2238–Col2243 are three value/score pairs. Each side has its own flag and block,
            ' so a value can be written without its score or the reverse.
            If ._FogholadeTakhassosi <> Nothing Or ._Update_FogholadeTakhassosi <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2238=@Col2238"
                cmd._lstParameterName.Add("@Col2238")
                cmd._lstParameterValue.Add(._FogholadeTakhassosi)
            End If

            If ._Score_FogholadeTakhassosi <> Nothing Or ._Update_Score_FogholadeTakhassosi <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2239=@Col2239"
                cmd._lstParameterName.Add("@Col2239")
                cmd._lstParameterValue.Add(._Score_FogholadeTakhassosi)
            End If

            If ._FogholadeKhas <> Nothing Or ._Update_FogholadeKhas <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2240=@Col2240"
                cmd._lstParameterName.Add("@Col2240")
                cmd._lstParameterValue.Add(._FogholadeKhas)
            End If

            If ._Score_FogholadeKhas <> Nothing Or ._Update_Score_FogholadeKhas <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2241=@Col2241"
                cmd._lstParameterName.Add("@Col2241")
                cmd._lstParameterValue.Add(._Score_FogholadeKhas)
            End If

            If ._FogholadeMashaghelKhadamati <> Nothing Or ._Update_FogholadeMashaghelKhadamati <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2242=@Col2242"
                cmd._lstParameterName.Add("@Col2242")
                cmd._lstParameterValue.Add(._FogholadeMashaghelKhadamati)
            End If

            If ._Score_FogholadeMashaghelKhadamati <> Nothing Or ._Update_Score_FogholadeMashaghelKhadamati <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col2243=@Col2243"
                cmd._lstParameterName.Add("@Col2243")
                cmd._lstParameterValue.Add(._Score_FogholadeMashaghelKhadamati)
            End If

            If ._Rotbebandi <> Nothing Or ._Update_Rotbebandi <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1056=@Col1056"
                cmd._lstParameterName.Add("@Col1056")
                cmd._lstParameterValue.Add(._Rotbebandi)
            End If

            If ._Score_RotbeBandi <> Nothing Or ._Update_Score_RotbeBandi <> ClsGlobal._Updated._No Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                cmd._StrSql += "Col1057=@Col1057"
                cmd._lstParameterName.Add("@Col1057")
                cmd._lstParameterValue.Add(._Score_RotbeBandi)
            End If
            ' The modification stamp has no _Update_ flag; it is written only when _DtTimeModified
            ' differs from its default. In the first two branches below, the record's own value is
            ' ignored and replaced with the current time. The stamp also takes part in the comma
            ' logic, so it may be the only SET clause.
            If ._DtTimeModified <> Nothing Then
                If _First = True Then
                    cmd._StrSql += ","
                End If

                _First = True
                ' There are three ways to set Col1067. For Local, the time is computed on the
                ' client. For Network or Local_SqlExperss with _Var_TypeDataBase left at None, the
                ' server clock is read. Every other combination, including those two database
                ' types with any other _Var_TypeDataBase, writes _DtTimeModified as supplied. The
                ' Local test comes first, so _Var_TypeDataBase has no effect for Local.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
                    cmd._StrSql += "Col1067=@DtTimeModified"
                    cmd._lstParameterName.Add("@DtTimeModified")
                    ' Reading Now once keeps every component from the same instant. Separate Now
                    ' calls could straddle a second or day boundary and mix values from two
                    ' moments.
                    Dim _Now As DateTime = Now
                    ' Packs the time into one integer with fixed decimal slots: year ×10^14, month
                    ' ×10^12, day ×10^10, hour ×10^8, minute ×10^6, second ×10^4, and milliseconds
                    ' in the last four places. For the time part alone, 14:05:09.120 gives
                    ' 1,400,000,000 + 5,000,000 + 90,000 + 120 = 1,405,090,120. The L on the hour
                    ' factor keeps that product in Long, because 23 × 100,000,000 exceeds
                    ' Integer's range; the larger factors are already Long literals.
                    cmd._lstParameterValue.Add((_Now.Year * 100000000000000) + (_Now.Month * 1000000000000) + (_Now.Day * 10000000000) + (_Now.Hour * 100000000L) + (_Now.Minute * 1000000) + (_Now.Second * 10000) + _Now.Millisecond)
                ElseIf _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' Prepends the variable set-up so the UPDATE can use @date. The set line is
                    ' prepended first and the declare second, which leaves the declare at the very
                    ' start, as T-SQL requires a variable to be declared before it is assigned.
                    ' Swapping these two lines would put the assignment ahead of the declaration.
                    cmd._StrSql = " set @date=getdate()" & cmd._StrSql
                    cmd._StrSql = " declare @date  datetime;" & cmd._StrSql
                    ' Uses the same packing as the Local branch, computed from getdate() stored
                    ' once in @date so every DATEPART reads one instant. CAST(100000000 AS bigint)
                    ' plays the role of the L suffix, because the hour product would overflow int.
                    ' datetime rounds milliseconds to steps of about 3 ms, so the last digits are
                    ' coarser than the client branch. No parameter is added here, so the name and
                    ' value lists stay in step.
                    cmd._StrSql += "Col1067= year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+DATEPART(HOUR,@date)*CAST(100000000 AS bigint)+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)"
                Else
                    ' In this fallback the stamp is exactly what the caller put in
                    ' _DtTimeModified; no packing or conversion is applied on this path.
                    cmd._StrSql += "Col1067=@DtTimeModified"
                    cmd._lstParameterName.Add("@DtTimeModified")
                    cmd._lstParameterValue.Add(._DtTimeModified)
                End If

            End If

        End With
        ' WHERE is appended after all SET clauses and the stamp. The server-clock branch only
        ' prepends text, so it never disturbs this ending.
        cmd._StrSql += " Where "
        ' Every row whose Col694 equals the record's _ID_TbHokmBazneshastegiConfirmed_ForForm580
        ' is updated. If no row matches, the statement changes nothing, and the result then
        ' depends on what _ExecuteData reports.
        cmd._StrSql += "Col694=@Col694"
        cmd._lstParameterName.Add("@Col694")
        ' The key parameter is added last, after any stamp parameter, keeping names and values
        ' aligned to the end of both lists.
        cmd._lstParameterValue.Add(_info._ID_TbHokmBazneshastegiConfirmed_ForForm580)
        ' The execution mode comes from the global database type alone: None for Network or
        ' Local_SqlExperss, and FromTemp for every other type. IIf evaluates both branches and
        ' returns Object, which is converted implicitly to the argument's type. The trailing False
        ' is passed as it stands.
        Return cmd._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
    End Function

End Class
