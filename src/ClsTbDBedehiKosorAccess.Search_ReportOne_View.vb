' Builds and runs one filtered report query over Tb22 joined to Tb32, Tb34, six type-restricted
' copies of Tb31, an unaliased Tb31 and Tb17. _Search_ReportOne writes the SQL text into a
' ClsDataBase object. It then walks the fields of an infoTable, and each field holding a nonzero
' number or a non-empty string adds one equality test to a Where clause and one name/value pair to
' the object's two parameter lists. An optional list of Tb31.Col295 ids and the Selection setting
' add further tests. The finished statement and parameters go to _ReadData, and its
' ClsTbDBedehiKosorView result is returned.
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Data.SqlServerCe

Partial Public Class ClsTbDBedehiKosorAccess

#Region "Search Report"

    Function _Search_ReportOne(ByVal _info As ClsTbDBedehiKosorView.infoTable, Optional ByVal _lst As List(Of Long) = Nothing) As ClsTbDBedehiKosorView

        ' _ClsDB carries the SQL text and the two parallel parameter lists. Every filter below
        ' appends to all three, and _ReadData consumes them at the end.
        Dim _ClsDB As New ClsDataBase

        ' The column list comes from _GetSqlCommand(1) on the view class, so any table or alias it
        ' names must be one of the joins added below. Tb32 rows are kept only when Col612 = 1, and
        ' Tb34 is an inner join too. A Tb22 row with no such Tb32 row, or with no Tb34 row
        ' matching Tb32.Col309, drops out of the result.
        _ClsDB._StrSql = " Select Distinct " & ClsTbDBedehiKosorView._GetSqlCommand(1) & " From Tb22"

        '----------------------------------------------------------------------
        '                           Join Tables
        '----------------------------------------------------------------------

        _ClsDB._StrSql &= " inner  Join Tb32 on " & "Tb22.Col170 = " & "Tb32.Col305" & " and Tb32.Col612=" & 1

        '----------------------------------------------------------------------

        _ClsDB._StrSql &= " inner  join Tb34 on " & "Tb34.Col364 = " & "Tb32.Col309"

        '----------------------------------------------------------------------

        _ClsDB._StrSql &= " Left Outer join Tb31 as Nezam on " & "Nezam.Col295 = " & "Tb32.Col304" & " And " & "Nezam.Col302=" & 2
        ' Each aliased Tb31 join takes the rows of one Col302 value for the same Tb32.Col304 key.
        ' Because these are left joins, a missing type leaves that alias's columns NULL instead of
        ' dropping the row. If a type has several matching Tb31 rows, the result gains one row per
        ' match before Distinct is applied.
        _ClsDB._StrSql &= " Left Outer join Tb31 as Tahsil on " & "Tahsil.Col295 = " & "Tb32.Col304" & " And " & "Tahsil.Col302=" & 4
        _ClsDB._StrSql &= " Left Outer join Tb31 as Nehzat on " & "Nehzat.Col295 = " & "Tb32.Col304" & " And " & "Nehzat.Col302=" & 3
        ' Tajmi accepts two type values, 5 or 6. The parentheses on the next line keep the or
        ' inside the join condition, so it cannot loosen the Col295 match for the other joins or
        ' the Where clause.
        _ClsDB._StrSql &= " Left Outer join Tb31 as Tajmi on " & "Tajmi.Col295 = " & "Tb32.Col304" & " And "
        _ClsDB._StrSql &= "( " & "Tajmi.Col302=" & 5 & " or " & "Tajmi.Col302=" & 6 & " ) "
        ' HaghTadris takes type 1 and Sayer takes type 8, again keyed on Tb32.Col304 like the
        ' other aliases.
        _ClsDB._StrSql &= " Left Outer join Tb31 as HaghTadris on " & "HaghTadris.Col295 = " & "Tb32.Col304" & " And " & "HaghTadris.Col302=" & 1
        _ClsDB._StrSql &= " Left Outer join Tb31 as Sayer on " & "Sayer.Col295 = " & "Tb32.Col304" & " And " & "Sayer.Col302=" & 8
        ' Unaliased Tb31 of any type, used only by the Tb31 criteria below.
        _ClsDB._StrSql &= " Left Outer join Tb31 on " & "Tb31.Col295 = " & "Tb32.Col304"
        ' Tb17 is matched on Tb32.Col842. As a left join, a Tb32 row without a Tb17 match still
        ' appears, with NULL Tb17 columns.
        _ClsDB._StrSql &= " Left Outer join Tb17 on " & "Tb32.Col842 = " & "Tb17.Col86"

        '----------------------------------------------------------------------

        Dim _StrWhere As String = String.Empty
        ' _flag turns True once the first condition is written. Each later condition checks it to
        ' decide whether to prepend the and separator, and at the end it decides whether a Where
        ' clause is added at all.
        Dim _flag As Boolean = False
        With _info

            '----------------------------------------------------------------------
            '                          Table of 32
            '----------------------------------------------------------------------

            'ID_TbHokms
            If Not ._ID_TbHokms = 0 Then
                ' The same pattern repeats for every criterion: prepend and when needed, append
                ' the test, then add the name and the value at the same index of the two lists so
                ' they stay paired. Each parameter name is used only once in the statement.
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' Tb32.Col309 is also the Tb34 join key, so this filter limits Tb34 to rows whose
                ' Col364 equals the given value.
                _StrWhere &= "Tb32.Col309=@Col309"
                _ClsDB._lstParameterName.Add("@Col309")
                _ClsDB._lstParameterValue.Add(._ID_TbHokms)
            End If

            'ID_TbHBedehiKosor
            If Not ._ID_TbHBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' Tb32.Col304 is the key that every Tb31 join uses, so this filter also narrows
                ' all Tb31 aliases and the unaliased Tb31 to that one key.
                _StrWhere &= "Tb32.Col304=@Col304"
                _ClsDB._lstParameterName.Add("@Col304")
                _ClsDB._lstParameterValue.Add(._ID_TbHBedehiKosor)
            End If
            'ID_TbPrs
            If Not ._ID_TBPrs = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' Tb32.Col305 is the column joined to Tb22.Col170, so this keeps only Tb22 rows
                ' whose Col170 equals the value.
                _StrWhere &= "Tb32.Col305=@Col305"
                _ClsDB._lstParameterName.Add("@Col305")
                _ClsDB._lstParameterValue.Add(._ID_TBPrs)
            End If
            'Mabna
            If Not ._Mabna = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col310=@Col310"
                _ClsDB._lstParameterName.Add("@Col310")
                _ClsDB._lstParameterValue.Add(._Mabna)
            End If
            'mah
            If Not ._mah = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' Col313, Col314 and Col315 are tested independently. Setting only _mah = 3
                ' matches Col314 = 3 whatever Col313 and Col315 hold, and there is no range test
                ' across them.
                _StrWhere &= "Tb32.Col314=@Col314"
                _ClsDB._lstParameterName.Add("@Col314")
                _ClsDB._lstParameterValue.Add(._mah)
            End If
            'roz
            If Not ._roz = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col315=@Col315"
                _ClsDB._lstParameterName.Add("@Col315")
                _ClsDB._lstParameterValue.Add(._roz)
            End If
            'sal
            If Not ._sal = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col313=@Col313"
                _ClsDB._lstParameterName.Add("@Col313")
                _ClsDB._lstParameterValue.Add(._sal)
            End If
            'ID_Log_TbHBedehiKosor
            If Not ._ID_Log_TbHBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col311=@Col311"
                _ClsDB._lstParameterName.Add("@Col311")
                _ClsDB._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
            End If
            'Sahm_Mostakhdem
            If Not ._Sahm_Mostakhdem = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col312=@Col312"
                _ClsDB._lstParameterName.Add("@Col312")
                _ClsDB._lstParameterValue.Add(._Sahm_Mostakhdem)
            End If
            'Type_Bedhi
            If Not ._Type_Bedhi = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col316=@Col316"
                _ClsDB._lstParameterName.Add("@Col316")
                _ClsDB._lstParameterValue.Add(._Type_Bedhi)
            End If
            'TedadGhest
            If Not ._TedadGhest = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col610=@Col610"
                _ClsDB._lstParameterName.Add("@Col610")
                _ClsDB._lstParameterValue.Add(._TedadGhest)
            End If
            'FiGhest
            If Not ._FiGhest = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col611=@Col611"
                _ClsDB._lstParameterName.Add("@Col611")
                _ClsDB._lstParameterValue.Add(._FiGhest)
            End If

            'Status
            If Not ._Status = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' The Tb32 join already keeps only rows with Col612 = 1, so a _Status of 1 changes
                ' nothing and any other nonzero _Status leaves no rows.
                _StrWhere &= "Tb32.Col612=@Col612"
                _ClsDB._lstParameterName.Add("@Col612")
                _ClsDB._lstParameterValue.Add(._Status)
            End If
            'Sn_HBedehiKosor
            If Not ._Sn_HBedehiKosor = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' String criteria are exact equality tests, not LIKE patterns, so partial text
                ' matches only a stored value equal to it.
                _StrWhere &= "Tb32.Col306=@Col306"
                _ClsDB._lstParameterName.Add("@Col306")
                _ClsDB._lstParameterValue.Add(._Sn_HBedehiKosor)
            End If

            'Dt_HBedehiKosor
            If Not ._Dt_HBedehiKosor = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' Date fields are compared as whole strings by equality. A date written in another
                ' format than the stored one will not match.
                _StrWhere &= "Tb32.Col307=@Col307"
                _ClsDB._lstParameterName.Add("@Col307")
                _ClsDB._lstParameterValue.Add(._Dt_HBedehiKosor)
            End If

            'DtSodor_HBedehiKosor
            If Not ._DtSodor_HBedehiKosor = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb32.Col308=@Col308"
                _ClsDB._lstParameterName.Add("@Col308")
                _ClsDB._lstParameterValue.Add(._DtSodor_HBedehiKosor)
            End If

            '----------------------------------------------------------------------
            '                          Table of 22
            '----------------------------------------------------------------------

            'Name
            If Not ._Name = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' The Tb22 criteria test the person row that the Tb32 inner join reached, so they
                ' also narrow which Tb32 rows remain.
                _StrWhere &= "Tb22.Col136=@Col136"
                _ClsDB._lstParameterName.Add("@Col136")
                _ClsDB._lstParameterValue.Add(._Name)
            End If

            'Family 
            If Not ._Family = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col137=@Col137"
                _ClsDB._lstParameterName.Add("@Col137")
                _ClsDB._lstParameterValue.Add(._Family)
            End If

            'NFather 
            If Not ._NFather = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col138=@Col138"
                _ClsDB._lstParameterName.Add("@Col138")
                _ClsDB._lstParameterValue.Add(._NFather)
            End If

            'Code 
            If Not ._Code = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col135=@Col135"
                _ClsDB._lstParameterName.Add("@Col135")
                _ClsDB._lstParameterValue.Add(._Code)
            End If

            'CMeli 
            If Not ._CMeli = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col139=@Col139"
                _ClsDB._lstParameterName.Add("@Col139")
                _ClsDB._lstParameterValue.Add(._CMeli)
            End If
            'ShMostakhdem 
            If Not ._ShMostakhdem = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col168=@Col168"
                _ClsDB._lstParameterName.Add("@Col168")
                _ClsDB._lstParameterValue.Add(._ShMostakhdem)
            End If
            'ShSh 
            If Not ._ShSh = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col140=@Col140"
                _ClsDB._lstParameterName.Add("@Col140")
                _ClsDB._lstParameterValue.Add(._ShSh)
            End If

            'MSodor
            If Not ._MSodor = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col143=@Col143"
                _ClsDB._lstParameterName.Add("@Col143")
                _ClsDB._lstParameterValue.Add(._MSodor)
            End If
            'DtBorn
            If Not ._DtBorn = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb22.Col142=@Col142"
                _ClsDB._lstParameterName.Add("@Col142")
                _ClsDB._lstParameterValue.Add(._DtBorn)
            End If
            '----------------------------------------------------------------------
            '                          Table of  34
            '----------------------------------------------------------------------
            'SnHokm
            If Not ._SnHokm = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' Tb34 criteria test the inner-joined Tb34 row, so a Tb32 row whose Tb34 match
                ' fails any of them is removed.
                _StrWhere &= "Tb34.Col349=@Col349"
                _ClsDB._lstParameterName.Add("@Col349")
                _ClsDB._lstParameterValue.Add(._SnHokm)
            End If
            'DtSodor
            If Not ._DtSodor = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col333=@Col333"
                _ClsDB._lstParameterName.Add("@Col333")
                _ClsDB._lstParameterValue.Add(._DtSodor)
            End If
            'DtEjra
            If Not ._DtEjra = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col332=@Col332"
                _ClsDB._lstParameterName.Add("@Col332")
                _ClsDB._lstParameterValue.Add(._DtEjra)
            End If
            'Goroh
            If Not ._Goroh = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col334=@Col334"
                _ClsDB._lstParameterName.Add("@Col334")
                _ClsDB._lstParameterValue.Add(._Goroh)
            End If
            'Rotbe
            If Not ._Rotbe = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col335=@Col335"
                _ClsDB._lstParameterName.Add("@Col335")
                _ClsDB._lstParameterValue.Add(._Rotbe)
            End If
            'RASTEH
            If Not ._RASTEH = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col340=@Col340"
                _ClsDB._lstParameterName.Add("@Col340")
                _ClsDB._lstParameterValue.Add(._RASTEH)
            End If
            'Reshte_Madrak
            If Not ._Reshte_Madrak = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col338=@Col338"
                _ClsDB._lstParameterName.Add("@Col338")
                _ClsDB._lstParameterValue.Add(._Reshte_Madrak)
            End If
            'Reshteh_Shoghli
            If Not ._Reshteh_Shoghli = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col341=@Col341"
                _ClsDB._lstParameterName.Add("@Col341")
                _ClsDB._lstParameterValue.Add(._Reshteh_Shoghli)
            End If
            'Madrak
            If Not ._Madrak = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col337=@Col337"
                _ClsDB._lstParameterName.Add("@Col337")
                _ClsDB._lstParameterValue.Add(._Madrak)
            End If
            'Post
            If Not ._Post = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb34.Col336=@Col336"
                _ClsDB._lstParameterName.Add("@Col336")
                _ClsDB._lstParameterValue.Add(._Post)
            End If

            '----------------------------------------------------------------------
            '                          Table of  31
            '----------------------------------------------------------------------

            'ID_TBDBedehiKosor
            If Not ._ID_TbDBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' Tb31 criteria test the unaliased Tb31 join, not the typed aliases. When any of
                ' them is set, only rows whose Tb31 match passes remain, so that left join acts as
                ' an inner join. These parameters are named after the info fields, but each name
                ' still occurs once.
                _StrWhere &= "Tb31.Col294=@ID_TbDBedehiKosor"
                _ClsDB._lstParameterName.Add("@ID_TbDBedehiKosor")
                _ClsDB._lstParameterValue.Add(._ID_TbDBedehiKosor)
            End If
            'DtStart
            If Not ._DtStart = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col296=@DtStart"
                _ClsDB._lstParameterName.Add("@DtStart")
                _ClsDB._lstParameterValue.Add(._DtStart)
            End If
            'DtEnd
            If Not ._DtEnd = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col297=@DtEnd"
                _ClsDB._lstParameterName.Add("@DtEnd")
                _ClsDB._lstParameterValue.Add(._DtEnd)
            End If

            'Sharhe
            If Not ._Sharhe = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col298=@Sharhe"
                _ClsDB._lstParameterName.Add("@Sharhe")
                _ClsDB._lstParameterValue.Add(._Sharhe)
            End If
            'For_TypeBedehi_TbDBedehiKosor
            If Not ._For_TypeBedehi_TbDBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col2287=@For_TypeBedehi_TbDBedehiKosor"
                _ClsDB._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                _ClsDB._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
            End If
            'sal_TbDBedehiKosor
            If Not ._sal_TbDBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col299=@sal_TbDBedehiKosor"
                _ClsDB._lstParameterName.Add("@sal_TbDBedehiKosor")
                _ClsDB._lstParameterValue.Add(._sal_TbDBedehiKosor)
            End If
            'mah_TbDBedehiKosor
            If Not ._mah_TbDBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col300=@mah_TbDBedehiKosor"
                _ClsDB._lstParameterName.Add("@mah_TbDBedehiKosor")
                _ClsDB._lstParameterValue.Add(._mah_TbDBedehiKosor)
            End If
            'roz_TbDBedehiKosor
            If Not ._roz_TbDBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col301=@roz_TbDBedehiKosor"
                _ClsDB._lstParameterName.Add("@roz_TbDBedehiKosor")
                _ClsDB._lstParameterValue.Add(._roz_TbDBedehiKosor)
            End If
            'Type
            If Not ._Type = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                ' _Type filters only the unaliased Tb31 by Col302. The aliased joins are
                ' unaffected and still bring in the columns of their own types.
                _StrWhere &= "Tb31.Col302=@Type"
                _ClsDB._lstParameterName.Add("@Type")
                _ClsDB._lstParameterValue.Add(._Type)
            End If
            'Dt_Register
            If Not ._Dt_Register = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col627=@Dt_Register"
                _ClsDB._lstParameterName.Add("@Dt_Register")
                _ClsDB._lstParameterValue.Add(._Dt_Register)
            End If
            'ID_Log_TbDBedehiKosor
            If Not ._ID_Log_TbDBedehiKosor = 0 Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col303=@ID_Log_TbDBedehiKosor"
                _ClsDB._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                _ClsDB._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
            End If
            'Sn_Govahi
            If Not ._Sn_Govahi = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col530=@Sn_Govahi"
                _ClsDB._lstParameterName.Add("@Sn_Govahi")
                _ClsDB._lstParameterValue.Add(._Sn_Govahi)
            End If
            'Dt_Sodor_Govahi
            If Not ._Dt_Sodor_Govahi = String.Empty Then
                If _flag = True Then
                    _StrWhere &= " and "
                End If
                _flag = True
                _StrWhere &= "Tb31.Col531=@Dt_Sodor_Govahi"
                _ClsDB._lstParameterName.Add("@Dt_Sodor_Govahi")
                _ClsDB._lstParameterValue.Add(._Dt_Sodor_Govahi)
            End If

            '-------------------------------           Edit    -------------------------
            If Not IsNothing(_lst) Then
                ' A Nothing list and an empty list both add no test. The ids are written into the
                ' SQL text as literals instead of parameters, and as Long values they render as
                ' plain digits. Example: {4, 9} after one earlier condition adds " And Tb31.Col295
                ' in ( 4,9)".
                If _lst.Count <> 0 Then
                    If _flag = True Then
                        _StrWhere &= " And "
                    End If
                    _flag = True
                    _StrWhere &= "Tb31.Col295 in ( " & _lst(0)
                    ' The loop starts at index 1 because the first id was already written without
                    ' a leading comma.
                    For i As Integer = 1 To _lst.Count - 1
                        _StrWhere &= "," & _lst(i)
                    Next
                    _StrWhere &= ")"
                End If
            End If

            '-------------------------------           Edit    -------------------------

            'Selection 
            Select Case ._Selection
                ' Selection values other than Logged and NotLogged add no test. Both cases look at
                ' Col303 on the unaliased Tb31.
                Case ClsTbDBedehiKosorView.Selection.Logged
                    If _flag = True Then
                        _StrWhere += " and "
                    End If
                    _flag = True
                    _StrWhere += "Tb31.Col303 Is Not NULL"
                Case ClsTbDBedehiKosorView.Selection.NotLogged
                    If _flag = True Then
                        _StrWhere += " and "
                    End If
                    _flag = True
                    ' Col303 is also NULL when no Tb31 row matched at all, because of the left
                    ' join. NotLogged therefore also returns Tb32 rows that have no Tb31 record.
                    _StrWhere += "Tb31.Col303 Is  NULL"

            End Select

        End With

        ' With no criterion set, no Where clause is appended and every joined row is returned.
        If _flag Then
            _ClsDB._StrSql &= " Where " & _StrWhere
        End If


        ' _ReadData gets a new ClsTbDBedehiKosorView instance and reads the statement and
        ' parameter lists held in _ClsDB. Its return value is passed straight back to the caller.
        Return _ClsDB._ReadData(New ClsTbDBedehiKosorView, ClsGlobal._TypeDataBase.None, "", False)
    End Function

#End Region

End Class
