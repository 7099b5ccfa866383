' Builds one large T-SQL query over table Tb37 and reads its rows into a new HokmRowKeshvarisView,
' optionally limited to one person through _info._EmpID. The query is the UNION of three blocks,
' each tagged by a literal Goroh_Past column. Block 3 holds each person's latest row whose Col1063
' is not 1, joined to the row just before it. Block 1 puts the latest Col1063 = 74 row and the
' latest Col1063 = 75 row side by side. Block 2 holds the latest Col1063 = 211 row. The whole
' query is written twice, once wrapping comparisons in DecryptByPassPhrase with ClsDataBase._Keys
' and once on the stored columns, and the column lists supplied by the helper classes must line up
' across the UNION branches.
Imports System.Data.SqlClient


Partial Public Class HokmRowKeshvarisAccess

    ''' <summary>
    ''' Only _info._EmpID is read from _info. A value of 0 means all persons, and any other value
    ''' adds an equality filter on Col381 to the subqueries. Leaving _Var_TypeDataBase at None lets
    ''' the current database decide which form of the query is built, and any other value forces the
    ''' plain-column form.
    ''' </summary>
    Public Function _SearchView_From_InputReceiveTable(ByVal _info As HokmRowKeshvarisView.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None) As HokmRowKeshvarisView

        ' A fresh ClsDataBase carries the SQL text in _StrSql. Every step appends to it, so each
        ' piece must keep its own leading or trailing spaces, or keywords run together.
        Dim _db As New ClsDataBase
        ' The decrypting form is used only when no type was passed and ClsGlobal._Current_DataBase
        ' is Network or Local_SqlExperss. Every other combination falls to the Else branch,
        ' including an explicit Network argument. VB And/Or evaluate both sides here, which is
        ' harmless because they only compare enum values.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' Block 3 (Goroh_Past = 3): its columns come from _GetSqlCommand(_LastHokm) and are
            ' read from the derived tables Tb37_Main and Tb37_other built below.
            _db._StrSql += " Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._LastHokm)
            ' The group number is emitted as a literal column so the three UNION blocks can be
            ' told apart in the result. Every block adds it last, after its own column list.
            _db._StrSql += "," & 3 & " as Goroh_Past"
            _db._StrSql += " From "
            _db._StrSql += " ( Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._None) & " from "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            ' Keeps, for the outer row's person, only the row whose Col606 equals the largest
            ' Col606 among that person's rows with Col1063 other than 1. The inner Tab subquery is
            ' tied to the outer Tb37 by the Col381 match below.
            _db._StrSql += "Tb37.Col606 = (  select max("
            _db._StrSql += "Serial)  From  ("
            _db._StrSql += "  Select max(Col606) as Serial from Tb37 as Tab Where "
            ' Col1063 is decrypted and cast to varchar. SQL Server then converts that text to int
            ' to compare it with the numeric literal, so a decrypted value that is not numeric
            ' raises a conversion error.
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tab.Col1063"
            _db._StrSql += "))<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += "Tb37.Col381"
            _db._StrSql += " = Tab.Col381"
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tab.Col381"
                _db._StrSql += "))= " & _info._EmpID & ""
            End If
            ' Both halves of this UNION carry the same conditions, so UNION collapses them to one
            ' value and the outer MAX returns what a single MAX would.
            _db._StrSql += "  union "
            _db._StrSql += " Select max(Col606) as Serial from Tb37 as Tab Where "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tab.Col1063"
            _db._StrSql += "))<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += "Tb37.Col381"
            _db._StrSql += " = Tab.Col381"
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tab.Col381"
                _db._StrSql += ")) = " & _info._EmpID & ""
            End If
            ' Closes the derived table of maxima and the scalar subquery that Tb37.Col606 is
            ' compared against.
            _db._StrSql += " ) as tab ) "
            ' With a person filter, the outer row is also restricted directly, not only through
            ' the correlated subquery.
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col381)) = " & _info._EmpID & ""
            End If
            _db._StrSql += " and "
            _db._StrSql += " ( "
            ' A row passes this OR group if its Col378 reaches a bound taken from
            ' ClsGlobal._Date_Max with its last four digits dropped (e.g. 123456789012 / 10000
            ' floors to 12345678), or if its Col1063 is 2, 29 or 206.
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col378))>=" & Math.Floor(ClsGlobal._Date_Max / 10000) & ""
            _db._StrSql += " or "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1063"
            _db._StrSql += "))=" & 2 & ""
            _db._StrSql += " or "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1063"
            _db._StrSql += "))=" & 29 & ""
            _db._StrSql += " or "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1063"
            _db._StrSql += "))=" & 206 & ""
            _db._StrSql += " ) "
            _db._StrSql += " and "
            ' Outside the OR group, Col378 must also be at least the fixed literal 13880101 and
            ' Col1063 must not be 1, so rows with Col1063 = 1 never reach block 3.
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col378))>=13880101"
            _db._StrSql += " and "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1063"
            _db._StrSql += "))<>" & 1 & ""
            ' Tb37_Main is the person's latest non-1 row, kept only if it also passes the date and
            ' code tests above.
            _db._StrSql += ") as Tb37_Main"
            ' The left outer join keeps every Tb37_Main row. A person with no earlier row gets
            ' NULL in all Tb37_other columns.
            _db._StrSql += " Left outer join "
            _db._StrSql += " ( Select "
            _db._StrSql += "ID_TbPrs"
            _db._StrSql += ",Serial"
            _db._StrSql += ",EventCode"
            _db._StrSql += ",DtSodor"
            _db._StrSql += ",DtEjra"
            _db._StrSql += ",NoSodor"
            _db._StrSql += ",Madrak"
            _db._StrSql += ",ReshteMadrak"
            _db._StrSql += " From "
            _db._StrSql += " ( Select "
            ' The inner union lists eight decoded fields per row, aliased by
            ' _GetString_DecryptByPassPhrase, so the outer select above can name them ID_TbPrs,
            ' Serial, EventCode and so on.
            _db._StrSql += ClsGlobal._GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col606", "Serial", ClsGlobal._TypeItem._Select_Hedear)
            ' Status
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1063", "EventCode", ClsGlobal._TypeItem._Select_Hedear)
            ' date
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1069", "DtSodor", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col378", "DtEjra", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1070", "NoSodor", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1073", "Madrak", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1074", "ReshteMadrak", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += " from "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "

            ' When a person filter is present it is written first and followed by " and ", so the
            ' Col1063 test that always follows is joined to it correctly.
            If _info._EmpID <> 0 Then
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381"
                _db._StrSql += "))=" & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1063"
            _db._StrSql += "))<>" & 1 & ""
            ' The second UNION half has no Col1063 condition. Together the halves therefore return
            ' all of the person's rows, including those with Col1063 = 1, and UNION drops exact
            ' duplicate rows.
            _db._StrSql += "  union "
            _db._StrSql += "  Select "

            _db._StrSql += ClsGlobal._GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col606", "Serial", ClsGlobal._TypeItem._Select_Hedear)
            ' Status
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1063", "EventCode", ClsGlobal._TypeItem._Select_Hedear)
            ' date
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1069", "DtSodor", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col378", "DtEjra", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1070", "NoSodor", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1073", "Madrak", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += "," & ClsGlobal._GetString_DecryptByPassPhrase("Col1074", "ReshteMadrak", ClsGlobal._TypeItem._Select_Hedear)
            _db._StrSql += " from "
            _db._StrSql += "Tb37"
            ' This half needs a WHERE only when filtering by person, since it has no other
            ' condition.
            If _info._EmpID <> 0 Then
                _db._StrSql += " where "
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381"
                _db._StrSql += "))=" & _info._EmpID & ""
            End If
            ' The union result is named tab, and the WHERE that follows keeps only its row whose
            ' Serial is the person's earlier serial.
            _db._StrSql += "  ) as tab where "

            ' Picks, per person, the largest serial below the latest non-1 serial, which is the
            ' row just before the one chosen for Tb37_Main. Example: serials 10 (Col1063 5), 11
            ' (Col1063 1) and 12 (Col1063 7) give Tb37_Main = 12 and Tb37_other = 11, because the
            ' earlier row is not filtered on Col1063.
            _db._StrSql += " tab.Serial = (  select max("
            ' Serial is decrypted and cast to bigint before MAX, so serials are compared as
            ' numbers rather than as text.
            _db._StrSql += " convert(bigint,convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Serial))))"
            _db._StrSql += "  From "
            _db._StrSql += " ( "
            _db._StrSql += " select Col381 as ID_TbPrs"
            _db._StrSql += ",Col606 as Serial"
            _db._StrSql += " from Tb37 as tab1 "
            ' The strict less-than against the person's latest non-1 serial excludes that latest
            ' row itself.
            _db._StrSql += " where tab1.Col606 < ( "
            _db._StrSql += " select MAX( tab2.Serial) from "
            _db._StrSql += "(  Select max(Col606) as Serial from Tb37  Where "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1063"
            _db._StrSql += "))<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += "Col381"
            _db._StrSql += " = Tab1.Col381"
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) = " & _info._EmpID & ""
            End If
            _db._StrSql += "  union "
            _db._StrSql += " Select max(Col606) as Serial from Tb37  Where "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1063"
            _db._StrSql += "))<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381"
            _db._StrSql += ")) = Tab1.Col381"
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381))= " & _info._EmpID & ""
            End If
            _db._StrSql += " ) as tab2 "
            _db._StrSql += " ) "
            _db._StrSql += " ) as Tb_Step_Before_Max "
            ' Grouping by person makes MAX return one earlier serial per person.
            _db._StrSql += " group by ID_TbPrs"
            ' The HAVING clause compares with the outer tab.ID_TbPrs, which correlates the
            ' subquery so MAX runs over the current person's candidates only. A person with no
            ' earlier row produces no group, the equality fails, and no Tb37_other row exists for
            ' them.
            _db._StrSql += " having Tb_Step_Before_Max.ID_TbPrs = tab.ID_TbPrs"
            _db._StrSql += " ) "
            _db._StrSql += ") as Tb37_other"
            ' Tb37_Main and Tb37_other are joined on the person id that both derived tables
            ' expose.
            _db._StrSql += " on "
            _db._StrSql += "Tb37_main.ID_TbPrs"
            _db._StrSql += " = "
            _db._StrSql += "Tb37_other.ID_TbPrs"

            ' UNION needs each block to return the same number of columns with compatible types,
            ' and it also removes rows that are identical across blocks.
            _db._StrSql += " union "

            ' Block 1 (Goroh_Past = 1) pairs each person's latest Col1063 = 74 row with their
            ' latest Col1063 = 75 row.
            _db._StrSql += " Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._First)
            _db._StrSql += "," & 1 & " as Goroh_Past"
            _db._StrSql += " From "
            ' The encrypted form asks ClsTbInputHeaderAllHokmData._GetSqlCommand for its
            ' DecryptByPassPhrase column list. Both derived tables of this block use that same
            ' list, so their columns match.
            _db._StrSql += " ( Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col381"
                _db._StrSql += ")) = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063"
            _db._StrSql += ")) = " & 74 & ""
            _db._StrSql += " and "
            ' Col606 must equal the largest Col606 among the same person's rows with the same
            ' code, which leaves one latest row per person and code.
            _db._StrSql += "Col606 = "
            _db._StrSql += " ( Select  max(Col606 ) From "
            _db._StrSql += "Tb37 As Tb37_1"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37_1.Col381"
                _db._StrSql += "))= " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37_1.Col1063"
            _db._StrSql += ")) = " & 74 & ""
            _db._StrSql += " and Tb37_1.Col381"
            _db._StrSql += " = Tb37.Col381 ) "
            ' "Tb37" & 74 concatenates to the alias Tb3774, and later to Tb3775. The ON clause
            ' builds the same strings, so changing a code number means changing the alias and its
            ' join together.
            _db._StrSql += " ) AS Tb37" & 74
            ' The full outer join keeps persons who have only a 74 row or only a 75 row, with
            ' NULLs on the missing side.
            _db._StrSql += " Full Outer join "
            _db._StrSql += " ( Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col381"
                _db._StrSql += " ))= " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063"
            ' The right side uses the same latest-per-person pattern as the left, with code 75.
            _db._StrSql += ")) = " & 75 & ""
            _db._StrSql += " and "
            _db._StrSql += "Col606 = "
            _db._StrSql += " ( Select  max(Col606 ) From "
            _db._StrSql += "Tb37 As Tb37_1"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37_1.Col381"
                _db._StrSql += "))= " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37_1.Col1063"
            _db._StrSql += ")) = " & 75 & ""
            _db._StrSql += " and Tb37_1.Col381"
            _db._StrSql += " = Tb37.Col381 ) "
            _db._StrSql += " ) AS Tb37" & 75
            ' The ON clause matches the two sides on ID_TbPrs, which the column list must
            ' therefore provide.
            _db._StrSql += " on "
            _db._StrSql += "Tb37" & 75 & ".ID_TbPrs"
            _db._StrSql += " = "
            _db._StrSql += "Tb37" & 74 & ".ID_TbPrs"
            _db._StrSql += " Union "

            ' Block 2 (Goroh_Past = 2) reads Tb37 directly, with no derived table, for each
            ' person's latest row with Col1063 = 211, using the _Change column list.
            _db._StrSql += "  Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._Change)
            _db._StrSql += "," & 2 & " as Goroh_Past"
            _db._StrSql += " From "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col381"
                _db._StrSql += "))= " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063"
            _db._StrSql += "))= " & 211 & ""
            _db._StrSql += " and "
            ' This uses the same latest-per-person-and-code pattern as block 1, correlated on
            ' Col381 and restricted to code 211.
            _db._StrSql += "Col606 = "
            _db._StrSql += " ( Select  max(Col606 ) From "
            _db._StrSql += "Tb37 As Tb37_1"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37_1.Col381"
                _db._StrSql += "))= " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += " convert(varchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37_1.Col1063"
            _db._StrSql += "))= " & 211 & ""
            _db._StrSql += " and Tb37_1.Col381"
            _db._StrSql += " = Tb37.Col381 ) "

        Else
            ' The plain form repeats the same three blocks and joins without DecryptByPassPhrase,
            ' comparing Col381, Col606, Col1063 and Col378 as stored.
            _db._StrSql += " Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._LastHokm)
            _db._StrSql += "," & 3 & " as Goroh_Past"
            _db._StrSql += " From "
            _db._StrSql += " ( Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._None) & " from "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            _db._StrSql += "Tb37.Col606 = (  select max("
            _db._StrSql += "Serial)  From  ("
            _db._StrSql += "  Select max(Col606) as Serial from Tb37 as Tab Where "
            _db._StrSql += "Tab.Col1063"
            _db._StrSql += "<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += "Tb37.Col381"
            _db._StrSql += " = Tab.Col381"
            ' The person filter goes on Tab here, and the outer Tb37 is restricted again after
            ' this subquery closes.
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += "Tab.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
            End If
            ' As in the encrypted form, both halves are identical, so the UNION yields a single
            ' maximum.
            _db._StrSql += "  union "
            _db._StrSql += " Select max(Col606) as Serial from Tb37 as Tab Where "
            _db._StrSql += "Tab.Col1063"
            _db._StrSql += "<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += "Tb37.Col381"
            _db._StrSql += " = Tab.Col381"
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += "Tab.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
            End If
            _db._StrSql += " ) as tab ) "
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += "Tb37.Col381 = " & _info._EmpID & ""
            End If
            _db._StrSql += " and "
            _db._StrSql += " ( "
            ' This is the same OR group as the encrypted form: Col378 at least _Date_Max without
            ' its last four digits, or Col1063 equal to 2, 29 or 206.
            _db._StrSql += "Col378>=" & Math.Floor(ClsGlobal._Date_Max / 10000) & ""
            _db._StrSql += " or "
            _db._StrSql += "Col1063"
            _db._StrSql += "=" & 2 & ""
            _db._StrSql += " or "
            _db._StrSql += "Col1063"
            _db._StrSql += "=" & 29 & ""
            _db._StrSql += " or "
            _db._StrSql += "Col1063"
            _db._StrSql += "=" & 206 & ""
            _db._StrSql += " ) "
            _db._StrSql += " and "
            ' This fixed lower bound on Col378 and the exclusion of Col1063 = 1 apply to every
            ' row, as in the encrypted form.
            _db._StrSql += "Col378>=13880101"
            _db._StrSql += " and "
            _db._StrSql += "Col1063"
            _db._StrSql += "<>" & 1 & ""
            _db._StrSql += ") as Tb37_Main"
            ' The left outer join again keeps persons without an earlier row, with NULL columns on
            ' the right.
            _db._StrSql += " Left outer join "
            _db._StrSql += " ( Select "
            _db._StrSql += "ID_TbPrs"
            _db._StrSql += ",Serial"
            _db._StrSql += ",EventCode"
            _db._StrSql += ",DtSodor"
            _db._StrSql += ",DtEjra"
            _db._StrSql += ",NoSodor"
            _db._StrSql += ",Madrak"
            _db._StrSql += ",ReshteMadrak"
            _db._StrSql += " From "
            _db._StrSql += " ( Select "
            ' Plain aliases take the place of the _GetString_DecryptByPassPhrase calls, so
            ' Tb37_other exposes the same names in both forms.
            _db._StrSql += "Col381 as ID_TbPrs"
            _db._StrSql += ",Col606 as Serial"
            ' Status
            _db._StrSql += ",Col1063 as EventCode"
            ' date
            _db._StrSql += ",Col1069 as DtSodor"
            _db._StrSql += ",Col378 as DtEjra"
            _db._StrSql += ",Col1070 as NoSodor"
            _db._StrSql += ",Col1073 as Madrak"
            _db._StrSql += ",Col1074 as ReshteMadrak"
            _db._StrSql += " from "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "

            If _info._EmpID <> 0 Then
                _db._StrSql += "Col381"
                _db._StrSql += " = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += "Col1063"
            _db._StrSql += "<>" & 1 & ""
            ' The second half again drops the Col1063 filter, so earlier rows of any code can be
            ' chosen as the previous row.
            _db._StrSql += "  union "
            _db._StrSql += "  Select "

            _db._StrSql += "Col381 as ID_TbPrs"
            _db._StrSql += ",Col606 as Serial"
            ' Status
            _db._StrSql += ",Col1063 as EventCode"
            ' date
            _db._StrSql += ",Col1069 as DtSodor"
            _db._StrSql += ",Col378 as DtEjra"
            _db._StrSql += ",Col1070 as NoSodor"
            _db._StrSql += ",Col1073 as Madrak"
            _db._StrSql += ",Col1074 as ReshteMadrak"
            _db._StrSql += " from "
            _db._StrSql += "Tb37"
            ' WHERE is added only with a person filter, because this half has no other condition.
            If _info._EmpID <> 0 Then
                _db._StrSql += " where "
                _db._StrSql += "Col381"
                _db._StrSql += " = " & _info._EmpID & ""
            End If
            _db._StrSql += "  ) as tab where "

            ' Serial is taken as stored here, without the bigint conversion used in the encrypted
            ' form.
            _db._StrSql += " tab.Serial = (  select max("
            _db._StrSql += "Serial)"
            _db._StrSql += "  From "
            _db._StrSql += " ( "
            _db._StrSql += " select Col381 as ID_TbPrs"
            _db._StrSql += ",Col606 as Serial"
            _db._StrSql += " from Tb37 as tab1 "
            ' The strict less-than excludes the person's latest non-1 row, leaving only earlier
            ' serials.
            _db._StrSql += " where tab1.Col606 < ( "
            _db._StrSql += " select MAX( tab2.Serial) from "
            _db._StrSql += "(  Select max(Col606) as Serial from Tb37  Where "
            _db._StrSql += "Col1063"
            _db._StrSql += "<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += "Col381"
            _db._StrSql += " = Tab1.Col381"
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += "Col381 = " & _info._EmpID & ""
            End If
            _db._StrSql += "  union "
            _db._StrSql += " Select max(Col606) as Serial from Tb37  Where "
            _db._StrSql += "Col1063"
            _db._StrSql += "<>" & 1 & ""
            _db._StrSql += " and "
            _db._StrSql += "Col381"
            _db._StrSql += " = Tab1.Col381"
            If _info._EmpID <> 0 Then
                _db._StrSql += " and "
                _db._StrSql += "Col381 = " & _info._EmpID & ""
            End If
            _db._StrSql += " ) as tab2 "
            _db._StrSql += " ) "
            _db._StrSql += " ) as Tb_Step_Before_Max "
            ' This uses the same GROUP BY/HAVING correlation to the outer tab as the encrypted
            ' form, one earlier serial per person.
            _db._StrSql += " group by ID_TbPrs"
            _db._StrSql += " having Tb_Step_Before_Max.ID_TbPrs = tab.ID_TbPrs"
            _db._StrSql += " ) "
            _db._StrSql += ") as Tb37_other"
            _db._StrSql += " on "
            _db._StrSql += "Tb37_main.ID_TbPrs"
            _db._StrSql += " = "
            _db._StrSql += "Tb37_other.ID_TbPrs"

            ' The blocks are joined by UNION, which requires matching column counts and removes
            ' duplicate rows.
            _db._StrSql += " union "

            _db._StrSql += " Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._First)
            _db._StrSql += "," & 1 & " as Goroh_Past"
            _db._StrSql += " From "
            ' The plain form of block 1 uses the _Select_Source_By_Caption column list from
            ' ClsTbInputHeaderAllHokmData for both of its sides.
            _db._StrSql += " ( Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += "Tb37.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += "Tb37.Col1063"
            _db._StrSql += " = " & 74 & ""
            _db._StrSql += " and "
            _db._StrSql += "Col606 = "
            _db._StrSql += " ( Select  max(Col606 ) From "
            _db._StrSql += "Tb37 As Tb37_1"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += "Tb37_1.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += "Tb37_1.Col1063"
            _db._StrSql += " = " & 74 & ""
            _db._StrSql += " and Tb37_1.Col381"
            _db._StrSql += " = Tb37.Col381 ) "
            ' The alias becomes Tb3774, matching the string built for the ON clause below.
            _db._StrSql += " ) AS Tb37" & 74
            _db._StrSql += " Full Outer join "
            _db._StrSql += " ( Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += "Tb37.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += "Tb37.Col1063"
            _db._StrSql += " = " & 75 & ""
            _db._StrSql += " and "
            _db._StrSql += "Col606 = "
            _db._StrSql += " ( Select  max(Col606 ) From "
            _db._StrSql += "Tb37 As Tb37_1"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += "Tb37_1.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += "Tb37_1.Col1063"
            _db._StrSql += " = " & 75 & ""
            _db._StrSql += " and Tb37_1.Col381"
            _db._StrSql += " = Tb37.Col381 ) "
            ' The alias becomes Tb3775. The full outer join keeps persons who have only one of the
            ' two codes.
            _db._StrSql += " ) AS Tb37" & 75
            _db._StrSql += " on "
            _db._StrSql += "Tb37" & 75 & ".ID_TbPrs"
            _db._StrSql += " = "
            _db._StrSql += "Tb37" & 74 & ".ID_TbPrs"
            _db._StrSql += " Union "

            ' Block 2 in plain form: each person's latest row with Col1063 = 211, tagged
            ' Goroh_Past = 2.
            _db._StrSql += "  Select " & ClsTbInputHeaderAllHokmView._GetSqlCommand(ClsTbInputHeaderAllHokmView._Selection._Change)
            _db._StrSql += "," & 2 & " as Goroh_Past"
            _db._StrSql += " From "
            _db._StrSql += "Tb37"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += "Tb37.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += "Tb37.Col1063"
            _db._StrSql += " = " & 211 & ""
            _db._StrSql += " and "
            _db._StrSql += "Col606 = "
            _db._StrSql += " ( Select  max(Col606 ) From "
            _db._StrSql += "Tb37 As Tb37_1"
            _db._StrSql += " where "
            If _info._EmpID <> 0 Then
                _db._StrSql += "Tb37_1.Col381"
                _db._StrSql += " = " & _info._EmpID & ""
                _db._StrSql += " and "
            End If
            _db._StrSql += "Tb37_1.Col1063"
            _db._StrSql += " = " & 211 & ""
            _db._StrSql += " and Tb37_1.Col381"
            _db._StrSql += " = Tb37.Col381 ) "

        End If

        ' Passes the built text to _ReadData, which fills a new HokmRowKeshvarisView. It is given
        ' ClsGlobal._Current_DataBase, not _Var_TypeDataBase, so an explicit argument changes only
        ' which SQL text is built.
        Return _db._ReadData(New HokmRowKeshvarisView, ClsGlobal._Current_DataBase)


    End Function

End Class
