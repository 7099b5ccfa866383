' Builds the text of a SQL condition that picks the rows whose payment-code column holds the codes
' belonging to a numbered position, where many positions used other codes for rows whose date
' column is below 1388. The caller passes the position and the two column expressions, and the
' optional flags rewrite both columns before any case runs: first DecryptByPassPhrase with the
' passphrase in ClsDataBase._Keys, then Coalesce. After that, each Case appends pieces to one
' string. The result is either a bare test for the newer code or an OR of a newer-code branch and
' an older-code branch gated by the date. The caller embeds the returned string in a larger query,
' and a position with no case yields Nothing.
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class ClsGlobal
    ''' <summary>
    ''' Returns a boolean SQL fragment as text for position _Var_Position. Both column arguments are
    ''' spliced into the SQL verbatim, so they must already be valid expressions in the caller's
    ''' query, for example a column or an alias.column name. _Var_Only_Afetr_1388 switches most
    ''' positions to a single equality on the newer code. The other two flags only change how the
    ''' columns are wrapped, never which codes are tested.
    ''' </summary>
    Public Shared Function _GetCondition_ValueCodePardakht_For_Position(ByVal _Var_Position As Integer, _
                                                                        ByVal _Str_ColumnName_Date_In_Database As String, _
                                                                        ByVal _Str_ColumnNameCodePardakht_In_Database As String, _
                                                                        Optional ByVal _Var_Is_DecryptByPassPhrase As Boolean = False, _
                                                                        Optional ByVal _Var_Only_Afetr_1388 As Boolean = False, _
                                                                        Optional ByVal _Var_Is_Coaslesce_In_Query As Boolean = False) As String
        ' Starts empty because every case builds its fragment by appending pieces in order. An
        ' unhandled position replaces this value with Nothing at the end of the Select Case.
        Dim _Condwhere As String = String.Empty

        ' The ByVal column parameters are reassigned in place, so every later concatenation uses
        ' the wrapped form. Decryption has to run before the Coalesce step so that Coalesce wraps
        ' the decrypted text rather than the stored column.
        If _Var_Is_DecryptByPassPhrase Then
            ' The passphrase text from ClsDataBase._Keys is placed between single quotes inside
            ' the SQL, and the decrypted value is converted to nvarchar(max). The comparisons
            ' built later against numbers such as 86 or 1388 then depend on SQL Server converting
            ' that text to a number.
            _Str_ColumnNameCodePardakht_In_Database = "convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "'," + _Str_ColumnNameCodePardakht_In_Database + "))"
            _Str_ColumnName_Date_In_Database = "convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "'," + _Str_ColumnName_Date_In_Database + "))"
        End If

        ' With both flags set, the code column becomes
        ' Coalesce(convert(nvarchar(max),DecryptByPassPhrase(passphrase,C)),0). A NULL date
        ' becomes 0, which satisfies every <1388 test, so rows with no date fall into the
        ' older-code branches. A NULL code becomes 0, which only the older branch of case 36
        ' compares against.
        If _Var_Is_Coaslesce_In_Query Then
            _Str_ColumnNameCodePardakht_In_Database = "Coalesce(" + _Str_ColumnNameCodePardakht_In_Database + ",0)"
            _Str_ColumnName_Date_In_Database = "Coalesce(" + _Str_ColumnName_Date_In_Database + ",0)"
        End If
        ' The keywords below are written without spaces: these keep them apart from the columns.
        _Str_ColumnName_Date_In_Database = " " + _Str_ColumnName_Date_In_Database
        ' Worked example with code column C and date column D: the code column becomes "C " and
        ' the date column " D". Appending "=" & 86, then "and", then ">=1388" yields C =86and
        ' D>=1388, which SQL Server reads as two comparisons joined by AND.
        _Str_ColumnNameCodePardakht_In_Database = _Str_ColumnNameCodePardakht_In_Database + " "

        ' Positions 1 through 39 each have a case. Most cases share one shape and differ only in
        ' the newer code and the older codes, so a new position is usually added by copying a
        ' neighbouring case and changing its numbers.
        Select Case _Var_Position

            Case 1  ' درز جذب کانال
                ' With this flag set, only code 86 is tested and the date column is never
                ' referenced. A row carrying 86 matches whatever its date, and rows with 1 or 44
                ' never match.
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 86)
                Else
                    ' The full form for case 1 is ((C =86and D>=1388)or(C in(1,44)and D<1388)).
                    ' Code 86 counts only from 1388 onward, and codes 1 and 44 count only before it.
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 86)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    ' &= appends the integer as text, so the fragment now ends in C in(1. The next
                    ' step closes the list as C in(1,44).
                    _Condwhere &= 1
                    _Condwhere += ("," & 44 & ")")
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    ' The outer parentheses keep the whole OR as one unit. Without them, a caller
                    ' writing X and followed by this fragment would get (X and the first branch)
                    ' or the second branch, which selects older-code rows regardless of X.
                    _Condwhere = "(" + _Condwhere + ")"
                End If


            ' Output for case 2 with code column C and date column D:
            ' ((C =88and D>=1388)or(C =50and D<1388)).
            Case 2 ' درز جذب تجهیزات
                ' When only the later rows are wanted the result is C =88. Otherwise it has the
                ' case 1 shape with a single older code, 50.
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 88)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 88)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 50)
                    _Condwhere += "and"
                    ' The closing parenthesis inside this string ends the group opened just before
                    ' the older code.
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 3 ' توسعه محصولات نوین 
                ' Gives C =2. The equality text and the integer are joined by &= here rather than
                ' in a single expression, which produces the same string.
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=")
                    _Condwhere &= 2
                Else
                    ' Unlike case 1, the newer code 2 carries no date test. In the full form, code
                    ' 2 matches for any date and only the older codes 97 and 45 are limited to
                    ' dates below 1388, giving (C =2or(C in(97,45)and D<1388)).
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=")
                    _Condwhere &= 2
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 97
                    _Condwhere += "," & 45 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 4 ' زیرساخت حمل و نقل
                If _Var_Only_Afetr_1388 Then
                    ' The later-only form is C =90.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 90)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 90)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' This position has four older codes, built by appending 63 and then ",96",
                    ' ",33" and ",57)", which gives C in(63,96,33,57).
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 63
                    _Condwhere += "," & 96
                    _Condwhere += "," & 33
                    _Condwhere += "," & 57 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    ' Full result: ((C =90and D>=1388)or(C in(63,96,33,57)and D<1388)).
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 5 ' عمران و ساختمان
                If _Var_Only_Afetr_1388 Then
                    ' The later-only form is C =87.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 87)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 87)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Three older codes, giving C in(26,46,68) in the branch for dates below 1388,
                    ' while 87 is required from 1388 onward.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 26
                    _Condwhere += "," & 46
                    _Condwhere += "," & 68 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 6 ' درز جذب مدیریت دانش
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 91)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 91)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Older code 85 is tested by equality, so the full form is ((C =91and
                    ' D>=1388)or(C =85and D<1388)).
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 85)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 7 ' ستاد مركزي
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 4)
                Else
                    ' As in case 3, code 4 is accepted for every date and only older code 95 is
                    ' date-limited. Here the closing parenthesis of the older branch is appended
                    ' on its own after the date test instead of inside the date string, and the
                    ' text comes out the same: (C =4or(C =95and D<1388)).
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 4)
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 95)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388")
                    _Condwhere += ")"
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 8 ' مديريت دانش
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 66)
                Else
                    ' Newer code 66 matches any date, while older codes 94, 67 and 62 count only
                    ' below 1388, giving (C =66or(C in(94,67,62)and D<1388)).
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 66)
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 94
                    _Condwhere += "," & 67
                    _Condwhere += "," & 62 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388")
                    _Condwhere += ")"
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 9 ' آبخيزداري
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 116)
                Else
                    _Condwhere += "("
                    ' Newer code 116 applies from 1388 onward.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 116)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Two older codes are listed, giving C in(54,47) for dates below 1388.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 54
                    _Condwhere += "," & 47 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 10 ' مهندسی جنگل
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 115)
                Else
                    _Condwhere += "("
                    ' Full form: ((C =115and D>=1388)or(C =60and D<1388)).
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 115)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 60
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 11 ' جمع آوري و پالايش
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 24)
                Else
                    _Condwhere += "("
                    ' Newer code 24 applies from 1388 onward.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 24)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Older code 59 is also the code for dates below 1388 in cases 37, 38 and 39.
                    ' In the full form, a row below 1388 with code 59 therefore satisfies the
                    ' fragment for all four positions.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 59
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 12 'مديريت سرمايه هاي انساني
                ' This position ignores _Var_Only_Afetr_1388 and never looks at the date, so it
                ' always returns (C =13). With the decrypt or coalesce flags, the wrapped code
                ' expression appears inside the parentheses.
                _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 13)
                _Condwhere = "(" + _Condwhere + ")"

            Case 13 'واحد ارتباطات وتوسعه بازار
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 77)
                Else
                    _Condwhere += "("
                    ' Full form: ((C =77and D>=1388)or(C =5and D<1388)). Code 5 counts only for
                    ' dates below 1388.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 77)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 5
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 14 'حراست فن آوري
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 27)
                Else
                    _Condwhere += "("
                    ' Newer code 27 from 1388 onward, older code 58 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 27)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 58
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If

            Case 15 ' اقتصاد مقاومتی
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 114)
                Else
                    _Condwhere += "("
                    ' Newer code 114 from 1388 onward, older code 43 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 114)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 43
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 16 '  نانو
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 93)
                Else
                    _Condwhere += "("
                    ' Newer code 93 from 1388 onward, older code 3 before it, giving ((C =93and
                    ' D>=1388)or(C =3and D<1388)).
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 93)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 3
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 17 'اكتشاف 2.0
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 123)
                Else
                    _Condwhere += "("
                    ' Newer code 123 from 1388 onward, older code 25 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 123)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 25
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 18 'ميكروب
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 127)
                Else
                    _Condwhere += "("
                    ' Newer code 127 from 1388 onward, older code 28 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 127)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 28
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 19 'روپا
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 125)
                Else
                    _Condwhere += "("
                    ' Newer code 125 from 1388 onward, older code 49 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 125)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 49
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 20 'آب و انرژي
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 126)
                Else
                    _Condwhere += "("
                    ' Newer code 126 from 1388 onward, older code 14 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 126)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 14
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 21 'صنايع ومعادن
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 124)
                Else
                    _Condwhere += "("
                    ' Newer code 124 from 1388 onward, older code 6 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 124)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 6
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 22 ' آرمانی شهر
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 48)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 48)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Two older codes, giving ((C =48and D>=1388)or(C in(9,39)and D<1388)).
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 9
                    _Condwhere += "," & 39 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 23 ' اقتصاد داده ها
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 22)
                Else
                    _Condwhere += "("
                    ' Newer code 22 from 1388 onward, older code 10 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 22)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 10
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 24 ' صنايع غذايي
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 23)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 23)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Older codes 17 and 34 count below 1388, and code 23 counts from 1388 onward.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 17
                    _Condwhere += "," & 34 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 25 ' محیط زیست
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 32)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 32)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Older codes 18 and 36 count below 1388, and code 32 counts from 1388 onward.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 18
                    _Condwhere += "," & 36 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 26 ' طراحی مفهومی
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 52)
                Else
                    _Condwhere += "("
                    ' Newer code 52 from 1388 onward, older code 41 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 52)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 41
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 27 'مطالعات بازار وتوسعه محصولات 
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 7)
                Else
                    ' As in cases 3 and 7, the newer code 7 has no date test, giving (C =7or(C
                    ' =37and D<1388)).
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 7)
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 37
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 28 ' مديريت توسعه منابع
                ' This case ignores _Var_Only_Afetr_1388, adds no parentheses and never uses the
                ' date. It returns the single comparison C =11, which needs no grouping when ANDed
                ' by the caller.
                _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 11
            Case 29 ' مديريت مطالعات و برنامه ريزي كشت های صنعتی
                ' Same form as case 28, returning C =12 whatever the flags.
                _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 12
            Case 30 '  خنک نگه داشتن دمای موتور
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 121)
                Else
                    _Condwhere += "("
                    ' Newer code 121 from 1388 onward, older code 8 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 121)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 8
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 31  ' فرآوري مكمل سبزيجات و ميوه هاي خشک شده
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 51)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 51)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Older codes 19 and 35 count below 1388, and code 51 counts from 1388 onward.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 19
                    _Condwhere += "," & 35 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 32 ' پيشران و حرکت
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 120)
                Else
                    _Condwhere += "("
                    ' Newer code 120 from 1388 onward, older code 20 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 120)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 20
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 33 ' پلاستيک زيستي
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 122)
                Else
                    _Condwhere += "("
                    ' Newer code 122 from 1388 onward, older code 30 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 122)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 30
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 34 'مهندسي و ساخت ماشين کشاورزي
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 92)
                Else
                    _Condwhere += "("
                    ' Newer code 92 from 1388 onward, older code 38 before it.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 92)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 38
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 35 ' هوشمند سازي سيستم هاي کشاورزي
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 111)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "=" & 111)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' Older codes 56 and 61 count below 1388, giving C in(56,61) next to code 111
                    ' from 1388 onward.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "in("
                    _Condwhere &= 56
                    _Condwhere += "," & 61 & ")"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 36
                If _Var_Only_Afetr_1388 Then
                    ' The "= " text adds a space, so the output is C = 128, which SQL Server
                    ' parses the same as C =128.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 128)
                Else
                    _Condwhere += "("
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 128)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    ' The older branch compares the code with 0. When _Var_Is_Coaslesce_In_Query
                    ' is set, this also catches rows whose code is NULL, as long as their date is
                    ' below 1388 or is NULL too.
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=0"
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 37 'آبياري
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 112)
                Else
                    _Condwhere += "("
                    ' Newer code 112 from 1388 onward. Its older branch reuses code 59, shared
                    ' with cases 11, 38 and 39.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 112)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 59
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 38 'صنایع کوچک 
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 129)
                Else
                    _Condwhere += "("
                    ' Newer code 129 from 1388 onward, with older code 59 as in case 37.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 129)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 59
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case 39 'گياهان دارويي 
                If _Var_Only_Afetr_1388 Then
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 113)
                Else
                    _Condwhere += "("
                    ' Newer code 113 from 1388 onward, with older code 59 as in cases 11, 37 and
                    ' 38.
                    _Condwhere += (_Str_ColumnNameCodePardakht_In_Database + "= " & 113)
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + ">=1388")
                    _Condwhere += ")"
                    _Condwhere += "or"
                    _Condwhere += "("
                    _Condwhere += _Str_ColumnNameCodePardakht_In_Database + "=" & 59
                    _Condwhere += "and"
                    _Condwhere += (_Str_ColumnName_Date_In_Database + "<1388)")
                    _Condwhere = "(" + _Condwhere + ")"
                End If
            Case Else
                ' Any position outside 1 to 39, including 0 and negatives, returns Nothing rather
                ' than String.Empty. Callers should test the result, for example with
                ' String.IsNullOrEmpty, before embedding it in a query.
                _Condwhere = Nothing
        End Select

        ' The fragment carries no leading WHERE or AND, so the caller supplies the keyword that
        ' joins it to the rest of the query.
        Return _Condwhere
    End Function
End Class
