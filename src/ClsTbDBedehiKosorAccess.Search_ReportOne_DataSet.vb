' Builds and runs one report query over Tb22, which is joined to Tb32, Tb34 and six typed views of
' Tb31, and filters it by whichever fields of an infoTable are set. _Search_ReportOne appends SQL
' text to a ClsDataBase object's _StrSql in a fixed order: select list, then joins, then an
' optional Where clause. Each filter also adds a matching name and value to that object's two
' parameter lists. A local flag records whether any condition has been written yet, so
' conjunctions and the Where keyword appear only when needed. The finished command goes to
' _ReadData_DataSet with the caller's DataSet and DataTable, and its result is returned.
Imports System.Data.SqlServerCe
Imports Janus.Data
Imports Janus.Windows.GridEX.EditControls
Partial Public Class ClsTbDBedehiKosorAccess


#Region "Report"
    ''' <summary>
    ''' Every filter comes from _info. A numeric field left at 0 or a string field left empty
    ''' imposes no condition, so the report can never be narrowed to a value of 0 or to an empty
    ''' string. All fields that are set are ANDed together. objDataSet and objDataTable are only
    ''' handed on to _ReadData_DataSet at the end, and _lst adds an optional id list on Tb32.Col304.
    ''' </summary>
    Public Function _Search_ReportOne(ByRef objDataSet As DataSet, ByRef objDataTable As DataTable, _info As ClsTbDBedehiKosorView.infoTable, Optional ByVal _lst As List(Of Long) = Nothing) As DataSet

        ' objDB carries the SQL text and two parallel lists of parameter names and values. Every
        ' filter below appends to both lists together, so each name stays at the same index as its
        ' value.
        Dim objDB As New ClsDataBase
        ' The column list is whatever ClsTbDBedehiKosorView._GetSqlCommand(1) returns. Distinct
        ' collapses identical result rows, which the six left joins of Tb31 below can repeat when
        ' more than one Tb31 row of a type matches the same Tb32 row.
        objDB._StrSql = " Select Distinct " & ClsTbDBedehiKosorView._GetSqlCommand(1) & " From Tb22"

        ' Inner join: a Tb22 row appears only if some Tb32 row has Col305 equal to its Col170, and
        ' that Tb32 row must also have Col612 equal to enuTb32Col612.Active. The enum value is
        ' written into the SQL text rather than bound as a parameter.
        objDB._StrSql &= " inner  Join Tb32 on "
        objDB._StrSql &= "Tb22.Col170 = "
        objDB._StrSql &= "Tb32.Col305"
        objDB._StrSql &= " and Tb32.Col612=" & enuTb32Col612.Active

        ' Second inner join: Tb32 rows whose Col309 has no matching Tb34.Col364 are dropped, and
        ' their Tb22 rows go with them unless another Tb32 row qualifies.
        objDB._StrSql &= " inner  join Tb34 on "
        objDB._StrSql &= "Tb34.Col364 = "
        objDB._StrSql &= "Tb32.Col309"


        ' Tb31 is joined six times under different aliases, each on Col295 = Tb32.Col304 plus one
        ' value of Col302, so each alias picks up only rows of its own type. Left outer joins keep
        ' the Tb32 row when no Tb31 row of that type exists. That alias's columns are then NULL,
        ' which the Selection filter at the end relies on.
        objDB._StrSql &= " Left Outer join Tb31 as Nezam on "
        objDB._StrSql &= "Nezam.Col295 = "
        objDB._StrSql &= "Tb32.Col304"
        objDB._StrSql &= " And "
        objDB._StrSql &= "Nezam.Col302=" & ClsTbDBedehiKosorView.Type.Nezam

        objDB._StrSql &= " Left Outer join Tb31 as Tahsil on "
        objDB._StrSql &= "Tahsil.Col295 = "
        objDB._StrSql &= "Tb32.Col304"
        objDB._StrSql &= " And "
        objDB._StrSql &= "Tahsil.Col302=" & ClsTbDBedehiKosorView.Type.Tahsil

        objDB._StrSql &= " Left Outer join Tb31 as Nehzat on "
        objDB._StrSql &= "Nehzat.Col295 = "
        objDB._StrSql &= "Tb32.Col304"
        objDB._StrSql &= " And "
        objDB._StrSql &= "Nehzat.Col302=" & ClsTbDBedehiKosorView.Type.Nehzat

        objDB._StrSql &= " Left Outer join Tb31 as Tajmi on "
        objDB._StrSql &= "Tajmi.Col295 = "
        objDB._StrSql &= "Tb32.Col304"
        ' The Tajmi alias accepts either of two types. The parentheses opened here and closed
        ' after the OR are needed. Without them, "Col295 = Col304 And Col302 = Tajmi or Col302 =
        ' Mostamari" would bind as (A and B) or C, which matches every Mostamari row of Tb31
        ' regardless of Col295.
        objDB._StrSql &= " And ( "
        objDB._StrSql &= "Tajmi.Col302=" & ClsTbDBedehiKosorView.Type.Tajmi

        objDB._StrSql &= " or "
        objDB._StrSql &= "Tajmi.Col302=" & ClsTbDBedehiKosorView.Type.Mostamari
        objDB._StrSql &= " ) "


        objDB._StrSql &= " Left Outer join Tb31 as HaghTadris on "
        objDB._StrSql &= "HaghTadris.Col295 = "
        objDB._StrSql &= "Tb32.Col304"
        objDB._StrSql &= " And "
        objDB._StrSql &= "HaghTadris.Col302=" & ClsTbDBedehiKosorView.Type.HaghTadris

        objDB._StrSql &= " Left Outer join Tb31 as Sayer on "
        objDB._StrSql &= "Sayer.Col295 = "
        objDB._StrSql &= "Tb32.Col304"
        objDB._StrSql &= " And "
        objDB._StrSql &= "Sayer.Col302=" & ClsTbDBedehiKosorView.Type.Sayer


        ' _strWhere collects the conditions without the Where keyword. _flag stays False until the
        ' first condition is written. Each later condition checks it to prefix " and ", and after
        ' the With block it decides whether Where is appended at all. Example: with only _mah = 3
        ' and _roz = 12 set, _strWhere becomes "Tb32.Col314=@Col314 and Tb32.Col315=@Col315" with
        ' values 3 and 12.
        Dim _strWhere As String = String.Empty
        Dim _flag As Boolean = False
        With _info
            ' Numeric filters treat 0 as unset. This one tests Tb32.Col309, the same column used
            ' for the Tb34 join, so it also fixes which Tb34 row is joined.
            If Not ._ID_TbHokms = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col309=@Col309"
                objDB._lstParameterName.Add("@Col309")
                objDB._lstParameterValue.Add(._ID_TbHokms)
            End If

            If Not ._ID_TbHBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                ' This filters Tb32.Col304, the same column that links the Tb31 joins and that the
                ' _lst list tests. When both are given they are ANDed, so this id must also be in
                ' the list or no row returns.
                _strWhere &= "Tb32.Col304=@Col304"
                objDB._lstParameterName.Add("@Col304")
                objDB._lstParameterValue.Add(._ID_TbHBedehiKosor)
            End If

            ' _ID_TBPrs tests Tb32.Col305, the column joined to Tb22.Col170, so it limits the
            ' report to the Tb22 rows linked through that value.
            If Not ._ID_TBPrs = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col305=@Col305"
                objDB._lstParameterName.Add("@Col305")
                objDB._lstParameterValue.Add(._ID_TBPrs)
            End If

            If Not ._Mabna = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col310=@Col310"
                objDB._lstParameterName.Add("@Col310")
                objDB._lstParameterValue.Add(._Mabna)
            End If

            ' _mah, _roz and _sal test separate columns and each is ignored at 0, so any
            ' combination of them can be set. Setting only _mah = 3 matches Col314 = 3 whatever
            ' Col315 and Col313 hold.
            If Not ._mah = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col314=@Col314"
                objDB._lstParameterName.Add("@Col314")
                objDB._lstParameterValue.Add(._mah)
            End If

            If Not ._roz = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col315=@Col315"
                objDB._lstParameterName.Add("@Col315")
                objDB._lstParameterValue.Add(._roz)
            End If

            If Not ._sal = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col313=@Col313"
                objDB._lstParameterName.Add("@Col313")
                objDB._lstParameterValue.Add(._sal)
            End If

            ' _ID_Log_TbHBedehiKosor tests Tb32.Col311. It has no bearing on Col303, which the
            ' Selection filter examines on the Tb31 aliases.
            If Not ._ID_Log_TbHBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col311=@Col311"
                objDB._lstParameterName.Add("@Col311")
                objDB._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
            End If

            If Not ._Sahm_Mostakhdem = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col312=@Col312"
                objDB._lstParameterName.Add("@Col312")
                objDB._lstParameterValue.Add(._Sahm_Mostakhdem)
            End If

            If Not ._Type_Bedhi = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col316=@Col316"
                objDB._lstParameterName.Add("@Col316")
                objDB._lstParameterValue.Add(._Type_Bedhi)
            End If

            ' _TedadGhest and _FiGhest test Tb32.Col610 and Col611 separately. Like the other
            ' numeric filters, a 0 in either leaves that column unrestricted.
            If Not ._TedadGhest = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col610=@Col610"
                objDB._lstParameterName.Add("@Col610")
                objDB._lstParameterValue.Add(._TedadGhest)
            End If

            If Not ._FiGhest = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col611=@Col611"
                objDB._lstParameterName.Add("@Col611")
                objDB._lstParameterValue.Add(._FiGhest)
            End If

            ' This adds Tb32.Col612 = @Col612 on top of the join condition, which already requires
            ' Col612 = enuTb32Col612.Active. Both must hold, so any nonzero _Status other than
            ' that Active value yields an empty result, and the Active value itself changes
            ' nothing.
            If Not ._Status = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col612=@Col612"
                objDB._lstParameterName.Add("@Col612")
                objDB._lstParameterValue.Add(._Status)
            End If

            ' String filters use VB's = operator, which treats Nothing as equal to String.Empty,
            ' so a field left Nothing is skipped just like an empty one. Matching is exact
            ' equality, not a pattern match.
            If Not ._Sn_HBedehiKosor = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col306=@Col306"
                objDB._lstParameterName.Add("@Col306")
                objDB._lstParameterValue.Add(._Sn_HBedehiKosor)
            End If

            If Not ._Dt_HBedehiKosor = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col307=@Col307"
                objDB._lstParameterName.Add("@Col307")
                objDB._lstParameterValue.Add(._Dt_HBedehiKosor)
            End If

            If Not ._DtSodor_HBedehiKosor = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb32.Col308=@Col308"
                objDB._lstParameterName.Add("@Col308")
                objDB._lstParameterValue.Add(._DtSodor_HBedehiKosor)
            End If

            ' The person fields from Tb22 follow. Each is an exact match, so a partial value finds
            ' nothing.
            If Not ._Name = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col136=@Col136"
                objDB._lstParameterName.Add("@Col136")
                objDB._lstParameterValue.Add(._Name)
            End If

            If Not ._Family = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col137=@Col137"
                objDB._lstParameterName.Add("@Col137")
                objDB._lstParameterValue.Add(._Family)
            End If

            If Not ._NFather = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col138=@Col138"
                objDB._lstParameterName.Add("@Col138")
                objDB._lstParameterValue.Add(._NFather)
            End If

            If Not ._Code = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col135=@Col135"
                objDB._lstParameterName.Add("@Col135")
                objDB._lstParameterValue.Add(._Code)
            End If

            If Not ._CMeli = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col139=@Col139"
                objDB._lstParameterName.Add("@Col139")
                objDB._lstParameterValue.Add(._CMeli)
            End If

            If Not ._ShMostakhdem = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col168=@Col168"
                objDB._lstParameterName.Add("@Col168")
                objDB._lstParameterValue.Add(._ShMostakhdem)
            End If

            If Not ._ShSh = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col140=@Col140"
                objDB._lstParameterName.Add("@Col140")
                objDB._lstParameterValue.Add(._ShSh)
            End If

            If Not ._MSodor = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col143=@Col143"
                objDB._lstParameterName.Add("@Col143")
                objDB._lstParameterValue.Add(._MSodor)
            End If

            If Not ._DtBorn = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb22.Col142=@Col142"
                objDB._lstParameterName.Add("@Col142")
                objDB._lstParameterValue.Add(._DtBorn)
            End If

            ' The filters from here through the Post field apply to the Tb34 row joined through
            ' Tb32.Col309.
            If Not ._SnHokm = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col349=@Col349"
                objDB._lstParameterName.Add("@Col349")
                objDB._lstParameterValue.Add(._SnHokm)
            End If

            If Not ._DtSodor = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col333=@Col333"
                objDB._lstParameterName.Add("@Col333")
                objDB._lstParameterValue.Add(._DtSodor)
            End If

            If Not ._DtEjra = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col332=@Col332"
                objDB._lstParameterName.Add("@Col332")
                objDB._lstParameterValue.Add(._DtEjra)
            End If

            ' The Tb34 code fields are numeric and are skipped at 0. _Reshte_Madrak, by contrast,
            ' is a string and is skipped when empty.
            If Not ._Goroh = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col334=@Col334"
                objDB._lstParameterName.Add("@Col334")
                objDB._lstParameterValue.Add(._Goroh)
            End If

            If Not ._Rotbe = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col335=@Col335"
                objDB._lstParameterName.Add("@Col335")
                objDB._lstParameterValue.Add(._Rotbe)
            End If

            If Not ._RASTEH = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col340=@Col340"
                objDB._lstParameterName.Add("@Col340")
                objDB._lstParameterValue.Add(._RASTEH)
            End If

            If Not ._Reshte_Madrak = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col338=@Col338"
                objDB._lstParameterName.Add("@Col338")
                objDB._lstParameterValue.Add(._Reshte_Madrak)
            End If

            If Not ._Reshteh_Shoghli = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col341=@Col341"
                objDB._lstParameterName.Add("@Col341")
                objDB._lstParameterValue.Add(._Reshteh_Shoghli)
            End If

            If Not ._Madrak = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col337=@Col337"
                objDB._lstParameterName.Add("@Col337")
                objDB._lstParameterValue.Add(._Madrak)
            End If

            If Not ._Post = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb34.Col336=@Col336"
                objDB._lstParameterName.Add("@Col336")
                objDB._lstParameterValue.Add(._Post)
            End If


            If Not ._ID_TbDBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col294=@ID_TbDBedehiKosor"
                objDB._lstParameterName.Add("@ID_TbDBedehiKosor")
                objDB._lstParameterValue.Add(._ID_TbDBedehiKosor)
            End If

            If Not ._DtStart = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col296=@DtStart"
                objDB._lstParameterName.Add("@DtStart")
                objDB._lstParameterValue.Add(._DtStart)
            End If


            If Not ._DtEnd = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col297=@DtEnd"
                objDB._lstParameterName.Add("@DtEnd")
                objDB._lstParameterValue.Add(._DtEnd)
            End If


            If Not ._Sharhe = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col298=@Sharhe"
                objDB._lstParameterName.Add("@Sharhe")
                objDB._lstParameterValue.Add(._Sharhe)
            End If


            If Not ._For_TypeBedehi_TbDBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col2287=@For_TypeBedehi_TbDBedehiKosor"
                objDB._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                objDB._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
            End If

            If Not ._sal_TbDBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col299=@sal_TbDBedehiKosor"
                objDB._lstParameterName.Add("@sal_TbDBedehiKosor")
                objDB._lstParameterValue.Add(._sal_TbDBedehiKosor)
            End If


            If Not ._mah_TbDBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col300=@mah_TbDBedehiKosor"
                objDB._lstParameterName.Add("@mah_TbDBedehiKosor")
                objDB._lstParameterValue.Add(._mah_TbDBedehiKosor)
            End If


            If Not ._roz_TbDBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col301=@roz_TbDBedehiKosor"
                objDB._lstParameterName.Add("@roz_TbDBedehiKosor")
                objDB._lstParameterValue.Add(._roz_TbDBedehiKosor)
            End If


            If Not ._Type = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col302=@Type"
                objDB._lstParameterName.Add("@Type")
                objDB._lstParameterValue.Add(._Type)
            End If


            If Not ._Dt_Register = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col627=@Dt_Register"
                objDB._lstParameterName.Add("@Dt_Register")
                objDB._lstParameterValue.Add(._Dt_Register)
            End If

            If Not ._ID_Log_TbDBedehiKosor = 0 Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col303=@ID_Log_TbDBedehiKosor"
                objDB._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                objDB._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
            End If

            If Not ._Sn_Govahi = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col530=@Sn_Govahi"
                objDB._lstParameterName.Add("@Sn_Govahi")
                objDB._lstParameterValue.Add(._Sn_Govahi)
            End If


            If Not ._Dt_Sodor_Govahi = String.Empty Then
                If _flag Then
                    _strWhere &= " and "
                End If
                _flag = True

                _strWhere &= "Tb31.Col531=@Dt_Sodor_Govahi"
                objDB._lstParameterName.Add("@Dt_Sodor_Govahi")
                objDB._lstParameterValue.Add(._Dt_Sodor_Govahi)
            End If
            ' A Nothing or empty list adds no condition, so it does not restrict the report. The
            ' ids are written straight into the SQL text rather than as parameters; since the list
            ' holds Long values, only digits and minus signs can appear. Example: a list of 5 and
            ' 9 gives "Tb32.Col304 in ( 5,9)". A very long list makes the statement text
            ' correspondingly long.
            If Not IsNothing(_lst) Then
                If Not _lst.Count = 0 Then
                    If _flag Then
                        _strWhere &= " And "
                    End If
                    _flag = True

                    ' The first id opens the list and each further id is prefixed with a comma, so
                    ' no trailing comma is left. An empty list never reaches this point, because
                    ' the Count check above stops it before an empty "( )" could be written.
                    _strWhere &= "Tb32.Col304 in ( " & _lst(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _strWhere &= "," & _lst(i)
                    Next
                    _strWhere &= ")"
                End If
            End If

            ' _Selection decides on the six Tb31 aliases together. COALESCE returns the first
            ' non-NULL Col303 among them. Logged keeps rows where at least one joined Tb31 row has
            ' Col303 set, and NotLogged keeps rows where none does, including rows with no Tb31
            ' match at all. Example: a Tb32 row matched only by a Tahsil row with Col303 = 7 gives
            ' 7, so it counts as Logged. Any other _Selection value adds no condition.
            Select Case ._Selection
                Case ClsTbDBedehiKosorView.Selection.Logged
                    If _flag Then _strWhere &= " and "
                    _flag = True

                    _strWhere &= "COALESCE(Nezam.Col303, Tahsil.Col303, Nehzat.Col303, Tajmi.Col303, HaghTadris.Col303, Sayer.Col303) Is Not NULL"
                Case ClsTbDBedehiKosorView.Selection.NotLogged
                    If _flag Then _strWhere &= " and "
                    _flag = True

                    _strWhere &= "COALESCE(Nezam.Col303, Tahsil.Col303, Nehzat.Col303, Tajmi.Col303, HaghTadris.Col303, Sayer.Col303) Is  NULL"
            End Select
        End With

        ' With no condition set, no Where clause is written and the query returns every row the
        ' joins produce.
        If _flag Then
            objDB._StrSql &= " Where " & _strWhere
        End If
        ' The built text and parameter lists stay inside objDB. This call receives the caller's
        ' objDataSet and objDataTable by reference, together with ClsGlobal._TypeDataBase.None, an
        ' empty string and False, and its return value is passed straight back.
        Return objDB._ReadData_DataSet(objDataSet, objDataTable, ClsGlobal._TypeDataBase.None, "", False)
    End Function

#End Region

End Class
