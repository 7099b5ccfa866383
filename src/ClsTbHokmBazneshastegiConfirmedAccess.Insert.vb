' Builds one INSERT statement for table Tb62 from the fields of an InfoTable record and passes it
' to a new ClsDataBase object for execution. Each field with a non-default value does three things
' in the same order: it adds its column name to one string, adds its placeholder or SQL expression
' to a second string, and adds its parameter name and value to the ClsDataBase lists. Keeping that
' order keeps every column paired with its value. Most score fields from Col901 to Col958 are
' wrapped in a server-side expression that turns '/' into '.' and converts the text to numeric.
' The modification stamp is built on the client, built on the server, or taken from the record,
' depending on _Current_DataBase and the optional database-type argument. The execution mode
' passed to _InsertData is also chosen from _Current_DataBase.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Partial Public Class ClsTbHokmBazneshastegiConfirmedAccess

#Region "Method Insert"
    ''' <summary>
    ''' Returns the Long that _InsertData yields for the statement built here. _StrPath is only
    ''' passed on to _InsertData. _Var_TypeDataBase is read only inside the modification-stamp
    ''' block, where leaving it at None lets a Network or Local_SqlExperss database stamp the row
    ''' itself.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' A fresh ClsDataBase per call holds the SQL text and the two parameter lists, so nothing
        ' built by one insert carries over into the next.
        Dim _DataBase As New ClsDataBase()
        ' Only the opening of the statement is set here. The column and value lists are appended
        ' after the With block, and the server-side stamp branch may put a variable declaration in
        ' front of this text.
        _DataBase._StrSql = "Insert Into Tb62 ( "

        ' _strCol collects column names and _strColParam collects the matching placeholders or
        ' expressions. Both grow in the same order, so the Nth column lines up with the Nth value.
        Dim _strCol As String = String.Empty
        Dim _strColParam As String = String.Empty
        ' _HasColumn turns True once any column has been written. Each later block checks it to decide
        ' whether a comma goes before its own column and value.
        Dim _HasColumn As Boolean = False

        ' Every block reads _info through With and no field of it is assigned, so the record
        ' passed in comes back unchanged.
        With _info
            ' A field equal to Nothing is left out of the statement, so the table supplies that
            ' column's default or NULL. If a field is a numeric type, Nothing means zero, so a
            ' real zero is also omitted. For a String field, VB treats Nothing and an empty string
            ' as equal.
            If ._Barjestegi <> Nothing Then
                _HasColumn = True
                ' Plain assignment instead of += works only because this is the first block. Any
                ' block moved above it would have its column and placeholder overwritten here.
                _strCol = "Col687"
                _strColParam = "@Col687"
                _DataBase._lstParameterName.Add("@Col687")
                _DataBase._lstParameterValue.Add(._Barjestegi)
            End If

            ' Every later block repeats this pattern: a comma goes into both strings only when an
            ' earlier block already wrote a column. For example, with _Barjestegi empty and
            ' _ID_TbPrs and _DtEnd set, _strCol reads "Col674,Col676" and _strColParam reads
            ' "@Col674,@Col676".
            If ._ID_TbPrs <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col674"
                _strColParam += "@Col674"
                ' The two lists grow by one name and one value in each block, so they stay the
                ' same length and the Nth name sits beside the Nth value. Adding to one without
                ' the other would shift every pairing after it.
                _DataBase._lstParameterName.Add("@Col674")
                _DataBase._lstParameterValue.Add(._ID_TbPrs)
            End If

            ' Text fields are tested against String.Empty instead of Nothing. Because VB compares
            ' a Nothing string as equal to String.Empty, both a missing value and an empty value
            ' skip the column.
            If ._DtEnd <> String.Empty Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col676"
                _strColParam += "@Col676"
                _DataBase._lstParameterName.Add("@Col676")
                _DataBase._lstParameterValue.Add(._DtEnd)
            End If

            ' DtStart is written after DtEnd. The order of columns in the statement does not
            ' change the stored row, because each column takes the placeholder at the same
            ' position in the other string.
            If ._DtStart <> String.Empty Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col675"
                _strColParam += "@Col675"
                _DataBase._lstParameterName.Add("@Col675")
                _DataBase._lstParameterValue.Add(._DtStart)
            End If


            ' Column numbers do not follow the order of the code (Col689 comes before Col688).
            ' What matters is that each block appends to both strings together.
            If ._FogholadeSakhtiKar <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col689"
                _strColParam += "@Col689"
                _DataBase._lstParameterName.Add("@Col689")
                _DataBase._lstParameterValue.Add(._FogholadeSakhtiKar)
            End If

            If ._FogholadeShoghl <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col688"
                _strColParam += "@Col688"
                _DataBase._lstParameterName.Add("@Col688")
                _DataBase._lstParameterValue.Add(._FogholadeShoghl)
            End If

            ' _FogholadeIsargari goes to Col685. The similarly named _FogholadeIsargari51 further
            ' down has its own column, Col691, and is tested on its own.
            If ._FogholadeIsargari <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col685"
                _strColParam += "@Col685"
                _DataBase._lstParameterName.Add("@Col685")
                _DataBase._lstParameterValue.Add(._FogholadeIsargari)
            End If

            If ._KhGang <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col686"
                _strColParam += "@Col686"
                _DataBase._lstParameterName.Add("@Col686")
                _DataBase._lstParameterValue.Add(._KhGang)
            End If

            ' _Per is converted to a String before it goes into the value list. Its neighbours are
            ' added in whatever type the record holds them.
            If ._Per <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col677"
                _strColParam += "@Col677"
                _DataBase._lstParameterName.Add("@Col677")
                _DataBase._lstParameterValue.Add(CType(._Per, String))
            End If

            ' From _Post through _ReshteMadrak the tests compare against String.Empty, so each of
            ' these five columns is written only when its text is non-empty.
            If ._Post <> String.Empty Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col680"
                _strColParam += "@Col680"
                _DataBase._lstParameterName.Add("@Col680")
                _DataBase._lstParameterValue.Add(._Post)
            End If

            If ._NoSodor <> String.Empty Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1072"
                _strColParam += "@Col1072"
                _DataBase._lstParameterName.Add("@Col1072")
                _DataBase._lstParameterValue.Add(._NoSodor)
            End If

            ' _DtSodor is added exactly as the record holds it. No format check or date parsing
            ' happens here, so any conversion is left to the column's type on the server.
            If ._DtSodor <> String.Empty Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1071"
                _strColParam += "@Col1071"
                _DataBase._lstParameterName.Add("@Col1071")
                _DataBase._lstParameterValue.Add(._DtSodor)
            End If

            If ._Madrak <> String.Empty Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1075"
                _strColParam += "@Col1075"
                _DataBase._lstParameterName.Add("@Col1075")
                _DataBase._lstParameterValue.Add(._Madrak)
            End If

            If ._ReshteMadrak <> String.Empty Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1076"
                _strColParam += "@Col1076"
                _DataBase._lstParameterName.Add("@Col1076")
                _DataBase._lstParameterValue.Add(._ReshteMadrak)
            End If

            ' The tests return to comparing with Nothing, so a zero or Nothing value in these
            ' fields leaves the column out.
            If ._RotbehShoghli <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col679"
                _strColParam += "@Col679"
                _DataBase._lstParameterName.Add("@Col679")
                _DataBase._lstParameterValue.Add(._RotbehShoghli)
            End If

            If ._FogholadeIsargari51 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col691"
                _strColParam += "@Col691"
                _DataBase._lstParameterName.Add("@Col691")
                _DataBase._lstParameterValue.Add(._FogholadeIsargari51)
            End If

            If ._MabeoTefavoteT2BandZM87Isaragran <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col692"
                _strColParam += "@Col692"
                _DataBase._lstParameterName.Add("@Col692")
                _DataBase._lstParameterValue.Add(._MabeoTefavoteT2BandZM87Isaragran)
            End If

            ' _Shaghel fills Col683 and _Shoghl fills Col681. Their score fields, _Score_Shaghel
            ' and _Score_Shoghl, go later to Col950 and Col947 through the numeric conversion.
            If ._Shaghel <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col683"
                _strColParam += "@Col683"
                _DataBase._lstParameterName.Add("@Col683")
                _DataBase._lstParameterValue.Add(._Shaghel)
            End If

            If ._Shoghl <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col681"
                _strColParam += "@Col681"
                _DataBase._lstParameterName.Add("@Col681")
                _DataBase._lstParameterValue.Add(._Shoghl)
            End If

            ' _Tadil fills Col690. Its counterpart _Score_Tadil is written further down to Col942
            ' through the slash-to-dot conversion.
            If ._Tadil <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col690"
                _strColParam += "@Col690"
                _DataBase._lstParameterName.Add("@Col690")
                _DataBase._lstParameterValue.Add(._Tadil)
            End If

            ' _TafavotBandYe98 fills Col899. _Score_TafavotBandYe98 goes to Col901 later, with
            ' conversion.
            If ._TafavotBandYe98 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col899"
                _strColParam += "@Col899"
                _DataBase._lstParameterName.Add("@Col899")
                _DataBase._lstParameterValue.Add(._TafavotBandYe98)
            End If

            ' _FogholadeHemayatGhazai and _Score_FogholadeHemayatGhazai use Col2000 and Col2001.
            ' Both are bound directly, so this score gets no slash-to-dot conversion.
            If ._FogholadeHemayatGhazai <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2000"
                _strColParam += "@Col2000"
                _DataBase._lstParameterName.Add("@Col2000")
                _DataBase._lstParameterValue.Add(._FogholadeHemayatGhazai)
            End If

            If ._Score_FogholadeHemayatGhazai <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2001"
                _strColParam += "@Col2001"
                _DataBase._lstParameterName.Add("@Col2001")
                _DataBase._lstParameterValue.Add(._Score_FogholadeHemayatGhazai)
            End If

            ' _TafavotTatbigh fills Col684. The suffixed variants that follow each have their own
            ' column and are written alongside it, not in its place.
            If ._TafavotTatbigh <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col684"
                _strColParam += "@Col684"
                _DataBase._lstParameterName.Add("@Col684")
                _DataBase._lstParameterValue.Add(._TafavotTatbigh)
            End If

            ' Four fields with the same stem and different numeric suffixes map to Col1077,
            ' Col1186, Col1187 and Col1188. Each is tested on its own, so any subset of them may
            ' appear in the statement.
            If ._TafavotTatbigh_J_1_B_Alef_T_12_1402 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1077"
                _strColParam += "@Col1077"
                _DataBase._lstParameterName.Add("@Col1077")
                _DataBase._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1402)
            End If

            If ._TafavotTatbigh_J_1_B_Alef_T_12_1401 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1186"
                _strColParam += "@Col1186"
                _DataBase._lstParameterName.Add("@Col1186")
                _DataBase._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1401)
            End If

            If ._TafavotTatbigh_J_1_B_Alef_T_12_1400 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1187"
                _strColParam += "@Col1187"
                _DataBase._lstParameterName.Add("@Col1187")
                _DataBase._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1400)
            End If

            If ._TafavotTatbigh_J_1_B_Alef_T_12_1399 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1188"
                _strColParam += "@Col1188"
                _DataBase._lstParameterName.Add("@Col1188")
                _DataBase._lstParameterValue.Add(._TafavotTatbigh_J_1_B_Alef_T_12_1399)
            End If

            ' _Tabaghe (Col678), _Vige (Col693) and _FogholadeModiriat (Col682) follow. Their
            ' positions in the strings come from the order of the code, not from the column
            ' numbers.
            If ._Tabaghe <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col678"
                _strColParam += "@Col678"
                _DataBase._lstParameterName.Add("@Col678")
                _DataBase._lstParameterValue.Add(._Tabaghe)
            End If

            If ._Vige <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col693"
                _strColParam += "@Col693"
                _DataBase._lstParameterName.Add("@Col693")
                _DataBase._lstParameterValue.Add(._Vige)
            End If

            If ._FogholadeModiriat <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col682"
                _strColParam += "@Col682"
                _DataBase._lstParameterName.Add("@Col682")
                _DataBase._lstParameterValue.Add(._FogholadeModiriat)
            End If

            ' _Serial goes to Col695 like any other field, so a zero or Nothing serial leaves that
            ' column to the table.
            If ._Serial <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col695"
                _strColParam += "@Col695"
                _DataBase._lstParameterName.Add("@Col695")
                _DataBase._lstParameterValue.Add(._Serial)
            End If

            ' Three TafavotTatbigh variants go to Col707, Col708 and Col709, followed by
            ' _AfzayeshJezeBBand11 in Col710. Each block is independent of the others.
            If ._TafavotTatbighHedeaghlAfzayesh <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col707"
                _strColParam += "@Col707"
                _DataBase._lstParameterName.Add("@Col707")
                _DataBase._lstParameterValue.Add(._TafavotTatbighHedeaghlAfzayesh)
            End If

            If ._TafavotTatbighIsargaran <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col708"
                _strColParam += "@Col708"
                _DataBase._lstParameterName.Add("@Col708")
                _DataBase._lstParameterValue.Add(._TafavotTatbighIsargaran)
            End If

            If ._TafavotTatbighModiriat <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col709"
                _strColParam += "@Col709"
                _DataBase._lstParameterName.Add("@Col709")
                _DataBase._lstParameterValue.Add(._TafavotTatbighModiriat)
            End If

            If ._AfzayeshJezeBBand11 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col710"
                _strColParam += "@Col710"
                _DataBase._lstParameterName.Add("@Col710")
                _DataBase._lstParameterValue.Add(._AfzayeshJezeBBand11)
            End If

            ' The three fields with the _TbItemHokmBazneshastegiConfirmed suffix fill Col809 to
            ' Col811. As elsewhere, a Nothing value leaves the column to the table.
            If ._Raste_TbItemHokmBazneshastegiConfirmed <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col809"
                _strColParam += "@Col809"
                _DataBase._lstParameterName.Add("@Col809")
                _DataBase._lstParameterValue.Add(._Raste_TbItemHokmBazneshastegiConfirmed)
            End If

            If ._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col810"
                _strColParam += "@Col810"
                _DataBase._lstParameterName.Add("@Col810")
                _DataBase._lstParameterValue.Add(._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed)
            End If

            If ._TypeIsar_TbItemHokmBazneshastegiConfirmed <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col811"
                _strColParam += "@Col811"
                _DataBase._lstParameterName.Add("@Col811")
                _DataBase._lstParameterValue.Add(._TypeIsar_TbItemHokmBazneshastegiConfirmed)
            End If

            If ._RotbeHerfei <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col831"
                _strColParam += "@Col831"
                _DataBase._lstParameterName.Add("@Col831")
                _DataBase._lstParameterValue.Add(._RotbeHerfei)
            End If

            If ._FogholAdeNeshanhaiDolai <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col896"
                _strColParam += "@Col896"
                _DataBase._lstParameterName.Add("@Col896")
                _DataBase._lstParameterValue.Add(._FogholAdeNeshanhaiDolai)
            End If

            ' This field goes to Col897. Its score field is written later to Col955, with
            ' conversion.
            If ._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col897"
                _strColParam += "@Col897"
                _DataBase._lstParameterName.Add("@Col897")
                _DataBase._lstParameterValue.Add(._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
            End If

            If ._HadeaghlDaryafti <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col898"
                _strColParam += "@Col898"
                _DataBase._lstParameterName.Add("@Col898")
                _DataBase._lstParameterValue.Add(._HadeaghlDaryafti)
            End If

            ' _EventCode (Col1062) and _Rank (Col1052) are bound as plain parameters in the type
            ' the record holds.
            If ._EventCode <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1062"
                _strColParam += "@Col1062"
                _DataBase._lstParameterName.Add("@Col1062")
                _DataBase._lstParameterValue.Add(._EventCode)
            End If

            If ._Rank <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1052"
                _strColParam += "@Col1052"
                _DataBase._lstParameterName.Add("@Col1052")
                _DataBase._lstParameterValue.Add(._Rank)
            End If

            If ._Shoghl_Herfei <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col834"
                _strColParam += "@Col834"
                _DataBase._lstParameterName.Add("@Col834")
                _DataBase._lstParameterValue.Add(._Shoghl_Herfei)
            End If

            ' Here the placeholder is a server-side expression: every '/' in the parameter text
            ' becomes '.', and the result is converted to numeric(18,11). For example, '12/5'
            ' becomes '12.5' and is stored as 12.50000000000. numeric(18,11) keeps 7 digits before
            ' the point, so a value of 10,000,000 or more makes the conversion, and with it the
            ' whole insert, fail.
            If ._Score_Tadil <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col942"
                ' The leading space in the expression is harmless. The parameter name inside it
                ' must match the one added to _lstParameterName, or the expression refers to a
                ' parameter that was never given a value.
                _strColParam += " convert(numeric(18,11),REPLACE(@Col942,'/','.'))"
                _DataBase._lstParameterName.Add("@Col942")
                _DataBase._lstParameterValue.Add(._Score_Tadil)
            End If

            ' Same conversion as _Score_Tadil. The value must be text the server can read as a
            ' number once slashes become dots. A value holding both '/' and '.', such as '1.2/5',
            ' turns into '1.2.5' and fails.
            If ._Score_TafavotBandYe98 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col901"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col901,'/','.'))"
                _DataBase._lstParameterName.Add("@Col901")
                _DataBase._lstParameterValue.Add(._Score_TafavotBandYe98)
            End If

            ' _Aelemandi, _Olad, _ToseaYafteh and _BadiAbohava fill Col943 to Col946 as plain
            ' parameters. Their score fields, where present, come further down with conversion.
            If ._Aelemandi <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col943"
                _strColParam += "@Col943"
                _DataBase._lstParameterName.Add("@Col943")
                _DataBase._lstParameterValue.Add(._Aelemandi)
            End If

            If ._Olad <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col944"
                _strColParam += "@Col944"
                _DataBase._lstParameterName.Add("@Col944")
                _DataBase._lstParameterValue.Add(._Olad)
            End If

            If ._ToseaYafteh <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col945"
                _strColParam += "@Col945"
                _DataBase._lstParameterName.Add("@Col945")
                _DataBase._lstParameterValue.Add(._ToseaYafteh)
            End If

            If ._BadiAbohava <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col946"
                _strColParam += "@Col946"
                _DataBase._lstParameterName.Add("@Col946")
                _DataBase._lstParameterValue.Add(._BadiAbohava)
            End If

            ' From _Score_Shoghl through _Score_Olad, each score block uses the same REPLACE and
            ' convert wrapping, with its own column from Col947 to Col958.
            If ._Score_Shoghl <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col947"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col947,'/','.'))"
                _DataBase._lstParameterName.Add("@Col947")
                _DataBase._lstParameterValue.Add(._Score_Shoghl)
            End If

            If ._Score_Shoghl_Herfei <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col948"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col948,'/','.'))"
                _DataBase._lstParameterName.Add("@Col948")
                _DataBase._lstParameterValue.Add(._Score_Shoghl_Herfei)
            End If

            If ._Score_FogholadeModiriat <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col949"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col949,'/','.'))"
                _DataBase._lstParameterName.Add("@Col949")
                _DataBase._lstParameterValue.Add(._Score_FogholadeModiriat)
            End If

            If ._Score_Shaghel <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col950"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col950,'/','.'))"
                _DataBase._lstParameterName.Add("@Col950")
                _DataBase._lstParameterValue.Add(._Score_Shaghel)
            End If

            If ._Score_FogholadeIsargari <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col951"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col951,'/','.'))"
                _DataBase._lstParameterName.Add("@Col951")
                _DataBase._lstParameterValue.Add(._Score_FogholadeIsargari)
            End If

            If ._Score_FogholadeShoghl <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col952"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col952,'/','.'))"
                _DataBase._lstParameterName.Add("@Col952")
                _DataBase._lstParameterValue.Add(._Score_FogholadeShoghl)
            End If

            If ._Score_FogholadeSakhtiKar <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col953"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col953,'/','.'))"
                _DataBase._lstParameterName.Add("@Col953")
                _DataBase._lstParameterValue.Add(._Score_FogholadeSakhtiKar)
            End If

            If ._Score_KhGang <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col954"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col954,'/','.'))"
                _DataBase._lstParameterName.Add("@Col954")
                _DataBase._lstParameterValue.Add(._Score_KhGang)
            End If

            ' The parameter name here is the short @Col955 even though the field name is long.
            ' Only the name in the list and the name in the expression have to agree.
            If ._Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col955"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col955,'/','.'))"
                _DataBase._lstParameterName.Add("@Col955")
                _DataBase._lstParameterValue.Add(._Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
            End If

            If ._Score_FogholAdeNeshanhaiDolai <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col956"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col956,'/','.'))"
                _DataBase._lstParameterName.Add("@Col956")
                _DataBase._lstParameterValue.Add(._Score_FogholAdeNeshanhaiDolai)
            End If

            If ._Score_Aelemandi <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col957"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col957,'/','.'))"
                _DataBase._lstParameterName.Add("@Col957")
                _DataBase._lstParameterValue.Add(._Score_Aelemandi)
            End If

            If ._Score_Olad <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col958"
                _strColParam += " convert(numeric(18,11),REPLACE(@Col958,'/','.'))"
                _DataBase._lstParameterName.Add("@Col958")
                _DataBase._lstParameterValue.Add(._Score_Olad)
            End If

            ' Binding returns to plain parameters: _GradeRotbe, _Course and
            ' _TafavotTatbighMaghamat go to Col959, Col960 and Col961 without conversion.
            If ._GradeRotbe <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col959"
                _strColParam += "@Col959"
                _DataBase._lstParameterName.Add("@Col959")
                _DataBase._lstParameterValue.Add(._GradeRotbe)
            End If

            If ._Course <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col960"
                _strColParam += "@Col960"
                _DataBase._lstParameterName.Add("@Col960")
                _DataBase._lstParameterValue.Add(._Course)
            End If

            If ._TafavotTatbighMaghamat <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col961"
                _strColParam += "@Col961"
                _DataBase._lstParameterName.Add("@Col961")
                _DataBase._lstParameterValue.Add(._TafavotTatbighMaghamat)
            End If


            ' _Tarmim fills Col1053 and is paired with _Score_Tarmim in the next block.
            If ._Tarmim <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1053"
                _strColParam += "@Col1053"
                _DataBase._lstParameterName.Add("@Col1053")
                _DataBase._lstParameterValue.Add(._Tarmim)
            End If

            ' _Score_Tarmim is bound directly to Col1054, without the slash-to-dot conversion used
            ' by the earlier score blocks, so its value reaches the server as given.
            If ._Score_Tarmim <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1054"
                _strColParam += "@Col1054"
                _DataBase._lstParameterName.Add("@Col1054")
                _DataBase._lstParameterValue.Add(._Score_Tarmim)
            End If

            ' Three field-and-score pairs fill Col2238 to Col2243. Each score here is bound
            ' directly, like _Score_Tarmim.
            If ._FogholadeTakhassosi <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2238"
                _strColParam += "@Col2238"
                _DataBase._lstParameterName.Add("@Col2238")
                _DataBase._lstParameterValue.Add(._FogholadeTakhassosi)
            End If

            If ._Score_FogholadeTakhassosi <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2239"
                _strColParam += "@Col2239"
                _DataBase._lstParameterName.Add("@Col2239")
                _DataBase._lstParameterValue.Add(._Score_FogholadeTakhassosi)
            End If

            If ._FogholadeKhas <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2240"
                _strColParam += "@Col2240"
                _DataBase._lstParameterName.Add("@Col2240")
                _DataBase._lstParameterValue.Add(._FogholadeKhas)
            End If

            If ._Score_FogholadeKhas <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2241"
                _strColParam += "@Col2241"
                _DataBase._lstParameterName.Add("@Col2241")
                _DataBase._lstParameterValue.Add(._Score_FogholadeKhas)
            End If

            If ._FogholadeMashaghelKhadamati <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2242"
                _strColParam += "@Col2242"
                _DataBase._lstParameterName.Add("@Col2242")
                _DataBase._lstParameterValue.Add(._FogholadeMashaghelKhadamati)
            End If

            If ._Score_FogholadeMashaghelKhadamati <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col2243"
                _strColParam += "@Col2243"
                _DataBase._lstParameterName.Add("@Col2243")
                _DataBase._lstParameterValue.Add(._Score_FogholadeMashaghelKhadamati)
            End If

            ' _Rotbebandi and _Score_RotbeBandi fill Col1056 and Col1057, both as plain
            ' parameters.
            If ._Rotbebandi <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1056"
                _strColParam += "@Col1056"
                _DataBase._lstParameterName.Add("@Col1056")
                _DataBase._lstParameterValue.Add(._Rotbebandi)
            End If

            If ._Score_RotbeBandi <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True
                _strCol += "Col1057"
                _strColParam += "@Col1057"
                _DataBase._lstParameterName.Add("@Col1057")
                _DataBase._lstParameterValue.Add(._Score_RotbeBandi)
            End If


            ' In the first two branches below, the field only turns the column on and the stored
            ' number is built from the current time. Only the last branch stores the record's own
            ' value.
            If ._DtTimeModified <> Nothing Then
                If _HasColumn Then
                    _strCol += ","
                    _strColParam += ","
                End If
                _HasColumn = True

                ' On a local database the stamp comes from the client clock as a 17-digit number,
                ' laid out as year, month, day, hour, minute and second, then four digits for
                ' milliseconds.
                If _Current_DataBase = _TypeDataBase.Local Then
                    _strCol += "Col1067"
                    _strColParam += "@DtTimeModified"
                    _DataBase._lstParameterName.Add("@DtTimeModified")
                    ' Now is read once, so every part comes from the same instant. Reading Now for
                    ' each part could combine the minute before a rollover with the second after
                    ' it.
                    Dim _dtNow As DateTime = Now
                    ' The hour term needs the L suffix because 22 × 100000000 = 2,200,000,000,
                    ' which is above the Integer maximum of 2,147,483,647; the larger multipliers
                    ' are already Long literals. For example, 13:05:09.042 contributes
                    ' 1,305,090,042, the last ten digits 1305090042. The total is converted to
                    ' String before it is stored.
                    _DataBase._lstParameterValue.Add(CType(_dtNow.Year * 100000000000000 + _dtNow.Month * 1000000000000 + _dtNow.Day * 10000000000 + _dtNow.Hour * 100000000L + _
                                                               _dtNow.Minute * 1000000 + _dtNow.Second * 10000 + _dtNow.Millisecond, String))

                ElseIf _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                    ' This branch stamps the row with the database clock. Each of these two lines
                    ' prepends to the statement, so the declare added second ends up first: "
                    ' declare @date  datetime; set @date=getdate()Insert Into Tb62 ( ...".
                    ' Swapping the two lines would set @date before it is declared.
                    _DataBase._StrSql = " set @date=getdate()" + _DataBase._StrSql
                    _DataBase._StrSql = " declare @date  datetime;" + _DataBase._StrSql
                    _strCol += "Col1067"
                    ' The same digit layout as the client branch, computed by the server from
                    ' @date. CAST(100000000 AS bigint) keeps the hour term out of int arithmetic,
                    ' where hours 22 and 23 would overflow. No parameter is added for this column,
                    ' so the two lists hold no entry for Col1067.
                    _strColParam += " year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+DATEPART(HOUR,@date)*CAST(100000000 AS bigint)+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)"

                Else
                    ' Every other case ends here, including a Network or Local_SqlExperss database
                    ' when the caller passed a type other than None. The record's own
                    ' _DtTimeModified is stored, converted to String.
                    _strCol += "Col1067"
                    _strColParam += "@DtTimeModified"
                    _DataBase._lstParameterName.Add("@DtTimeModified")
                    _DataBase._lstParameterValue.Add(CType(._DtTimeModified, String))

                End If

            End If
        End With

        ' The lists are closed here. With _Barjestegi and _ID_TbPrs set, the statement becomes
        ' "Insert Into Tb62 ( Col687,Col674 ) Values ( @Col687,@Col674)". A server-side stamp
        ' keeps its declaration in front of this text.
        If _HasColumn Then
            _DataBase._StrSql += _strCol + " ) Values ( " + _strColParam + ")"
        End If
        ' IIf returns Object, hence the CType back to the enum; both arms are constants, so
        ' evaluating both is harmless. Network and Local_SqlExperss pass None, and every other
        ' _Current_DataBase value passes FromTemp. The caller's _Var_TypeDataBase plays no part in
        ' this choice. The Long from _InsertData is returned unchanged.
        Return _DataBase._InsertData(CType(IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp), _TypeDataBase), _StrPath, False)
    End Function
#End Region

End Class
