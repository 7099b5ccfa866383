Public Class ClsTbPrsEnteghalAccess

#Region " Access "

    Public Function _Search(ByVal _info As ClsTbPrsEnteghalData.InfoTable) As ClsTbPrsEnteghalData
        ' A new ClsDataBase is created on every call, so the SQL text and parameter lists built
        ' here belong to this call alone.
        Dim _DB As New ClsDataBase
        ' The select list comes from ClsTbPrsEnteghalData._GetSqlCommand, so the columns read are
        ' defined in that class. The Where part is added only at the end, after all conditions are
        ' known.
        _DB._StrSql = " Select " & ClsTbPrsEnteghalData._GetSqlCommand() & " From Tb29"
        ' _Str collects the conditions on their own, so the Where keyword can be put in front of
        ' them once, or left out, after every property has been checked.
        Dim _Str As String = String.Empty
        ' _FlagAddAnd becomes True after the first condition. Every later block checks it and puts
        ' " and " in front of its own condition, so the text never starts with and or contains it
        ' twice in a row.
        Dim _FlagAddAnd As Boolean = False
        With _info
            ' First block: nothing can come before it, so it sets the flag without checking for a
            ' separator. Matching uses plain equality on the text value, so a partial value does
            ' not match.
            If ._AllatEnteghal <> String.Empty Then
                _FlagAddAnd = True
                _Str += "Col244=@Col244"

                ' The name and value are added one right after the other, so index i of
                ' _lstParameterName stays paired with index i of _lstParameterValue. Any new
                ' filter must add both together, in this order.
                _DB._lstParameterName.Add("@Col244")
                _DB._lstParameterValue.Add(._AllatEnteghal)

            End If

            ' Every later block follows the same pattern: add a separator if something came
            ' before, set the flag, append the condition, and record the parameter. The block
            ' order decides the order of conditions in the text and of entries in the lists, but
            ' not which rows match.
            If ._DorehTadris <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col247=@Col247"

                _DB._lstParameterName.Add("@Col247")
                _DB._lstParameterValue.Add(._DorehTadris)

            End If

            ' _Dt_Erga filters on Col252. Like every filter here, it compares the exact text
            ' passed in, so a value written in a different format than the stored one will not
            ' match.
            If ._Dt_Erga <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col252=@Col252"

                _DB._lstParameterName.Add("@Col252")
                _DB._lstParameterValue.Add(._Dt_Erga)

            End If

            ' _DtStartEnteghal uses Col245, while its partner _DtEndEnteghal below uses Col291. If
            ' fields are added or moved, keep these pairings identical in _Insert and _Update.
            If ._DtStartEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col245=@Col245"

                _DB._lstParameterName.Add("@Col245")
                _DB._lstParameterValue.Add(._DtStartEnteghal)

            End If
            ' Both date-like filters can be given together. Each is an equality test, not a range,
            ' so a row matches only if both columns hold exactly the values passed.
            If ._DtEndEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col291=@Col291"

                _DB._lstParameterName.Add("@Col291")
                _DB._lstParameterValue.Add(._DtEndEnteghal)

            End If

            If ._Emtiaz <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col248=@Col248"

                _DB._lstParameterName.Add("@Col248")
                _DB._lstParameterValue.Add(._Emtiaz)

            End If

            ' _Enteghal maps to Col236. With _Select set to NotRegisterInErga, this condition is
            ' joined to the subquery condition added after the property blocks.
            If ._Enteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col236=@Col236"

                _DB._lstParameterName.Add("@Col236")
                _DB._lstParameterValue.Add(._Enteghal)

            End If

            If ._GorohTadris <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col246=@Col246"

                _DB._lstParameterName.Add("@Col246")
                _DB._lstParameterValue.Add(._GorohTadris)

            End If

            ' _Id_TbPrsEnteghal is an ordinary filter here. Setting only this property narrows the
            ' result to rows whose Col235 equals that value.
            If ._Id_TbPrsEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col235=@Col235"

                _DB._lstParameterName.Add("@Col235")
                _DB._lstParameterValue.Add(._Id_TbPrsEnteghal)

            End If

            ' _IO_Ostan and _IO_Enteghal, next, map to Col249 and Col250. Each is checked on its
            ' own, so either can be given without the other.
            If ._IO_Ostan <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col249=@Col249"

                _DB._lstParameterName.Add("@Col249")
                _DB._lstParameterValue.Add(._IO_Ostan)

            End If

            If ._IO_Enteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col250=@Col250"

                _DB._lstParameterName.Add("@Col250")
                _DB._lstParameterValue.Add(._IO_Enteghal)

            End If

            ' _Address is matched as a whole value against Col251; text that differs only in
            ' spacing or case handling by the database may or may not match, depending on the
            ' column's collation.
            If ._Address <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col251=@Col251"

                _DB._lstParameterName.Add("@Col251")
                _DB._lstParameterValue.Add(._Address)

            End If

            If ._MantagheMabda <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col239=@Col239"

                _DB._lstParameterName.Add("@Col239")
                _DB._lstParameterValue.Add(._MantagheMabda)

            End If

            ' _OstanMabda comes after _MantagheMabda in this method even though its column number
            ' is lower. Only the order of the text and the parameter pairs follows the block
            ' order.
            If ._OstanMabda <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col238=@Col238"

                _DB._lstParameterName.Add("@Col238")
                _DB._lstParameterValue.Add(._OstanMabda)

            End If

            If ._Post <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col240=@Col240"

                _DB._lstParameterName.Add("@Col240")
                _DB._lstParameterValue.Add(._Post)

            End If

            If ._TypeEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col237=@Col237"

                _DB._lstParameterName.Add("@Col237")
                _DB._lstParameterValue.Add(._TypeEnteghal)

            End If

            ' _Name is compared with = on Col253, so a search for part of a name returns nothing
            ' unless a row holds exactly that text.
            If ._Name <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col253=@Col253"

                _DB._lstParameterName.Add("@Col253")
                _DB._lstParameterValue.Add(._Name)

            End If

            If ._DtRegister <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col254=@Col254"

                _DB._lstParameterName.Add("@Col254")
                _DB._lstParameterValue.Add(._DtRegister)

            End If

            If ._NFather <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col255=@Col255"

                _DB._lstParameterName.Add("@Col255")
                _DB._lstParameterValue.Add(._NFather)

            End If

            If ._Madrak <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col257=@Col257"

                _DB._lstParameterName.Add("@Col257")
                _DB._lstParameterValue.Add(._Madrak)

            End If

            ' _ReshtehTahsili, _Jensiat and _Taahol follow in sequence (Col258 to Col260). Any mix
            ' of them adds one and-joined condition each.
            If ._ReshtehTahsili <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col258=@Col258"

                _DB._lstParameterName.Add("@Col258")
                _DB._lstParameterValue.Add(._ReshtehTahsili)

            End If

            If ._Jensiat <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col259=@Col259"

                _DB._lstParameterName.Add("@Col259")
                _DB._lstParameterValue.Add(._Jensiat)

            End If

            If ._Taahol <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col260=@Col260"

                _DB._lstParameterName.Add("@Col260")
                _DB._lstParameterValue.Add(._Taahol)

            End If

            ' _Tel and _Mob below are separate columns (Col270, Col271). Giving one value does not
            ' search the other column.
            If ._Tel <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col270=@Col270"

                _DB._lstParameterName.Add("@Col270")
                _DB._lstParameterValue.Add(._Tel)

            End If

            If ._Mob <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col271=@Col271"

                _DB._lstParameterName.Add("@Col271")
                _DB._lstParameterValue.Add(._Mob)

            End If

            ' _ShHesab comes before _TypeIsar in this method and in _Insert; _Update uses the
            ' reverse order.
            If ._ShHesab <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col272=@Col272"

                _DB._lstParameterName.Add("@Col272")
                _DB._lstParameterValue.Add(._ShHesab)

            End If

            If ._TypeIsar <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col269=@Col269"

                _DB._lstParameterName.Add("@Col269")
                _DB._lstParameterValue.Add(._TypeIsar)

            End If

            If ._TypeEstekhdam <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col268=@Col268"

                _DB._lstParameterName.Add("@Col268")
                _DB._lstParameterValue.Add(._TypeEstekhdam)

            End If

            If ._TypeSandoughBaz <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col273=@Col273"

                _DB._lstParameterName.Add("@Col273")
                _DB._lstParameterValue.Add(._TypeSandoughBaz)

            End If

            ' _Code_Wife (Col286) is checked before _Code (Col256) in this method, which differs
            ' from _Insert and _Update.
            If ._Code_Wife <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col286=@Col286"

                _DB._lstParameterName.Add("@Col286")
                _DB._lstParameterValue.Add(._Code_Wife)

            End If

            ' _Code is placed after _Code_Wife here but after _NFather in the other two methods.
            ' This only changes where the condition and its parameter pair sit; the text and the
            ' lists still follow the same order as each other.
            If ._Code <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col256=@Col256"

                _DB._lstParameterName.Add("@Col256")
                _DB._lstParameterValue.Add(._Code)

            End If

            If ._Cancel_Wife <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col287=@Col287"

                _DB._lstParameterName.Add("@Col287")
                _DB._lstParameterValue.Add(._Cancel_Wife)

            End If

            ' A _Status filter works together with the _Select case below: when both are given, a
            ' row must satisfy both.
            If ._Status <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col288=@Col288"

                _DB._lstParameterName.Add("@Col288")
                _DB._lstParameterValue.Add(._Status)

            End If

            ' _MantagheMaghsad and _OstanMaghsad map to Col292 and Col293. The same pair also
            ' closes the field list in _Insert and _Update.
            If ._MantagheMaghsad <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col292=@Col292"

                _DB._lstParameterName.Add("@Col292")
                _DB._lstParameterValue.Add(._MantagheMaghsad)

            End If

            If ._OstanMaghsad <> String.Empty Then
                If _FlagAddAnd Then
                    _Str += " and "
                End If
                _FlagAddAnd = True
                _Str += "Col293=@Col293"

                _DB._lstParameterName.Add("@Col293")
                _DB._lstParameterValue.Add(._OstanMaghsad)

            End If
            ' _Select adds one more condition, which uses no parameter. Only NotRegisterInErga is
            ' handled; any other value adds nothing and leaves the flag as the property blocks set
            ' it.
            Select Case ._Select

                    Case ClsTbPrsEnteghalData._Selection.NotRegisterInErga

                        ' The separator check still applies here. This condition can therefore be
                        ' the only one (giving Where Col235 not in (...)) or come last after the
                        ' property filters.
                        If _FlagAddAnd Then
                            _Str += " and "
                        End If
                        _FlagAddAnd = True
                        ' Keeps rows whose Col235 does not appear in Col277 of Tb30. Example: with
                        ' only _Enteghal = "z" set, the condition reads Col236=@Col236 and Col235
                        ' not in ( Select Col277 From Tb30 ).
                        _Str += "Col235 not in ( Select "

                        _Str += "Col277 From Tb30 ) "

                End Select


            ' Where is written only if at least one condition exists; otherwise the plain select
            ' over Tb29 runs.
            If _FlagAddAnd Then
                _DB._StrSql += " Where " + _Str
            End If
        End With
        ' The parameter lists filled above go with _DB into _ReadData, together with a new
        ' ClsTbPrsEnteghalData instance. Whatever _ReadData returns is this method's result.
        Return _DB._ReadData(New misarel.ClsTbPrsEnteghalData, ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Public Function _Insert(ByVal _info As ClsTbPrsEnteghalData.InfoTable) As Int64
        Dim _DB As New ClsDataBase
        ' This is only the opening text. The column list and the Values part are appended after
        ' the With block, once both strings are complete.
        _DB._StrSql = "Insert Into Tb29 ( "

        Dim _Str1 As String = String.Empty
        Dim _Str2 As String = String.Empty
        ' Despite its name, this flag controls commas here. It turns True once a column is added,
        ' and every later block then puts a comma in front of its entry in both strings.
        Dim _FlagAddAnd As Boolean = False
        With _info
            ' The first block assigns instead of appending. Both strings are still empty at this
            ' point, so the effect is the same.
            If ._AllatEnteghal <> String.Empty Then
                _FlagAddAnd = True
                _Str1 = "Col244"
                _Str2 = "@Col244"

                _DB._lstParameterName.Add("@Col244")
                _DB._lstParameterValue.Add(._AllatEnteghal)

            End If

            ' Each later block adds the comma to _Str1 and _Str2 together. Adding it to only one
            ' would shift the column list against the values list.
            If ._DorehTadris <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col247"
                _Str2 += "@Col247"

                _DB._lstParameterName.Add("@Col247")
                _DB._lstParameterValue.Add(._DorehTadris)

            End If

            If ._Dt_Erga <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col252"
                _Str2 += "@Col252"

                _DB._lstParameterName.Add("@Col252")
                _DB._lstParameterValue.Add(._Dt_Erga)

            End If

            If ._DtStartEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col245"
                _Str2 += "@Col245"

                _DB._lstParameterName.Add("@Col245")
                _DB._lstParameterValue.Add(._DtStartEnteghal)

            End If

            ' _DtEndEnteghal writes Col291, in the same position as in _Search, so the
            ' column-to-property pairing matches across the three methods.
            If ._DtEndEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col291"
                _Str2 += "@Col291"

                _DB._lstParameterName.Add("@Col291")
                _DB._lstParameterValue.Add(._DtEndEnteghal)

            End If

            If ._Emtiaz <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col248"
                _Str2 += "@Col248"

                _DB._lstParameterName.Add("@Col248")
                _DB._lstParameterValue.Add(._Emtiaz)

            End If

            If ._Enteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col236"
                _Str2 += "@Col236"

                _DB._lstParameterName.Add("@Col236")
                _DB._lstParameterValue.Add(._Enteghal)

            End If

            If ._GorohTadris <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col246"
                _Str2 += "@Col246"

                _DB._lstParameterName.Add("@Col246")
                _DB._lstParameterValue.Add(._GorohTadris)

            End If

            ' Col235 is skipped between _GorohTadris and _IO_Ostan, unlike in _Search and _Update,
            ' which both handle _Id_TbPrsEnteghal at this point.
            If ._IO_Ostan <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col249"
                _Str2 += "@Col249"

                _DB._lstParameterName.Add("@Col249")
                _DB._lstParameterValue.Add(._IO_Ostan)

            End If

            If ._IO_Enteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col250"
                _Str2 += "@Col250"

                _DB._lstParameterName.Add("@Col250")
                _DB._lstParameterValue.Add(._IO_Enteghal)

            End If

            If ._Address <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col251"
                _Str2 += "@Col251"

                _DB._lstParameterName.Add("@Col251")
                _DB._lstParameterValue.Add(._Address)

            End If

            If ._MantagheMabda <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col239"
                _Str2 += "@Col239"

                _DB._lstParameterName.Add("@Col239")
                _DB._lstParameterValue.Add(._MantagheMabda)

            End If

            If ._OstanMabda <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col238"
                _Str2 += "@Col238"

                _DB._lstParameterName.Add("@Col238")
                _DB._lstParameterValue.Add(._OstanMabda)

            End If

            If ._Post <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col240"
                _Str2 += "@Col240"

                _DB._lstParameterName.Add("@Col240")
                _DB._lstParameterValue.Add(._Post)

            End If

            If ._TypeEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col237"
                _Str2 += "@Col237"

                _DB._lstParameterName.Add("@Col237")
                _DB._lstParameterValue.Add(._TypeEnteghal)

            End If

            If ._Name <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col253"
                _Str2 += "@Col253"

                _DB._lstParameterName.Add("@Col253")
                _DB._lstParameterValue.Add(._Name)

            End If

            If ._DtRegister <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col254"
                _Str2 += "@Col254"

                _DB._lstParameterName.Add("@Col254")
                _DB._lstParameterValue.Add(._DtRegister)

            End If

            If ._NFather <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col255"
                _Str2 += "@Col255"

                _DB._lstParameterName.Add("@Col255")
                _DB._lstParameterValue.Add(._NFather)

            End If

            ' _Code sits here, after _NFather, so Col256 comes before Col257 in both strings and
            ' in the parameter lists.
            If ._Code <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col256"
                _Str2 += "@Col256"

                _DB._lstParameterName.Add("@Col256")
                _DB._lstParameterValue.Add(._Code)

            End If

            If ._Madrak <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col257"
                _Str2 += "@Col257"

                _DB._lstParameterName.Add("@Col257")
                _DB._lstParameterValue.Add(._Madrak)

            End If

            If ._ReshtehTahsili <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col258"
                _Str2 += "@Col258"

                _DB._lstParameterName.Add("@Col258")
                _DB._lstParameterValue.Add(._ReshtehTahsili)

            End If

            If ._Jensiat <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col259"
                _Str2 += "@Col259"

                _DB._lstParameterName.Add("@Col259")
                _DB._lstParameterValue.Add(._Jensiat)

            End If

            If ._Taahol <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col260"
                _Str2 += "@Col260"

                _DB._lstParameterName.Add("@Col260")
                _DB._lstParameterValue.Add(._Taahol)

            End If

            If ._Tel <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col270"
                _Str2 += "@Col270"

                _DB._lstParameterName.Add("@Col270")
                _DB._lstParameterValue.Add(._Tel)

            End If

            If ._Mob <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col271"
                _Str2 += "@Col271"

                _DB._lstParameterName.Add("@Col271")
                _DB._lstParameterValue.Add(._Mob)

            End If

            ' _ShHesab comes before _TypeIsar, the same order as in _Search. The separator logic
            ' does not depend on this order.
            If ._ShHesab <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col272"
                _Str2 += "@Col272"

                _DB._lstParameterName.Add("@Col272")
                _DB._lstParameterValue.Add(._ShHesab)

            End If

            If ._TypeIsar <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col269"
                _Str2 += "@Col269"

                _DB._lstParameterName.Add("@Col269")
                _DB._lstParameterValue.Add(._TypeIsar)

            End If

            If ._TypeEstekhdam <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col268"
                _Str2 += "@Col268"

                _DB._lstParameterName.Add("@Col268")
                _DB._lstParameterValue.Add(._TypeEstekhdam)

            End If

            If ._TypeSandoughBaz <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col273"
                _Str2 += "@Col273"

                _DB._lstParameterName.Add("@Col273")
                _DB._lstParameterValue.Add(._TypeSandoughBaz)

            End If

            ' _Code_Wife and _Cancel_Wife (Col286, Col287) are independent fields; either can be
            ' inserted without the other.
            If ._Code_Wife <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col286"
                _Str2 += "@Col286"

                _DB._lstParameterName.Add("@Col286")
                _DB._lstParameterValue.Add(._Code_Wife)

            End If

            If ._Cancel_Wife <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col287"
                _Str2 += "@Col287"

                _DB._lstParameterName.Add("@Col287")
                _DB._lstParameterValue.Add(._Cancel_Wife)

            End If

            If ._Status <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col288"
                _Str2 += "@Col288"

                _DB._lstParameterName.Add("@Col288")
                _DB._lstParameterValue.Add(._Status)

            End If

            If ._MantagheMaghsad <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col292"
                _Str2 += "@Col292"

                _DB._lstParameterName.Add("@Col292")
                _DB._lstParameterValue.Add(._MantagheMaghsad)

            End If

            ' Last field block. After it, _Str1 and _Str2 hold the same number of comma-separated
            ' entries, and the parameter lists hold that many pairs.
            If ._OstanMaghsad <> String.Empty Then
                If _FlagAddAnd Then
                    _Str1 += ","
                    _Str2 += ","
                End If
                _FlagAddAnd = True
                _Str1 += "Col293"
                _Str2 += "@Col293"

                _DB._lstParameterName.Add("@Col293")
                _DB._lstParameterValue.Add(._OstanMaghsad)

            End If


        End With


        ' The statement is closed only when at least one column was added. The two strings are
        ' wrapped as ( columns ) Values ( placeholders ).
        If _FlagAddAnd Then
            _DB._StrSql += _Str1 & " ) Values ( " & _Str2 & ")"
        End If
        ' Returns the Int64 from _InsertData unchanged; this method adds no checking of its own.
        Return _DB._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Public Function _Update(ByVal _info As ClsTbPrsEnteghalData.InfoTable) As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Update Tb29 Set "

        ' Becomes True once any assignment is written. It supplies the commas, decides whether the
        ' Where clause is added, and is the return value when nothing runs.
        Dim _FlagAddAnd As Boolean = False

        With _info
            ' The first assignment needs no comma; it follows directly after Set.
            If ._AllatEnteghal <> String.Empty Then
                _FlagAddAnd = True

                _DB._StrSql += "Col244=@Col244"

                _DB._lstParameterName.Add("@Col244")
                _DB._lstParameterValue.Add(._AllatEnteghal)

            End If

            ' From here on, each block adds a comma first if an assignment already exists, so the
            ' Set list has no leading or trailing comma.
            If ._DorehTadris <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col247=@Col247"

                _DB._lstParameterName.Add("@Col247")
                _DB._lstParameterValue.Add(._DorehTadris)

            End If

            If ._Dt_Erga <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col252=@Col252"

                _DB._lstParameterName.Add("@Col252")
                _DB._lstParameterValue.Add(._Dt_Erga)

            End If

            If ._DtStartEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col245=@Col245"

                _DB._lstParameterName.Add("@Col245")
                _DB._lstParameterValue.Add(._DtStartEnteghal)

            End If

            If ._DtEndEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col291=@Col291"

                _DB._lstParameterName.Add("@Col291")
                _DB._lstParameterValue.Add(._DtEndEnteghal)

            End If

            If ._Emtiaz <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col248=@Col248"

                _DB._lstParameterName.Add("@Col248")
                _DB._lstParameterValue.Add(._Emtiaz)

            End If

            If ._Enteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col236=@Col236"

                _DB._lstParameterName.Add("@Col236")
                _DB._lstParameterValue.Add(._Enteghal)

            End If

            If ._GorohTadris <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col246=@Col246"

                _DB._lstParameterName.Add("@Col246")
                _DB._lstParameterValue.Add(._GorohTadris)

            End If

            If ._Id_TbPrsEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col235=@Col235"

                _DB._lstParameterName.Add("@Col235")
                _DB._lstParameterValue.Add(._Id_TbPrsEnteghal)

            End If

            If ._IO_Ostan <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col249=@Col249"

                _DB._lstParameterName.Add("@Col249")
                _DB._lstParameterValue.Add(._IO_Ostan)

            End If

            If ._IO_Enteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col250=@Col250"

                _DB._lstParameterName.Add("@Col250")
                _DB._lstParameterValue.Add(._IO_Enteghal)

            End If

            If ._Address <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col251=@Col251"

                _DB._lstParameterName.Add("@Col251")
                _DB._lstParameterValue.Add(._Address)

            End If

            If ._MantagheMabda <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col239=@Col239"

                _DB._lstParameterName.Add("@Col239")
                _DB._lstParameterValue.Add(._MantagheMabda)

            End If

            If ._OstanMabda <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col238=@Col238"

                _DB._lstParameterName.Add("@Col238")
                _DB._lstParameterValue.Add(._OstanMabda)

            End If

            If ._Post <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col240=@Col240"

                _DB._lstParameterName.Add("@Col240")
                _DB._lstParameterValue.Add(._Post)

            End If

            ' _TypeEnteghal updates Col237. As with every block, leaving it empty keeps the stored
            ' value rather than clearing it.
            If ._TypeEnteghal <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col237=@Col237"

                _DB._lstParameterName.Add("@Col237")
                _DB._lstParameterValue.Add(._TypeEnteghal)

            End If

            If ._Name <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col253=@Col253"

                _DB._lstParameterName.Add("@Col253")
                _DB._lstParameterValue.Add(._Name)

            End If

            If ._DtRegister <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col254=@Col254"

                _DB._lstParameterName.Add("@Col254")
                _DB._lstParameterValue.Add(._DtRegister)

            End If

            If ._NFather <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col255=@Col255"

                _DB._lstParameterName.Add("@Col255")
                _DB._lstParameterValue.Add(._NFather)

            End If

            ' _Code follows _NFather here, as in _Insert, so Col256 comes before Col257.
            If ._Code <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col256=@Col256"

                _DB._lstParameterName.Add("@Col256")
                _DB._lstParameterValue.Add(._Code)

            End If

            If ._Madrak <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col257=@Col257"

                _DB._lstParameterName.Add("@Col257")
                _DB._lstParameterValue.Add(._Madrak)

            End If

            If ._ReshtehTahsili <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col258=@Col258"

                _DB._lstParameterName.Add("@Col258")
                _DB._lstParameterValue.Add(._ReshtehTahsili)

            End If

            If ._Jensiat <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col259=@Col259"

                _DB._lstParameterName.Add("@Col259")
                _DB._lstParameterValue.Add(._Jensiat)

            End If

            If ._Taahol <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col260=@Col260"

                _DB._lstParameterName.Add("@Col260")
                _DB._lstParameterValue.Add(._Taahol)

            End If

            If ._Tel <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col270=@Col270"

                _DB._lstParameterName.Add("@Col270")
                _DB._lstParameterValue.Add(._Tel)

            End If

            If ._Mob <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col271=@Col271"

                _DB._lstParameterName.Add("@Col271")
                _DB._lstParameterValue.Add(._Mob)

            End If

            ' _TypeIsar comes before _ShHesab here, the reverse of _Search and _Insert. Only the
            ' position in the text and the lists differs.
            If ._TypeIsar <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col269=@Col269"

                _DB._lstParameterName.Add("@Col269")
                _DB._lstParameterValue.Add(._TypeIsar)

            End If

            If ._ShHesab <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col272=@Col272"

                _DB._lstParameterName.Add("@Col272")
                _DB._lstParameterValue.Add(._ShHesab)

            End If

            If ._TypeEstekhdam <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col268=@Col268"

                _DB._lstParameterName.Add("@Col268")
                _DB._lstParameterValue.Add(._TypeEstekhdam)

            End If

            If ._TypeSandoughBaz <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col273=@Col273"

                _DB._lstParameterName.Add("@Col273")
                _DB._lstParameterValue.Add(._TypeSandoughBaz)

            End If

            ' _Code_Wife and _Cancel_Wife each update their own column (Col286, Col287),
            ' independently of each other.
            If ._Code_Wife <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col286=@Col286"

                _DB._lstParameterName.Add("@Col286")
                _DB._lstParameterValue.Add(._Code_Wife)

            End If

            If ._Cancel_Wife <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col287=@Col287"

                _DB._lstParameterName.Add("@Col287")
                _DB._lstParameterValue.Add(._Cancel_Wife)

            End If

            If ._Status <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col288=@Col288"

                _DB._lstParameterName.Add("@Col288")
                _DB._lstParameterValue.Add(._Status)

            End If

            If ._MantagheMaghsad <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col292=@Col292"

                _DB._lstParameterName.Add("@Col292")
                _DB._lstParameterValue.Add(._MantagheMaghsad)

            End If

            ' Last assignment block. Every Set parameter is already in the lists before the key
            ' parameter is added below.
            If ._OstanMaghsad <> String.Empty Then
                If _FlagAddAnd Then
                    _DB._StrSql += ","
                End If
                _FlagAddAnd = True
                _DB._StrSql += "Col293=@Col293"

                _DB._lstParameterName.Add("@Col293")
                _DB._lstParameterValue.Add(._OstanMaghsad)

            End If
            ' The Where clause is added only when something is being set, so an empty update never
            ' reaches the database. Its parameter is added last and always takes _Id_TbPrsEnteghal
            ' as the key value.
            If _FlagAddAnd Then
                _DB._StrSql += " Where Col235=@Col235"

                _DB._lstParameterName.Add("@Col235")
                _DB._lstParameterValue.Add(._Id_TbPrsEnteghal)

                ' Returns whatever _ExecuteData reports as this method's Boolean, from inside the
                ' With block. The line after the block is reached only when no assignment was
                ' made.
                Return _DB._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If

        End With

        ' Reached only when _FlagAddAnd is still False, so this always returns False.
        Return _FlagAddAnd
    End Function

#End Region

End Class
