' Prepares two tables for display: a table of records (objClstbH580Data) and a table of per-year
' rows (objClstbH580HokmView) linked to it through ID_TbH580. The first pass walks each record,
' fills its date columns from dtEjra according to Type_TbH580, and pads its linked rows through a
' filtered DataView so that every record ends up with at least twelve rows numbered by Sal. The
' second pass walks every row of the second table, including that padding, folds some amounts
' together for 1401 rows, turns numeric codes into display strings and reapplies the visibility
' flags. The passes must run in this order, and a failure on one row is shown in a message box and
' the loop moves on.
Imports System.Data.Common
Imports misarel.ClsValue
Imports misarel.ClsTable
Imports misarel.ClsGlobal

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on both tables in place and returns nothing; rows are added to objClstbH580HokmView,
    ''' never removed, and its column values are overwritten with display text.
    ''' </summary>
    Public Sub _Intialize_One(ByRef objClstbH580Data As ClsTbH580View, ByRef objClstbH580HokmView As ClstbH580HokmView)

        ' The Try sits inside the loop, so an exception on one record skips only the rest of that
        ' record's work.
        For i As Integer = 0 To objClstbH580Data.Rows.Count - 1
            Try

                ' A DBNull Type_TbH580 skips only the date filling; the padding below still runs
                ' for that record.
                If Not ((IsDBNull(objClstbH580Data.Rows(i).Item("Type_TbH580")))) Then
                    Select Case objClstbH580Data.Rows(i).Item("Type_TbH580")
                        Case _TypeBazneshastegi._Bazneshastegi
                            objClstbH580Data.Rows(i).Item("dtBazneshastegi") = objClstbH580Data.Rows(i).Item("dtEjra")
                            objClstbH580Data.Rows(i).Item("DtBargharari") = objClstbH580Data.Rows(i).Item("dtEjra")

                        ' A record of this type gets DtBargharari one day after dtEjra rather than
                        ' equal to it.
                        Case _TypeBazneshastegi._Fot
                            objClstbH580Data.Rows(i).Item("DtFot") = objClstbH580Data.Rows(i).Item("dtEjra")
                            Dim _PersianCalendar As New System.Globalization.PersianCalendar
                            Dim _New_Date As Date
                            ' dtEjra is split on _Dt_Seplator into year, month and day, in that
                            ' order, and read as a Persian calendar date; a missing part throws
                            ' and is caught below. For example, year 1400, month 1, day 31 becomes
                            ' 1400/2/1 after the added day, because the first Persian month has 31
                            ' days.
                            _New_Date = _PersianCalendar.ToDateTime(CStr(objClstbH580Data.Rows(i).Item("dtEjra")).Split(_Dt_Seplator)(0), CStr(objClstbH580Data.Rows(i).Item("dtEjra")).Split(_Dt_Seplator)(1), CStr(objClstbH580Data.Rows(i).Item("dtEjra")).Split(_Dt_Seplator)(2), 11, 0, 0, 0)
                            _New_Date = DateAdd(DateInterval.Day, 1, _New_Date)
                            objClstbH580Data.Rows(i).Item("DtBargharari") = _Set_String_PersianDate(_New_Date)

                        ' For this type DtFot is not taken from this record but looked up from a
                        ' separate record of the other type with status _New for the same
                        ' ID_TbPrs.
                        Case _TypeBazneshastegi._Change
                            Dim infoTbh580_Fot As ClsTbH580Data.InfoTable
                            infoTbh580_Fot = New ClsTbH580Data.InfoTable
                            infoTbh580_Fot._Type_TbH580 = _TypeBazneshastegi._Fot
                            infoTbh580_Fot._Status_TbH580 = _StateHokm._New
                            infoTbh580_Fot._ID_TbPrs = objClstbH580Data.Rows(i).Item("ID_TbPrs")


                            Dim _objTbH580Access As New ClsTbH580Access
                            Dim objClsTbH580FotData As ClsTbH580Data
                            objClsTbH580FotData = _objTbH580Access._Search(infoTbh580_Fot, Nothing, _TypeDataBase.None, "")
                            ' Only exactly one match is used; zero or several matches leave DtFot
                            ' as it was, while DtBargharari is still set.
                            If objClsTbH580FotData.Rows.Count = 1 Then
                                objClstbH580Data.Rows(i).Item("DtFot") = objClsTbH580FotData.Rows(0).Item("dtEjra")
                            End If
                            objClstbH580Data.Rows(i).Item("DtBargharari") = objClstbH580Data.Rows(i).Item("dtEjra")
                    End Select
                End If

                ' A DataView reflects its table live, so rows added below that carry this
                ' ID_TbH580 join the view and raise its Count.
                Dim _objClstbH580Data As New DataView
                _objClstbH580Data.Table = objClstbH580HokmView
                _objClstbH580Data.RowFilter = "ID_TbH580=" & objClstbH580Data.Rows(i).Item("ID_TbH580")
                Dim _Rotbeh As Integer = 0
                Dim _Rank As Integer = 0

                Dim _NewRow As DataRow
                ' The loop bounds are fixed when the loop starts: with 3 existing rows it runs for
                ' _Year 3 to 11, adding 9 rows so that Sal covers 3 to 11 after the existing ones;
                ' with 12 or more rows nothing is added.
                For _Year As Integer = _objClstbH580Data.Count To 11
                    _NewRow = objClstbH580HokmView.NewRow
                    _NewRow("ID_TbH580") = objClstbH580Data.Rows(i).Item("ID_TbH580")

                    If _Form5802_Hoghogh = _Visible.Show Then
                        _NewRow("Hogh_TbH580") = objClstbH580Data.Rows(i).Item("Hogh_TbH580")
                    Else
                        _NewRow("Hogh_TbH580") = String.Empty
                    End If

                    ' DBNull and empty string both become 0, so later code sees a value in these
                    ' columns on padding rows.
                    If IsDBNull(objClstbH580Data.Rows(i).Item("TypeSandoughBazneshastegi")) Then
                        _NewRow("TypeSandoughBazneshastegi") = 0
                    Else
                        _NewRow("TypeSandoughBazneshastegi") = IIf(objClstbH580Data.Rows(i).Item("TypeSandoughBazneshastegi") = "", 0, objClstbH580Data.Rows(i).Item("TypeSandoughBazneshastegi"))
                    End If
                    If IsDBNull(objClstbH580Data.Rows(i).Item("Isar")) Then
                        _NewRow("Isar") = 0
                    Else
                        _NewRow("Isar") = IIf(objClstbH580Data.Rows(i).Item("Isar") = "", 0, objClstbH580Data.Rows(i).Item("Isar"))
                    End If

                    ' On the first iteration _Year equals the number of rows the record already
                    ' had. When there are some, the last of them supplies RotbeShoghli and Rank,
                    ' which are written to every earlier row and carried into the padding rows.
                    ' With no existing rows the test fails and both stay 0.
                    If _Year = _objClstbH580Data.Count And _Year > 0 Then
                        If Not IsDBNull(_objClstbH580Data.Item(_Year - 1).Item("RotbeShoghli")) Then
                            _Rotbeh = _objClstbH580Data.Item(_Year - 1).Item("RotbeShoghli")
                            ' A DBNull Rank is read as 0, but a DBNull RotbeShoghli skips this
                            ' whole block.
                            _Rank = IIf(IsDBNull(_objClstbH580Data.Item(_Year - 1).Item("Rank")), 0, _objClstbH580Data.Item(_Year - 1).Item("Rank"))
                            For k As Integer = 0 To _Year - 1
                                _objClstbH580Data.Item(k).Item("RotbeShoghli") = _Rotbeh
                                _objClstbH580Data.Item(k).Item("Rank") = _Rank
                            Next
                        End If
                    End If
                    _NewRow("RotbeShoghli") = _Rotbeh
                    _NewRow("Rank") = _Rank
                    _NewRow("Sn_Form") = objClstbH580Data.Rows(i).Item("Sn_Form")
                    _NewRow("Dt_Form") = objClstbH580Data.Rows(i).Item("Dt_Form")

                    If _Execute_109 Then
                        _NewRow("Ave_TbH580") = objClstbH580Data.Rows(i).Item("Hogh_TbH580")
                    Else
                        _NewRow("Ave_TbH580") = ""
                    End If
                    _NewRow("Ave_TbH580") = objClstbH580Data.Rows(i).Item("Ave_TbH580")
                    _NewRow("SnDaftarKol") = objClstbH580Data.Rows(i).Item("SnDaftarKol")
                    ' Sal numbers the padding rows by the loop counter, continuing from the count
                    ' of existing rows.
                    _NewRow("Sal") = _Year

                    ' Adding the row to the table makes it part of the filtered view, because its
                    ' ID_TbH580 matches the filter.
                    objClstbH580HokmView.Rows.Add(_NewRow)
                Next

                ' These loops run over the view after padding, so they reach the existing rows and
                ' the padding rows alike.
                For k As Integer = 0 To _objClstbH580Data.Count - 1
                    If _Form5802_Hoghogh = _Visible.Hide Then
                        _objClstbH580Data.Item(k).Item("Hogh_TbH580") = String.Empty
                    End If
                Next
                For k As Integer = 0 To _objClstbH580Data.Count - 1
                    ' Only the value 2 blanks the form number and date; any other value leaves
                    ' them.
                    If _Form580_Show_Sn_Dt_Form = 2 Then
                        _objClstbH580Data.Item(k).Item("Sn_Form") = String.Empty
                        _objClstbH580Data.Item(k).Item("Dt_Form") = String.Empty
                    End If

                Next


            Catch ex As Exception
                ' The error text is shown and the outer loop continues with the next record.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        Next

        ' This pass covers every row in the table, including padding added above for all records,
        ' not only the rows of one record.
        For i As Integer = 0 To objClstbH580HokmView.Rows.Count - 1
            Try

                ' The year is read from the first four characters of Dtstart, so the step runs
                ' only when the flag is set and that year is 1401. A Dtstart shorter than four
                ' characters throws and is caught.
                If Not IsDBNull(objClstbH580HokmView.Rows(i).Item("Dtstart")) AndAlso
                    (_Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12 AndAlso
                    CDbl(objClstbH580HokmView.Rows(i).Item("Dtstart").ToString.Substring(0, 4)) = 1401) Then
                    ''search 1401

                    Dim _Jam As Double
                    ' Each component counts as 0 when it is DBNull, so missing columns on padding
                    ' rows do not break the sum.
                    _Jam = IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Shoghl_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("Shoghl_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("FogholadeModiriat_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("FogholadeModiriat_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Shaghel_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("Shaghel_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("TafavotTatbigh_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("TafavotTatbigh_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("TafavotTatbigh_Maghamat_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("TafavotTatbigh_Maghamat_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("ToseaYafteh_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("ToseaYafteh_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("BadiAbohava_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("BadiAbohava_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("FogholadeIsarGari_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("FogholadeIsarGari_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("MabeoTefavoteT2BandZM87Isaragran_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("MabeoTefavoteT2BandZM87Isaragran_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("FogholAdeNeshanhaiDolai_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("FogholAdeNeshanhaiDolai_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("KhGang_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("KhGang_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Aelemandi_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("Aelemandi_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Olad_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("Olad_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("FogholadeSakhtiKar_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("FogholadeSakhtiKar_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Vige_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("Vige_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("FogholadeShoghl_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("FogholadeShoghl_Hokm"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("FogholadeIsarGari51_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("FogholadeIsarGari51_Hokm"))

                    ' The two score columns are counts multiplied by 3353 before they are added,
                    ' unlike the other amounts, which are added as stored.
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Score_TafavotBandYe98_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("Score_TafavotBandYe98_Hokm")) * 3353
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Score_Tadil_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("Score_Tadil_Hokm")) * 3353
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("TafavotTatbighSal90")), 0, objClstbH580HokmView.Rows(i).Item("TafavotTatbighSal90"))
                    _Jam += IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("FogholadeHemayatGhazai_Hokm")), 0, objClstbH580HokmView.Rows(i).Item("FogholadeHemayatGhazai_Hokm"))

                    ' The fold happens only when the sum is under 56000000 and the MSum test
                    ' passes; a DBNull MSum is read as 0, which fails the test.
                    If _Jam < 56000000 And IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("MSum")), 0, objClstbH580HokmView.Rows(i).Item("MSum")) Then
                        ' Tadil and TafavotBandYe98 are moved into this column rather than copied,
                        ' so their total is kept. For example 100, 20 and 30 become 150, 0 and 0.
                        objClstbH580HokmView.Rows(i).Item("TafavotTatbigh_J_1_B_Alef_T_12") = IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("TafavotTatbigh_J_1_B_Alef_T_12")), 0, objClstbH580HokmView.Rows(i).Item("TafavotTatbigh_J_1_B_Alef_T_12")) +
                            IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Tadil")), 0, objClstbH580HokmView.Rows(i).Item("Tadil")) +
                            IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("TafavotBandYe98")), 0, objClstbH580HokmView.Rows(i).Item("TafavotBandYe98"))
                        objClstbH580HokmView.Rows(i).Item("Tadil") = 0
                        objClstbH580HokmView.Rows(i).Item("TafavotBandYe98") = 0
                    End If
                End If

                _Set_String_Rotbeh(objClstbH580HokmView.Rows(i))
                _Set_String_Rank(objClstbH580HokmView.Rows(i))

                ' Only numeric values are swapped for their display text, so a value that is
                ' already text is left alone. The same check guards each lookup below.
                If Not IsDBNull(objClstbH580HokmView.Rows(i).Item("madrak")) Then
                    If IsNumeric(objClstbH580HokmView.Rows(i).Item("madrak")) Then
                        objClstbH580HokmView.Rows(i).Item("madrak") = GetString_Madrak_View(objClstbH580HokmView.Rows(i).Item("madrak"))
                    End If
                End If

                If Not IsDBNull(objClstbH580HokmView.Rows(i).Item("MsBargharari")) Then
                    If IsNumeric(objClstbH580HokmView.Rows(i).Item("MsBargharari")) Then
                        objClstbH580HokmView.Rows(i).Item("MsBargharari") = GetString_MostanadBazneshastegi(objClstbH580HokmView.Rows(i).Item("MsBargharari"))
                    End If
                End If
                If Not IsDBNull(objClstbH580HokmView.Rows(i).Item("Raste")) Then
                    If IsNumeric(objClstbH580HokmView.Rows(i).Item("Raste")) Then
                        objClstbH580HokmView.Rows(i).Item("Raste") = GetString_Rasteh(objClstbH580HokmView.Rows(i).Item("Raste"))
                    End If
                End If
                If Not IsDBNull(objClstbH580HokmView.Rows(i).Item("Nbank")) Then
                    If IsNumeric(objClstbH580HokmView.Rows(i).Item("Nbank")) Then
                        objClstbH580HokmView.Rows(i).Item("Nbank") = GetString_Bank(objClstbH580HokmView.Rows(i).Item("Nbank"))
                    End If
                End If

                If Not IsDBNull(objClstbH580HokmView.Rows(i).Item("SeriHarf")) Then
                    If IsNumeric(objClstbH580HokmView.Rows(i).Item("SeriHarf")) Then
                        objClstbH580HokmView.Rows(i).Item("SeriHarf") = GetString_Seri_Shenasname(objClstbH580HokmView.Rows(i).Item("SeriHarf"))
                    End If
                End If
                ' The same DBNull or empty to 0 rule as for the padding rows, applied here to
                ' every row.
                If IsDBNull(objClstbH580HokmView.Rows(i).Item("TypeSandoughBazneshastegi")) Then
                    objClstbH580HokmView.Rows(i).Item("TypeSandoughBazneshastegi") = 0
                Else
                    objClstbH580HokmView.Rows(i).Item("TypeSandoughBazneshastegi") = IIf(objClstbH580HokmView.Rows(i).Item("TypeSandoughBazneshastegi") = "", 0, objClstbH580HokmView.Rows(i).Item("TypeSandoughBazneshastegi"))
                End If
                If IsDBNull(objClstbH580HokmView.Rows(i).Item("Isar")) Then
                    objClstbH580HokmView.Rows(i).Item("Isar") = 0
                Else
                    objClstbH580HokmView.Rows(i).Item("Isar") = IIf(objClstbH580HokmView.Rows(i).Item("Isar") = "", 0, objClstbH580HokmView.Rows(i).Item("Isar"))
                End If
                ' When the flag hides the amount, every row's Hogh_TbH580 is blanked; when it is
                ' shown, only DBNull is turned into an empty string.
                If _Form5802_Hoghogh = _Visible.Show Then
                    objClstbH580HokmView.Rows(i).Item("Hogh_TbH580") = IIf(IsDBNull(objClstbH580HokmView.Rows(i).Item("Hogh_TbH580")), "", objClstbH580HokmView.Rows(i).Item("Hogh_TbH580"))
                Else
                    objClstbH580HokmView.Rows(i).Item("Hogh_TbH580") = ""
                End If
                ' This repeats the first pass's date filling on these rows, but Bazneshastegi does
                ' not set DtBargharari here, and there is no case for _Change.
                If Not ((IsDBNull(objClstbH580HokmView.Rows(i).Item("Type_TbH580")))) Then
                    Select Case objClstbH580HokmView.Rows(i).Item("Type_TbH580")
                        Case _TypeBazneshastegi._Bazneshastegi
                            objClstbH580HokmView.Rows(i).Item("dtBazneshastegi") = objClstbH580HokmView.Rows(i).Item("dtEjra")

                        Case _TypeBazneshastegi._Fot
                            objClstbH580HokmView.Rows(i).Item("DtFot") = objClstbH580HokmView.Rows(i).Item("dtEjra")
                            Dim _PersianCalendar As New System.Globalization.PersianCalendar
                            Dim _New_Date As Date
                            ' DtBargharari is derived as in the first pass: dtEjra read as a
                            ' Persian year, month and day, moved forward one day, then formatted
                            ' back to a string.
                            _New_Date = _PersianCalendar.ToDateTime(CStr(objClstbH580HokmView.Rows(i).Item("dtEjra")).Split(_Dt_Seplator)(0), CStr(objClstbH580HokmView.Rows(i).Item("dtEjra")).Split(_Dt_Seplator)(1), CStr(objClstbH580HokmView.Rows(i).Item("dtEjra")).Split(_Dt_Seplator)(2), 11, 0, 0, 0)
                            _New_Date = DateAdd(DateInterval.Day, 1, _New_Date)
                            objClstbH580HokmView.Rows(i).Item("DtBargharari") = _Set_String_PersianDate(_New_Date)
                    End Select
                End If

            Catch ex As Exception
                ' As in the first pass, the message is shown and the loop continues with the next
                ' row.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        Next
    End Sub
End Class
