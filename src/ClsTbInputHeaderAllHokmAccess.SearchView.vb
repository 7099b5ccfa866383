' Builds one SQL query that reads rows of Tb37 together with many Tb77 rows for the same person
' and serial, and adds optional filters from the info object as named parameters. The built
' _objData is then handed to _ReadData with a new ClsTbItemHokmBazneshastegiView, and the result
' is returned cast to that type. Control runs strictly top to bottom: the whole join text is
' appended first, and the filter text is collected separately in _Where and attached only at the
' end. The _ID_TbPrs value of the info object is used twice: it is inlined into every join
' condition and also bound as a parameter. The _update_DateEnd selection rewrites the finished
' text into a single-row, ordered query.
Partial Public Class ClsTbInputHeaderAllHokmAccess
    ''' <summary>
    ''' Every filter comes from _info, and a zero number or an empty string in one of its fields
    ''' means that filter is left out. _StrPath is passed through unchanged to _ReadData.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbItemHokmBazneshastegiView.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbItemHokmBazneshastegiView
        ' The text starts with a space before Select. The _update_DateEnd branch later finds this
        ' Select with IndexOf and replaces it, so this must stay the first occurrence of "Select "
        ' in the query.
        Dim _objData As New ClsDataBase With {._StrSql = _
                                              " Select " + ClsTbItemHokmBazneshastegiView._GetSqlCommand + " From "}
        ' _Where holds the filter conditions without the Where keyword. _AddAnd becomes True once
        ' at least one condition is in it, so each later condition gets " and " in front.
        Dim _Where As String
        Dim _AddAnd As Boolean
        With _objData
            ' Tb37 drives the query. Each Tb37 row is paired below with Tb77 rows whose Col1059
            ' equals its Col381 and whose Col1061 equals its Col606.
            ._StrSql += "Tb37"
            ' This is an inner join, so a Tb37 row with no Tb77 row of Col377 value 86 for the
            ' same Col381 and Col606 is dropped from the result.
            ._StrSql += " inner join "
            ._StrSql += "Tb77 as Tb_Shoghl"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb37.Col381"
            ._StrSql += " and "
            ' Each Tb77 alias is limited to a single Col377 value; here 86 for Tb_Shoghl. The
            ' number is appended to the string, so the SQL carries it as a literal.
            ._StrSql += "Tb_Shoghl.Col377=" & 86
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb37.Col606"
            ' When a person is given, the join is narrowed to that person inline, on top of the
            ' @Col381 parameter added to the where text later. When _ID_TbPrs is zero, the join
            ' matches on the two key columns alone.
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb37.Col381"
                ._StrSql += " = " & _info._ID_TbPrs
                ._StrSql += " and "
                ._StrSql += "Tb_Shoghl.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' This second inner join is keyed to Tb_Shoghl rather than Tb37, so it only sees rows
            ' that passed the first join. A row survives only if it also has a Tb77 row with value
            ' 88.
            ._StrSql += " inner join "
            ._StrSql += "Tb77 as Tb_Shaghel"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_Shaghel.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_Shaghel.Col377=" & 88
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_Shaghel.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_Shaghel.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' From here on, each further Tb77 alias is a left outer join on the same two keys as
            ' Tb_Shoghl, with its own Col377 value. A missing Tb77 row leaves that alias's columns
            ' null instead of removing the Tb37 row. To add an alias, repeat this block with a new
            ' alias name and value, including the optional person filter.
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_FogholadeModiriat"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeModiriat.Col1059"
            ._StrSql += " and "
            ' The value 87 is written inside the string with a trailing space, so the SQL text is
            ' the same as when the number is concatenated.
            ._StrSql += "Tb_FogholadeModiriat.Col377 = 87 "
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeModiriat.Col1061"
            ' This is the same optional person narrowing, repeated in each join block so that
            ' every alias is limited to the same person.
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_FogholadeModiriat.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_FogholadeSakhtiKar"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeSakhtiKar.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_FogholadeSakhtiKar.Col377 = 4 "
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeSakhtiKar.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_FogholadeSakhtiKar.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_TafavotTatbigh"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbigh.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_TafavotTatbigh.Col377 = 90 "
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbigh.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_TafavotTatbigh.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_FogholadeShoghl"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeShoghl.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_FogholadeShoghl.Col377 = 2 "
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeShoghl.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_FogholadeShoghl.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_FogholadeIsargari"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeIsargari.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_FogholadeIsargari.Col377 = 91 "
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeIsargari.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_FogholadeIsargari.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_TafavotTatbighHedeaghlAfzayesh"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1059"
            ._StrSql += " and "
            ' Here the value is concatenated as a number, which gives the same SQL text as the
            ' values written inside strings in earlier blocks, e.g. "Col377 = 23".
            ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col377 = " & 23
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_TafavotTatbighIsargaran"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighIsargaran.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_TafavotTatbighIsargaran.Col377 = " & 32
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighIsargaran.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_TafavotTatbighIsargaran.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_TafavotTatbighModiriat"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighModiriat.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_TafavotTatbighModiriat.Col377 = " & 52
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighModiriat.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_TafavotTatbighModiriat.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' Value 22 here, and values 90 and 23 above, are read again inside the derived table
            ' further down. There they come from the person's chosen row, not from the current
            ' Tb37 row.
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_AfzayeshJezeBBand11"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_AfzayeshJezeBBand11.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_AfzayeshJezeBBand11.Col377 = " & 22
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_AfzayeshJezeBBand11.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_AfzayeshJezeBBand11.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_ShoghlHerfei"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_ShoghlHerfei.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_ShoghlHerfei.Col377 = " & 48
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_ShoghlHerfei.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_ShoghlHerfei.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' Like every left join here, this one adds nothing to the row count when no matching
            ' Tb77 row exists. It would add rows if several Tb77 rows shared the same keys and
            ' value.
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbVige"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbVige.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbVige.Col377 = " & 66
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbVige.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbVige.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_FogholadeIsargari51"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeIsargari51.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_FogholadeIsargari51.Col377 = " & 27
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_FogholadeIsargari51.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_FogholadeIsargari51.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbTadil"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbTadil.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbTadil.Col377 = " & 116
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbTadil.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbTadil.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbBandYe"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbBandYe.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbBandYe.Col377 = " & 115
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbBandYe.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbBandYe.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbKhGang"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbKhGang.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbKhGang.Col377 = " & 24
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbKhGang.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbKhGang.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbFogholAdeNeshanhaiDolai"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbFogholAdeNeshanhaiDolai.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbFogholAdeNeshanhaiDolai.Col377 = " & 77
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbFogholAdeNeshanhaiDolai.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbFogholAdeNeshanhaiDolai.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' The long alias is only a label. The block follows the same pattern with value 123.
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col377 = " & 123
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbHadeaghlDaryafti"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbHadeaghlDaryafti.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbHadeaghlDaryafti.Col377 = " & 13
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbHadeaghlDaryafti.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbHadeaghlDaryafti.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_TafavotTatbighMaghamat"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighMaghamat.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_TafavotTatbighMaghamat.Col377 = " & 93
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighMaghamat.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_TafavotTatbighMaghamat.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbAelemandi"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbAelemandi.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbAelemandi.Col377 = " & 11
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbAelemandi.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbAelemandi.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbOlad"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbOlad.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbOlad.Col377 = " & 12
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbOlad.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbOlad.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbToseaYafteh"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbToseaYafteh.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbToseaYafteh.Col377 = " & 51
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbToseaYafteh.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbToseaYafteh.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbBadiAbohava"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbBadiAbohava.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbBadiAbohava.Col377 = " & 7
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbBadiAbohava.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbBadiAbohava.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' The last two left joins, with values 125 and 126, finish the per-row Tb77 lookups.
            ' The derived table follows.
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbRotbeBandi"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbRotbeBandi.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbRotbeBandi.Col377 = " & 125
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbRotbeBandi.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbRotbeBandi.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as TbTarmim"
            ._StrSql += " on "
            ._StrSql += "Tb_Shoghl.Col1059"
            ._StrSql += " = "
            ._StrSql += "TbTarmim.Col1059"
            ._StrSql += " and "
            ._StrSql += "TbTarmim.Col377 = " & 126
            ._StrSql += " and "
            ._StrSql += "Tb_Shoghl.Col1061"
            ._StrSql += " = "
            ._StrSql += "TbTarmim.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "TbTarmim.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' The derived table Tb_TafavotTatbigh_88 takes Tb37 rows chosen per person by the
            ' max(Col606) rule below. It carries Col379 of the Tb77 rows with values 90, 23 and 22
            ' for each chosen row. It is joined back to the outer Tb37 by person only, not by
            ' serial, so every outer row of a person gets the values from that chosen row.
            ._StrSql += " Left Outer join "
            ._StrSql += " ( Select "
            ._StrSql += "Tb37.ID_TbPrs,"
            ' isnull turns a missing Tb77 row into 0 inside the derived table. If the derived
            ' table has no row at all for a person, the outer left join still gives null for these
            ' three columns.
            ._StrSql += " isnull( Tb_TafavotTatbigh.Col379   , 0 ) as  Fi_TafavotTatbigh_88,"
            ._StrSql += " isnull( Tb_TafavotTatbighHedeaghlAfzayesh.Col379  , 0 ) as Fi_TafavotTatbighHedeaghlAfzayesh_88,"
            ._StrSql += " isnull( Tb_AfzayeshJezeBBand11.Col379  , 0 ) as Fi_AfzayeshJezeBBand11_88"
            ._StrSql += " From "
            ' The inner source renames Col381 to ID_TbPrs and Col606 to Serial, and it reuses the
            ' alias Tb37. Inside the derived table, Tb37.ID_TbPrs and Tb37.Serial therefore mean
            ' these renamed columns, not the outer Tb37.
            ._StrSql += " ( Select "
            ._StrSql += "Col381 AS ID_TbPrs"
            ._StrSql += ",Col606 as Serial"
            ._StrSql += " From "
            ._StrSql += "Tb37"
            ._StrSql += " where "
            ' Candidate rows with Col1063 equal to 1 are excluded.
            ._StrSql += "Tb37.Col1063"
            ._StrSql += "<>" & 1
            ' The person filter is applied to the candidate rows as well, so the subquery covers
            ' only that person when one is given.
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb37.Col381"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' Picks the row with the largest Col606 for the same person as the Tb37 row being read.
            ._StrSql += " and "
            ._StrSql += "Tb37.Col606"
            ._StrSql += "=(Select max( Col606"
            ._StrSql += ") from Tb37 as Tb37Max where "
            ._StrSql += "Col381=Tb37.Col381 and "
            ' A Tb37Max row counts toward the maximum only if its Col378 falls in either of the
            ' two ranges, its Col1063 is not 1, and its Col606 is nonzero. Example: a person has
            ' Col606 values 1, 2 and 3, and only rows 1 and 2 are in range; max is 2, so only the
            ' row with Col606 = 2 is kept. If no row qualifies, max is null, the equality fails,
            ' and the person has no row here.
            ._StrSql += "((Col378>=880101 and "
            ._StrSql += "Col378< 901201 ) "
            ._StrSql += " or "
            ._StrSql += "(Col378>=13880101 and "
            ._StrSql += "Col378< 13901201 )) "
            ._StrSql += " and "
            ._StrSql += "Col1063"
            ._StrSql += "<>" & 1
            ._StrSql += " and "
            ._StrSql += "Col606 <> 0  )"
            ' This closes the inner source. The joins below use it through the renamed ID_TbPrs
            ' and Serial.
            ._StrSql += ") as Tb37"
            ._StrSql += " left outer join "
            ' These Tb77 aliases reuse names from the outer query. They are scoped to the derived
            ' table, so they do not clash with the outer joins of the same names.
            ._StrSql += "Tb77 as Tb_TafavotTatbigh"
            ._StrSql += " on "
            ._StrSql += "Tb37.ID_TbPrs"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbigh.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_TafavotTatbigh.Col377 = " & 90
            ._StrSql += " and "
            ._StrSql += "Tb37.Serial"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbigh.Col1061"
            ' This is the same inline person narrowing as in the outer joins, applied to the
            ' aliases of the derived table.
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_TafavotTatbigh.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_TafavotTatbighHedeaghlAfzayesh"
            ._StrSql += " on "
            ._StrSql += "Tb37.ID_TbPrs"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col377 = " & 23
            ._StrSql += " and "
            ._StrSql += "Tb37.Serial"
            ._StrSql += " = "
            ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ._StrSql += " left outer join "
            ._StrSql += "Tb77 as Tb_AfzayeshJezeBBand11"
            ._StrSql += " on "
            ._StrSql += "Tb37.ID_TbPrs"
            ._StrSql += " = "
            ._StrSql += "Tb_AfzayeshJezeBBand11.Col1059"
            ._StrSql += " and "
            ._StrSql += "Tb_AfzayeshJezeBBand11.Col377 = " & 22
            ._StrSql += " and "
            ._StrSql += "Tb37.Serial"
            ._StrSql += " = "
            ._StrSql += "Tb_AfzayeshJezeBBand11.Col1061"
            If _info._ID_TbPrs <> 0 Then
                ._StrSql += " and "
                ._StrSql += "Tb_AfzayeshJezeBBand11.Col1059"
                ._StrSql += " = " & _info._ID_TbPrs
            End If
            ' Here Tb37.Col381 is the outer Tb37, because the inner Tb37 alias is not visible
            ' outside the parentheses.
            ._StrSql += " )  as Tb_TafavotTatbigh_88"
            ._StrSql += " on Tb37.Col381"
            ._StrSql += " = Tb_TafavotTatbigh_88.ID_TbPrs"

            ' Each set field of _info adds one condition with a named parameter. Its name and
            ' value go into two parallel lists in the same order, so their positions must stay
            ' aligned. Example: with only _Post and _ID_TbPrs set, _Where becomes
            ' "Tb37.Col603=@Col603 and Tb37.Col381=@Col381", and the lists hold @Col603 then
            ' @Col381.
            _Where = String.Empty
            _AddAnd = False
            With _info
                ' The first check sets _AddAnd without testing it, because nothing can come before
                ' it in _Where.
                If ._ID_TbInputHeaderAllHokm <> 0 Then
                    _AddAnd = True
                    _Where &= "Tb37.Col382=@Col382"
                    _objData._lstParameterName.Add("@Col382")
                    _objData._lstParameterValue.Add(CStr(._ID_TbInputHeaderAllHokm))
                End If

                ' _DtStart is matched exactly against Tb37.Col378, and an empty string skips the
                ' filter.
                If ._DtStart <> String.Empty Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col378=@Col378"
                    _objData._lstParameterName.Add("@Col378")
                    _objData._lstParameterValue.Add(._DtStart)
                End If
                If ._Post <> String.Empty Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col603=@Col603"
                    _objData._lstParameterName.Add("@Col603")
                    _objData._lstParameterValue.Add(._Post)
                End If
                If ._CodePost <> 0 Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col1190=@Col1190"
                    _objData._lstParameterName.Add("@Col1190")
                    _objData._lstParameterValue.Add(._CodePost)
                End If
                ' This bound filter repeats the person restriction already inlined into the joins.
                ' It limits the outer rows to that person even when the left joins found nothing.
                If ._ID_TbPrs <> 0 Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col381=@Col381"
                    _objData._lstParameterName.Add("@Col381")
                    _objData._lstParameterValue.Add(CStr(._ID_TbPrs))
                End If
                If ._RotbehShoghli <> String.Empty Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col604=@Col604"
                    _objData._lstParameterName.Add("@Col604")
                    _objData._lstParameterValue.Add(._RotbehShoghli)
                End If
                If ._PerfectTalent <> String.Empty Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col2137=@Col2137"
                    _objData._lstParameterName.Add("@Col2137")
                    _objData._lstParameterValue.Add(._PerfectTalent)
                End If
                If ._Tabaghe <> String.Empty Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col605=@Col605"
                    _objData._lstParameterName.Add("@Col605")
                    _objData._lstParameterValue.Add(._Tabaghe)
                End If
                ' Each of the last four filters compares a Tb37 column with an integer id
                ' converted to text by CStr. Zero means no filter.
                If ._Raste_TbInputHeaderAllHokm <> 0 Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col803=@Col803"
                    _objData._lstParameterName.Add("@Col803")
                    _objData._lstParameterValue.Add(CStr(._Raste_TbInputHeaderAllHokm))
                End If
                If ._TypeIsar_TbInputHeaderAllHokm <> 0 Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col805=@Col805"
                    _objData._lstParameterName.Add("@Col805")
                    _objData._lstParameterValue.Add(CStr(._TypeIsar_TbInputHeaderAllHokm))
                End If
                If ._TypeEstekhdam_TbInputHeaderAllHokm <> 0 Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col804=@Col804"
                    _objData._lstParameterName.Add("@Col804")
                    _objData._lstParameterValue.Add(CStr(._TypeEstekhdam_TbInputHeaderAllHokm))
                End If
                If ._RotbeHerfei_TbInputHeaderAllHokm <> 0 Then
                    If _AddAnd Then _Where &= " and "
                    _AddAnd = True
                    _Where &= "Tb37.Col832=@Col832"
                    _objData._lstParameterName.Add("@Col832")
                    _objData._lstParameterValue.Add(CStr(._RotbeHerfei_TbInputHeaderAllHokm))
                End If

                ' Only _update_DateEnd changes the shape of the query. Any other _selection value
                ' falls through to the plain Where append below.
                Select Case ._selection
                    Case ClsTbItemHokmBazneshastegiView.Selection._update_DateEnd
                        If _AddAnd Then _Where &= " and "
                        _AddAnd = True
                        ' The condition keeps Tb_Shoghl.Col378 values strictly after _DtEnd.
                        ' Combined with the ascending order below, Top(1) returns the row with the
                        ' smallest Col378 greater than _DtEnd.
                        _Where &= "Tb_Shoghl.Col378"
                        _Where &= " > @Col378_End"
                        _objData._lstParameterName.Add("@Col378_End")
                        _objData._lstParameterValue.Add(._DtEnd)
                        ' This removes the first "Select ", which is the outer one because the
                        ' text begins with it, and puts "Select Top(1) " in front. " Select cols
                        ' From ..." becomes "Select Top(1)  cols From ...".
                        _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.IndexOf("Select "), "Select ".Length)
                        _objData._StrSql = "Select Top(1) " & _objData._StrSql
                        ' The Where must be appended here, before order by, because order by has
                        ' to come last. This branch always adds the Col378_End condition, so
                        ' _Where is never empty at this point.
                        _objData._StrSql &= " Where " & _Where
                        _objData._StrSql &= " order by Tb_Shoghl.Col378"
                        ' _AddAnd is reset so that the general append below does not add a second
                        ' Where clause.
                        _AddAnd = False
                End Select

                ' With no filters set, no Where is added and every row the joins produce is
                ' returned.
                If _AddAnd Then _objData._StrSql &= " Where " & _Where
            End With
        End With

        ' The database type passed to _ReadData is None when the global current database is
        ' Network or Local_SqlExperss, and FromTemp otherwise. IIf returns an Object, so it is
        ' cast back to the enum, and the result of _ReadData is cast to the view type.
        Return CType(_objData._ReadData(New ClsTbItemHokmBazneshastegiView, CType(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), ClsGlobal._TypeDataBase), _StrPath, False), ClsTbItemHokmBazneshastegiView)
    End Function
End Class
