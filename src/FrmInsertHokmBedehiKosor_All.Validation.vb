' Checks one DataRow of hokm data and records every problem it finds as a row in an error table
' passed by reference, returning False if any row was recorded. The shared _Validation function
' first makes sure the error table has Field, Msg, Type and control-name columns. It then checks
' the header fields: SnHokm, three dates, Selected_Hokm_For_Bedehi and, for some selections,
' Madrak, Reshte_Madrak and TypeEstekhdam. Only if all of those pass does it check the pay
' components, choosing one of three sets by the first four characters of DtEjra (at least 1388, at
' least 1370, or below). Each amount is read from a "Fi" column; in the newest set many are also
' recomputed from a matching "Score" column. Nothing returns early, so one call can add many rows,
' and callers can share one table across rows by passing a position.
Imports System.Data.SqlClient
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmInsertHokmBedehiKosor_All
    Inherits Form

#Region "Method"

    ''' <summary>
    ''' Takes the row to check, the error table by reference, and an optional zero-based position.
    ''' When _Var_Position stays at its default of -1, each error row names the field by a fixed
    ''' label. Otherwise the Field column gets a 1-based row number, so a caller checking many rows
    ''' can pass each row's index and collect everything in one table. The result is True only if no
    ''' check recorded anything, including rows whose Type is ClsGlobal._Alert.None.
    ''' </summary>
    Public Shared Function _Validation(ByVal _Var_Row As DataRow, ByRef objKhata As DataTable, Optional ByVal _Var_Position As Integer = -1) As Boolean
        ' Assigning to the function name sets the return value without leaving the function. Every
        ' failing check below sets it to False and carries on, so all problems in the row are
        ' gathered in one pass instead of stopping at the first one.
        _Validation = True

        ' Because objKhata is ByRef, a Nothing argument is replaced by a new table named TbKhata
        ' and the caller's variable then refers to it. The caller can therefore read the recorded
        ' errors afterwards even when it passed nothing in.
        If IsNothing(objKhata) Then
            objKhata = New DataTable("TbKhata")
            objKhata.Columns.Add("Field")
            objKhata.Columns.Add("Msg")
            objKhata.Columns.Add("Type")
            objKhata.Columns.Add(_Control_Name)
        Else
            ' A table with no columns, such as a freshly constructed DataTable, is also replaced
            ' rather than filled in. Any name or settings on the caller's empty table are dropped
            ' in favour of the TbKhata layout with its four columns.
            If objKhata.Columns.Count = 0 Then
                objKhata = New DataTable("TbKhata")
                objKhata.Columns.Add("Field")
                objKhata.Columns.Add("Msg")
                objKhata.Columns.Add("Type")
                objKhata.Columns.Add(_Control_Name)
            Else
                ' The DataColumnCollection name indexer returns Nothing for a missing column, so a
                ' table that already has columns but lacks the _Control_Name column gets only that
                ' one added. Its other columns must already include Field, Msg and Type, because
                ' every error row below writes them by name.
                If IsNothing(objKhata.Columns(_Control_Name)) Then
                    objKhata.Columns.Add(_Control_Name)
                End If
            End If
        End If
        ' Every failure creates a fresh row from objKhata.NewRow so it carries the table's current
        ' columns. A new row belongs to the table only after Rows.Add, which each failing branch
        ' calls as its last step.
        Dim _Var_DataRow As DataRow

        ' Holds the result of each ClsGlobal.Validate_Date call. It is overwritten for each of the
        ' three dates, so each check compares its own result with ValidationResult.Valid
        ' immediately after the call.
        Dim _Var_ValidationResult As ClsGlobal.ValidationResult
        ' A DBNull SnHokm is mapped to the empty string before the comparison, so a missing value
        ' and an empty value both produce the error. The message is built by concatenation. With
        ' the default position it includes the field label; with a position given, that part is
        ' empty and only the row number in Field identifies the row.
        If IIf(IsDBNull(_Var_Row("SnHokm")), String.Empty, _Var_Row("SnHokm")) = String.Empty Then
            _Var_DataRow = objKhata.NewRow()
            _Validation = False
            ' Field holds either the label or _Var_Position + 1. For example, position 0 writes 1
            ' and position 4 writes 5, giving the user a 1-based row number instead of the
            ' zero-based index.
            _Var_DataRow("Field") = IIf(_Var_Position = -1, "شماره حکم", _Var_Position + 1)
            _Var_DataRow("Msg") = "وارد کردن مقدار " + IIf(_Var_Position = -1, "شماره حکم", "") + "الزامی است"
            ' Type 2 marks the errors from these header checks. Later checks on pay components
            ' write ClsGlobal._Alert.None for some cases instead, so the consumer of objKhata can
            ' tell the two apart even though both set the return value to False.
            _Var_DataRow("Type") = 2
            ' The _Control_Name column carries the name of the form control tied to the error,
            ' here TxtSnHokm. This lets the form move focus to the input that needs correcting.
            _Var_DataRow(_Control_Name) = "TxtSnHokm"
            objKhata.Rows.Add(_Var_DataRow)
        End If

        ' A DBNull DtSodor is passed as an empty string, so Validate_Date always receives a
        ' string. Any result other than Valid is turned into the message by Get_Msg_Validation
        ' with the same label, so the message follows the specific ValidationResult returned
        ' rather than one fixed text.
        _Var_ValidationResult = ClsGlobal.Validate_Date(IIf(IsDBNull(_Var_Row("DtSodor")), "", _Var_Row("DtSodor")), "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _Var_ValidationResult <> ClsGlobal.ValidationResult.Valid Then
            _Var_DataRow = objKhata.NewRow()
            _Validation = False
            _Var_DataRow("Field") = IIf(_Var_Position = -1, "تاریخ صدور حکم", _Var_Position + 1)
            _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(_Var_ValidationResult, "تاریخ صدور حکم", "")
            _Var_DataRow("Type") = 2
            _Var_DataRow(_Control_Name) = "TxtDtSodor"
            objKhata.Rows.Add(_Var_DataRow)
        End If

        ' DtEjra_TbHBedehiKosor is checked here because, when Selected_Hokm_For_Bedehi is not
        ' _First, its first four characters feed Calc_Zarib in the amount checks further down.
        _Var_ValidationResult = ClsGlobal.Validate_Date(IIf(IsDBNull(_Var_Row("DtEjra_TbHBedehiKosor")), "", _Var_Row("DtEjra_TbHBedehiKosor")), "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _Var_ValidationResult <> ClsGlobal.ValidationResult.Valid Then

            _Var_DataRow = objKhata.NewRow()
            _Validation = False
            _Var_DataRow("Field") = IIf(_Var_Position = -1, "تاریخ اجرا حکم", _Var_Position + 1)
            _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(_Var_ValidationResult, "تاریخ اجرا حکم", "")
            _Var_DataRow("Type") = 2
            ' This check and the next one use the same label in Field and Msg when no position is
            ' given. Only the control name tells them apart: TxtDtEjraBedehi here and
            ' TxtDtEjraHokm below.
            _Var_DataRow(_Control_Name) = "TxtDtEjraBedehi"
            objKhata.Rows.Add(_Var_DataRow)
        End If

        ' DtEjra drives most of what follows. Its first four characters pick the set of components
        ' to check, and it is passed to every position lookup that builds the Fi and Score column
        ' names. An error here is recorded before any of that runs, because the gate below then
        ' skips the component checks.
        _Var_ValidationResult = ClsGlobal.Validate_Date(IIf(IsDBNull(_Var_Row("DtEjra")), "", _Var_Row("DtEjra")), "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _Var_ValidationResult <> ClsGlobal.ValidationResult.Valid Then
            _Var_DataRow = objKhata.NewRow()
            _Validation = False
            _Var_DataRow("Field") = IIf(_Var_Position = -1, "تاریخ اجرا حکم", _Var_Position + 1)
            _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(_Var_ValidationResult, "تاریخ اجرا حکم", "")
            _Var_DataRow("Type") = 2
            _Var_DataRow(_Control_Name) = "TxtDtEjraHokm"
            objKhata.Rows.Add(_Var_DataRow)
        End If

        ' DBNull is read as 0, so a missing selection and an explicit 0 both get the IsNull
        ' message. Any nonzero value skips to the range test in the ElseIf.
        If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), 0, _Var_Row("Selected_Hokm_For_Bedehi")) = 0 Then
            _Var_DataRow = objKhata.NewRow()
            _Validation = False
            _Var_DataRow("Field") = IIf(_Var_Position = -1, "نوع حکم", _Var_Position + 1)
            _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "نوع حکم", "")
            _Var_DataRow("Type") = 2
            _Var_DataRow(_Control_Name) = "CmbSelected_Hokm_For_Bedehi"
            objKhata.Rows.Add(_Var_DataRow)
        ElseIf IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), 0, _Var_Row("Selected_Hokm_For_Bedehi")) > 3 Or IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), 0, _Var_Row("Selected_Hokm_For_Bedehi")) < 0 Then
            _Var_DataRow = objKhata.NewRow()
            _Validation = False
            _Var_DataRow("Field") = IIf(_Var_Position = -1, "نوع حکم", _Var_Position + 1)
            _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "نوع حکم", "")
            _Var_DataRow("Type") = 2
            _Var_DataRow(_Control_Name) = "CmbSelected_Hokm_For_Bedehi"
            objKhata.Rows.Add(_Var_DataRow)
        End If
        ' Unlike the checks above, DBNull is read here as
        ' ClsGlobal._Selected_Hokm_For_Bedehi._First, not 0. The Madrak, Reshte_Madrak and
        ' TypeEstekhdam checks run only when the selection is below _Last_Hokm, so a selection
        ' equal to or above it skips all three.
        If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) < ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm Then

            ' DBNull or 0 in Madrak is reported as missing, and the field-of-study test in the
            ' Else branch is then not reached. At most one of the two Madrak-related errors is
            ' recorded per call.
            If IIf(IsDBNull(_Var_Row("Madrak")), 0, _Var_Row("Madrak")) = 0 Then
                _Var_DataRow = objKhata.NewRow()
                _Validation = False
                _Var_DataRow("Field") = IIf(_Var_Position = -1, "مدرک تحصیلی", _Var_Position + 1)
                _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "مدرک تحصیلی", "")
                _Var_DataRow("Type") = 2
                _Var_DataRow(_Control_Name) = "CmbMadrak"
                objKhata.Rows.Add(_Var_DataRow)
                _Validation = False
            Else
                ' A degree ranked above ClsGlobal._Madrak.Sicl with a DBNull or blank
                ' Reshte_Madrak is reported as a missing field of study, with focus set to
                ' TxtReshteMadrak.
                If _Var_Row("Madrak") > ClsGlobal._Madrak.Sicl AndAlso IIf(IsDBNull(_Var_Row("Reshte_Madrak")), String.Empty, _Var_Row("Reshte_Madrak")).ToString.Trim = String.Empty Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, "رشته تحصیلی", _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "رشته تحصیلی", "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "TxtReshteMadrak"
                    objKhata.Rows.Add(_Var_DataRow)
                    _Validation = False
                End If
            End If

            ' This check does not depend on the Madrak result, so one call can record both a
            ' Madrak error and a TypeEstekhdam error. The control name stored is
            ' CmbTypeEstestekhdam, exactly as written.
            If IIf(IsDBNull(_Var_Row("TypeEstekhdam")), 0, _Var_Row("TypeEstekhdam")) = 0 Then
                _Var_DataRow = objKhata.NewRow()
                _Validation = False
                _Var_DataRow("Field") = IIf(_Var_Position = -1, "نوع استخدام", _Var_Position + 1)
                _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "نوع استخدام", "")
                _Var_DataRow("Type") = 2
                _Var_DataRow(_Control_Name) = "CmbTypeEstestekhdam"
                objKhata.Rows.Add(_Var_DataRow)
                _Validation = False
            End If
        End If
        ' The component checks run only if nothing above failed. A row with a missing SnHokm or a
        ' rejected date therefore reports only those header errors. Once they are corrected, a
        ' later call on the same row can report component errors that were not shown the first
        ' time.
        If _Validation Then

            ' These three locals are reused by every component block. Each block sets the title
            ' and amount before using them, and the score-checked blocks set the score as well. As
            ' a result, no value from one component takes part in the next block's comparison.
            Dim _Var_TitleKosor As String = String.Empty
            Dim _Var_Meghdar As Int64 = 0
            Dim _Var_Score As Int64 = 0


            ' The first four characters of DtEjra are compared with 1388 through late binding,
            ' which converts the string to a number. A date starting with 1390 takes this branch;
            ' one starting with 1380 falls to the 1370 test in the Else.
            If IIf(IsDBNull(_Var_Row("DtEjra")), "", _Var_Row("DtEjra")).Substring(0, 4) >= 1388 Then
                ' In this branch Goroh must be 1 to 16. DBNull, 0 or a negative value gives
                ' IsNull, while 17 or more gives IsGreat with 16 passed as the limit for the
                ' message. Both errors point at NumTabaghe. Unlike the header checks, these
                ' failures do not stop the component checks that follow, since the gate has
                ' already been passed.
                If IIf(IsDBNull(_Var_Row("Goroh")), 0, _Var_Row("Goroh")) <= 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, "طبقه شغلی", _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "طبقه شغلی", "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumTabaghe"
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf IIf(IsDBNull(_Var_Row("Goroh")), 0, _Var_Row("Goroh")) > 16 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, "طبقه شغلی", _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsGreat, "طبقه شغلی", 16)
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumTabaghe"
                    objKhata.Rows.Add(_Var_DataRow)
                    _Validation = False
                End If
                '------------- _Exe_GetKosor -------------------------------
                'Hogoogh Mabna  ماده 43 قانون
                '**************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, _Var_Row("DtEjra")))
                ' The amount column name is "Fi" plus the position returned by
                ' ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi for this code and the
                ' row's DtEjra; a position of 7 gives Fi7. IIf is an ordinary function, so both of
                ' its arguments are evaluated. The column is read even when it is DBNull, the
                ' lookup runs twice, and the row must contain the column either way.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, _Var_Row("DtEjra"))))
                ' The score sits in "Score" plus the same position, so Fi7 pairs with Score7.
                ' DBNull becomes 0, which makes the recomputed amount 0, so any positive amount
                ' then fails the comparison below.
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShoghl, _Var_Row("DtEjra"))))

                ' For this component a zero amount, including DBNull already mapped to 0, is an
                ' error with Type 2 and the IsNull message. Most later components in this branch
                ' record zero as a row with ClsGlobal._Alert.None instead.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    ' The control name suffix is looked up with the constant 1388, not the row's
                    ' DtEjra. It therefore depends only on the code and that constant, while the
                    ' column read above depends on the row's actual date.
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShoghl, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShoghl, 1388)
                    objKhata.Rows.Add(_Var_DataRow)

                Else
                    ' The expected amount uses a different date depending on
                    ' Selected_Hokm_For_Bedehi, again reading DBNull as _First. For _First the
                    ' whole DtEjra string goes to Calc_Zarib; for any other selection only the
                    ' first four characters of DtEjra_TbHBedehiKosor are passed.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' The entered amount must equal the score times the Calc_Zarib result,
                        ' rounded up with Ceiling from the imported System.Math. For example, a
                        ' score of 101 and a factor of 1.5 give 151.5, which rounds to 152; only
                        ' 152 passes, and 151 or 153 records the error. The Int64 amount is
                        ' compared with the Double result.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            ' This message is built locally rather than through
                            ' Get_Msg_Validation, with _Var_TitleKosor inserted twice. The title
                            ' was fetched for the code found at the row's DtEjra, so the text
                            ' names the component as it is looked up for that date.
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShoghl, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' This is the same comparison for the other selections, but the factor
                        ' comes from the first four characters of DtEjra_TbHBedehiKosor. With a
                        ' score of 200 and a factor of 2.25, the expected amount is Ceiling(450) =
                        ' 450, so an entry of 450 passes.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            ' Columns are set by name, so writing the control name before Type
                            ' here has the same effect as the order used in the other branches.
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShoghl, 1388)
                            _Var_DataRow("Type") = 2
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '**************************************************************************
                'Hogoogh Shahel   ماده 44 قانون
                '**************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, _Var_Row("DtEjra")))
                ' This uses the same Fi/Score pairing as the previous component, with positions
                ' looked up for ClsGlobal.CodePardakht.HaghShaghel and the row's DtEjra. The
                ' locals are overwritten, so the earlier component's title, amount and score play
                ' no part here.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghShaghel, _Var_Row("DtEjra"))))

                ' As with the previous component and unlike the ones that follow, a zero amount
                ' here is recorded with Type 2 and the IsNull message from Get_Msg_Validation.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    ' The control suffix again comes from the fixed argument 1388, so the control
                    ' stored is the NumFi one found for HaghShaghel at that value.
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShaghel, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShaghel, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                Else

                    ' A DBNull selection counts as _First, which matches how the earlier gate read
                    ' it. Every other selection takes the Else branch and uses the other date for
                    ' the factor.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Worked case: a score of 80 with a factor of 3 expects exactly 240. An
                        ' entry of 240 adds nothing, while 250 adds a Type 2 row with the locally
                        ' built message.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShaghel, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' For non-_First selections the factor comes from DtEjra_TbHBedehiKosor.
                        ' Two rows with the same DtEjra but different DtEjra_TbHBedehiKosor values
                        ' can therefore expect different amounts from the same score.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(CodePardakht.HaghShaghel, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '******************************************************************************
                ' Tafavote Tatbigh   ماده 53 قانون
                '******************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, _Var_Row("DtEjra")))
                ' This component has no Score read and no recomputation. Only zero and negative
                ' amounts are checked, so any positive amount is accepted as entered.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, _Var_Row("DtEjra"))))

                ' A zero amount here adds a row with a fixed literal message followed by the
                ' title, and Type ClsGlobal._Alert.None. _Validation is still set to False, so the
                ' function returns False even when these are the only rows recorded. The caller
                ' has to look at Type to treat them differently.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbigh, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                End If
                '*****************************************************************************************
                '-------------------------Fogholade Modiriat  ----------------------------------
                '*****************************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, _Var_Row("DtEjra")))
                ' This component is score-checked like the first two. The position found for
                ' FogholAdeModiriat and the row's DtEjra names both the Fi column and the Score
                ' column.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, _Var_Row("DtEjra"))))

                ' Zero here gives the row with the literal message and ClsGlobal._Alert.None, not
                ' the IsNull message used for the first two components.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, 1388)
                    objKhata.Rows.Add(_Var_DataRow)

                Else
                    ' The _First/other split is repeated in each score-checked block. A change to
                    ' how the factor date is chosen has to be made in every one of them to keep
                    ' the components consistent.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 45 and a factor of 100 expect exactly 4500, and any
                        ' other positive entry records the error.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' The parentheses around the score do not change the product. This
                        ' expression matches the other non-_First checks: score times the factor
                        ' for the first four characters of DtEjra_TbHBedehiKosor, rounded up.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeModiriat, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '*****************************************************************************************
                '------------------------------Fogholade Isargari-----------------------------
                '*****************************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, _Var_Row("DtEjra")))
                ' FogholAdeIsargari follows the same read pattern. If the position lookup gave a
                ' number with no matching Fi or Score column in the row, the DataRow indexer would
                ' throw rather than record an error row.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, _Var_Row("DtEjra"))))

                ' A zero amount for this component records a row with ClsGlobal._Alert.None. A row
                ' that simply lacks this item therefore still makes the call return False.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, 1388)
                    objKhata.Rows.Add(_Var_DataRow)

                Else
                    ' The selection is read again from the row instead of being stored once. The
                    ' outcome is the same as in every other block, because this function only
                    ' reads _Var_Row and never writes to it.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 12 with a factor of 250.5 gives 3006, which Ceiling
                        ' leaves as 3006, so that is the only accepted entry.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' The non-_First selections use the same rule with the factor taken from
                        ' DtEjra_TbHBedehiKosor's first four characters.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeIsargari, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '*****************************************************************************
                '--------------------Fogholade Neshanhaie Dolat-------------------------------
                '*****************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _Var_Row("DtEjra")))
                ' FogholAdeNeshanhaiDolai reads its amount and score through the position found
                ' for that code and DtEjra. The two lookups use the same arguments, so they name
                ' matching Fi and Score columns.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, _Var_Row("DtEjra"))))


                ' A zero amount is recorded with the literal message and ClsGlobal._Alert.None. A
                ' negative amount gives a Type 2 InVaild row. A positive amount goes on to the
                ' score comparison.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                Else
                    ' The DBNull-as-_First reading keeps this test in step with the range gate
                    ' near the top of the function.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 7 and a factor of 0.4 give 2.8, and Ceiling raises
                        ' that to 3. An entry of 3 passes and 2 fails.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' The factor again comes from DtEjra_TbHBedehiKosor's first four
                        ' characters for non-_First selections.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '*****************************************************************************
                '------------------------- Khadamat 3 soud dar manateghe , janzadegan----------------
                '*****************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _Var_Row("DtEjra")))
                ' The component for KhadamatDarManateghJangZadeh follows the same score-checked
                ' pattern, with its own position for the Fi and Score columns.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, _Var_Row("DtEjra"))))

                ' Zero is recorded with ClsGlobal._Alert.None and the literal message ending with
                ' this component's title.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                Else
                    ' The branch choice decides which date string reaches Calc_Zarib. Nothing else
                    ' about the comparison changes between the two paths.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 300 and a factor of 10 expect 3000 exactly.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' This is the same check for the other selections, with the factor date
                        ' taken from DtEjra_TbHBedehiKosor.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '*****************************************************************************************
                'Tadil Moghayer Ghanon Kar  بند و تبصره ماده 116 قانون
                '*****************************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, _Var_Row("DtEjra")))
                ' Tadil is score-checked with its own Fi and Score pair, found from the code and
                ' the row's DtEjra.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, _Var_Row("DtEjra"))))

                ' As for the other score-checked components after the first two, a zero amount
                ' only gives a row with ClsGlobal._Alert.None. It still makes the return value
                ' False.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                Else
                    ' The same _First test appears here; the recomputation depends on it only for
                    ' choosing the date passed to Calc_Zarib.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 55 and a factor of 20 expect exactly 1100.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' The non-_First path uses the first four characters of
                        ' DtEjra_TbHBedehiKosor as the factor input.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.Tadil, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '*****************************************************************************************
                ' Tafavote Band Yek 98 - 21 اسفند 1369 به اضافه 40 درصد این تفاوت 
                '*****************************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, _Var_Row("DtEjra")))
                ' TafavotBandYe98 reads both Fi and Score at the position found for its code and
                ' DtEjra.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, _Var_Row("DtEjra"))))
                ' A zero amount gives a row with ClsGlobal._Alert.None, a negative one a Type 2
                ' InVaild row, and a positive one the score comparison.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                Else
                    ' The selection test repeats with DBNull read as _First.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 9 and a factor of 33.4 give 300.6, which Ceiling
                        ' turns into 301. Only 301 is accepted.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' The other selections take the factor date from DtEjra_TbHBedehiKosor.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotBandYe98, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If

                '*****************************************************************************
                '------------------------Fogholade sakhti kar-------------------------------
                '*****************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra")))
                ' FogholadeSakhtiKar is score-checked in this branch, but in the 1370 branch it is
                ' only sign-checked.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra"))))
                ' Zero is recorded with ClsGlobal._Alert.None and the literal message for this
                ' component.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                Else
                    ' The date passed to Calc_Zarib depends on the selection, as in the other
                    ' blocks.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 16 with a factor of 125 expects 2000 exactly.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' For non-_First selections this uses the first four characters of
                        ' DtEjra_TbHBedehiKosor.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If

                '*****************************************************************************
                'Fogholade Vizhe
                '*****************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra")))
                ' FogholAdeVizheh is the only component here whose score is scaled before the
                ' factor is applied. Its Fi and Score columns come from the same position lookup.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra"))))
                ' A zero amount is recorded with ClsGlobal._Alert.None, like the other components
                ' after the first two.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                Else
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' For this component the score is multiplied by 1/100 before the factor. A
                        ' score of 250 gives 2.5, and with a factor of 1200 the expected amount is
                        ' Ceiling(3000) = 3000. Without the 1/100, every correctly entered amount
                        ' would be a hundred times smaller than the expected value and would fail.
                        If _Var_Meghdar <> Ceiling(_Var_Score * (1 / 100) * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' The other selections apply the same 1/100 scaling, with the factor taken
                        ' from DtEjra_TbHBedehiKosor's first four characters.
                        If _Var_Meghdar <> Ceiling((_Var_Score) * (1 / 100) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '*****************************************************************************
                '------------------------Fogholade Shoghl ----------------------------
                '*****************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra")))
                ' FogholadeShoghl is score-checked here, and it is also the only component whose
                ' zero-amount severity depends on the exact DtEjra.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra"))))
                _Var_Score = IIf(IsDBNull(_Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra")))), 0, _Var_Row("Score" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra"))))

                ' The error row is created and _Validation cleared before the date test. Both
                ' outcomes of that test add a row and make the function return False.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    ' This splits DtEjra into a year at characters 0-3, a month at 5-6 and a day
                    ' at 8-9, and compares each numerically through late binding. Dates before
                    ' 1392/03/27 get the row with ClsGlobal._Alert.None; that date and later get a
                    ' Type 2 IsNull error. For example, 1392/03/26 has month 3 and day 26, so it
                    ' is earlier, while 1392/04/01 has month 4. And and Or evaluate every operand,
                    ' so all substrings are taken.
                    If _Var_Row("DtEjra").ToString.Substring(0, 4) < 1392 Or (_Var_Row("DtEjra").ToString.Substring(0, 4) = 1392 And (_Var_Row("DtEjra").ToString.Substring(5, 2) < 3 Or (_Var_Row("DtEjra").ToString.Substring(5, 2) = 3 And _Var_Row("DtEjra").ToString.Substring(8, 2) < 27))) Then
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                    Else
                        ' From the date in the condition onward, a missing amount gets the IsNull
                        ' message from Get_Msg_Validation and Type 2, the same treatment as the
                        ' first two components.
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                    End If

                    ' The control name is set after the If, so both severities point at the same
                    ' NumFi control.
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    ' A negative amount is a Type 2 InVaild error whatever the date.
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1388)
                    _Var_DataRow("Type") = 2
                    objKhata.Rows.Add(_Var_DataRow)
                Else
                    ' The selection test for the score comparison follows the same rule as the
                    ' other components.
                    If IIf(IsDBNull(_Var_Row("Selected_Hokm_For_Bedehi")), ClsGlobal._Selected_Hokm_For_Bedehi._First, _Var_Row("Selected_Hokm_For_Bedehi")) = ClsGlobal._Selected_Hokm_For_Bedehi._First Then
                        ' Example: a score of 40 and a factor of 50 expect exactly 2000.
                        If _Var_Meghdar <> Ceiling(_Var_Score * Calc_Zarib(_Var_Row("DtEjra").ToString, 0)) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    Else
                        ' The non-_First path uses DtEjra_TbHBedehiKosor's first four characters
                        ' for the factor.
                        If _Var_Meghdar <> Ceiling(((_Var_Score) * Calc_Zarib(_Var_Row("DtEjra_TbHBedehiKosor").ToString.Substring(0, 4), 0))) Then
                            _Var_DataRow = objKhata.NewRow()
                            _Validation = False
                            _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                            _Var_DataRow("Msg") = "با توجه به مقدار وارد شده امتیاز " & _Var_TitleKosor.ToString & " ، مبلغ " & _Var_TitleKosor & " اشتباه می باشد "
                            _Var_DataRow("Type") = 2
                            _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1388)
                            objKhata.Rows.Add(_Var_DataRow)
                        End If
                    End If
                End If
                '*****************************************************************************************
                'Tafavot Tatbigh Maghamat
                '*****************************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, _Var_Row("DtEjra")))
                ' TafavotTatbighMaghamat reads only its Fi column. There is no Score and no
                ' recomputation, so any positive amount passes.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, _Var_Row("DtEjra"))))

                ' Zero adds the row with the literal message and ClsGlobal._Alert.None; negative
                ' adds a Type 2 InVaild row.
                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTatbighMaghamat, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                End If
                '*****************************************************************************************
                ' Mabeoe Tafavot Tbasare malyat Bar Ezafe Kar Isargaran ز.م.87
                '*****************************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, _Var_Row("DtEjra")))
                ' MabeoTefavoteT2BandZM87Isaragran is also sign-checked only, with its Fi column
                ' found for the row's DtEjra.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, _Var_Row("DtEjra"))))

                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                End If
                '*****************************************************************************************
                ' Hadeagale Daryafti
                '*****************************************************************************************
                _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _Var_Row("DtEjra")))
                ' HadeaghlDaryafti is sign-checked only in this branch, as it is in the 1370
                ' branch.
                _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _Var_Row("DtEjra"))))

                If _Var_Meghdar = 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                    _Var_DataRow("Type") = ClsGlobal._Alert.None
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                ElseIf _Var_Meghdar < 0 Then
                    _Var_DataRow = objKhata.NewRow()
                    _Validation = False
                    _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                    _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                    _Var_DataRow("Type") = 2
                    _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, 1388)
                    objKhata.Rows.Add(_Var_DataRow)
                End If

                '*****************************************************************************************
                '  Fogholade Isargari makammat Made 51
                '*****************************************************************************************
                If Not _Form580_FogholadeIsargari51_Delete Then
                    ' This block runs only when _Form580_FogholadeIsargari51_Delete is False. When
                    ' that flag is True, this component adds no row whatever its amount, and its
                    ' Fi column is not read.
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, _Var_Row("DtEjra")))
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, _Var_Row("DtEjra"))))
                    ' Zero gives the row with ClsGlobal._Alert.None, and a negative amount gives a
                    ' Type 2 InVaild row.
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, 1388)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeIsargariMade51, 1388)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                End If
            Else
                ' In the 1370 to 1387 period, Goroh is limited to 1 to 20. The components
                ' that follow are checked only for zero and for negative values; no amount is
                ' recomputed from a score.
                If IIf(IsDBNull(_Var_Row("DtEjra")), "", _Var_Row("DtEjra")).Substring(0, 4) >= 1370 Then
                    ' This branch uses its own label text for the group field but the same
                    ' NumTabaghe control as the 1388 branch, so the form focuses the same input in
                    ' both cases.
                    If IIf(IsDBNull(_Var_Row("Goroh")), 0, _Var_Row("Goroh")) <= 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, "گروه", _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "گروه", "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumTabaghe"
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf IIf(IsDBNull(_Var_Row("Goroh")), 0, _Var_Row("Goroh")) > 20 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, "گروه", _Var_Position + 1)
                        ' For a Goroh of 21 or more, the IsGreat message receives 20 as its limit
                        ' argument, which matches the bound tested.
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsGreat, "گروه", 20)
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumTabaghe"
                        objKhata.Rows.Add(_Var_DataRow)
                        _Validation = False
                    End If

                    '------------- _Exe_GetKosor -------------------------------

                    'Hogoogh Mabna  ماده 43 قانون
                    '**************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, _Var_Row("DtEjra")))
                    ' HoghoghMabna is read only in the two older branches; the 1388 branch starts
                    ' from HaghShoghl instead. Its Fi column is found for the row's DtEjra.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, _Var_Row("DtEjra"))))


                    ' A zero base amount gets the IsNull message from Get_Msg_Validation but Type
                    ' ClsGlobal._Alert.None. The 1388 branch does not use that combination.
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, _Var_TitleKosor, "")
                        ' Here the suffix lookup uses 1370, the lower bound of this branch, in
                        ' place of the 1388 used in the newer branch.
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, 1370)
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '--------------------------------------------------------
                    'Fogholade Shoghl
                    '**************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra")))
                    ' In this branch FogholadeShoghl uses the same IsNull-with-None pattern as
                    ' HoghoghMabna, and its severity does not depend on the date.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra"))))

                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If

                    '*****************************************************************************************
                    'Afzayeshe Sanavati
                    '*****************************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshSanavati, _Var_Row("DtEjra")))
                    ' From AfzayeshSanavati on, each component in this branch has one shape. Zero
                    ' gives the literal-message row with ClsGlobal._Alert.None, a negative amount
                    ' gives InVaild with Type 2, and a positive amount passes.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshSanavati, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshSanavati, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshSanavati, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.AfzayeshSanavati, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If


                    'Hadeagale Daryafti : آنقدار که دریافت می کرده
                    '*****************************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _Var_Row("DtEjra")))
                    ' HadeaghlDaryafti is checked in both the 1388 and 1370 branches. The column
                    ' is found by position for the row's date, while the control suffix is looked
                    ' up with 1370 here and 1388 there.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HadeaghlDaryafti, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************************
                    ' Fogholade  Jazb
                    '*****************************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.fogholadeJazb, _Var_Row("DtEjra")))
                    ' Each block reads the row afresh and none depends on an earlier block's
                    ' result. The order of blocks only sets the order of the rows appended to
                    ' objKhata.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.fogholadeJazb, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.fogholadeJazb, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.fogholadeJazb, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.fogholadeJazb, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************************
                    ' Haghe Masoliat
                    '*****************************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HaghMasoliat, _Var_Row("DtEjra")))
                    ' For HaghMasoliat, a DBNull amount and an explicit 0 both land in the zero
                    ' branch, because the IIf maps DBNull to 0 before the comparison.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghMasoliat, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghMasoliat, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghMasoliat, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghMasoliat, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************************
                    'Tarmim Fogholadehaiy Mostamarri Jazb
                    '*****************************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.TarmimFogholAdeJazb, _Var_Row("DtEjra")))
                    ' TarmimFogholAdeJazb is looked up independently of fogholadeJazb. A row can
                    ' fill one and leave the other at zero, which records a single row with
                    ' ClsGlobal._Alert.None.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TarmimFogholAdeJazb, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TarmimFogholAdeJazb, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TarmimFogholAdeJazb, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TarmimFogholAdeJazb, 1370)
                        objKhata.Rows.Add(_Var_DataRow)


                    End If
                    '*****************************************************************************************
                    'Fogholade sakhti kar
                    '*****************************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra")))
                    ' In this branch FogholadeSakhtiKar is checked only for sign; no Score column
                    ' is read, unlike its block in the 1388 branch.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeSakhtiKar, 1370)
                        objKhata.Rows.Add(_Var_DataRow)

                    End If
                    '*****************************************************************************
                    'Fogholade Vizhe
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra")))
                    ' FogholAdeVizheh is also sign-checked only here, so neither the 1/100 scaling
                    ' nor any score comparison applies to dates in this range.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeVizheh, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************************
                    'Fogholad Barjestegi e gruhi
                    '*****************************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeBarjestegi, _Var_Row("DtEjra")))
                    ' FogholAdeBarjestegi accepts any positive amount; no upper limit is tested.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeBarjestegi, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeBarjestegi, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeBarjestegi, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeBarjestegi, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'Tafavot tabiig pezeshki
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTabiigh, _Var_Row("DtEjra")))
                    ' If two codes returned the same position for this date, they would read the
                    ' same Fi column, and a zero there would add one row for each code.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTabiigh, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTabiigh, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTabiigh, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotTabiigh, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'Tafavot haqooq bahiat alami
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, _Var_Row("DtEjra")))
                    ' The title comes from the code that
                    ' _GetCodePardakht_For_Position_Contain_bedehi returns for this code and
                    ' DtEjra, not directly from the enum member. Field and Msg therefore follow
                    ' that lookup.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.TafavotHoghoghBaHiatAlemi, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'Mahrimiat Rosta
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.MahrimiatRosta, _Var_Row("DtEjra")))
                    ' With a position passed, Field holds the row number instead of the title, and
                    ' the title then appears only at the end of Msg.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MahrimiatRosta, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MahrimiatRosta, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MahrimiatRosta, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.MahrimiatRosta, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'Jazbe Manateghe Mahrom
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.JazbManateghMahrom, _Var_Row("DtEjra")))
                    ' The zero and negative outcomes both look up the control suffix with 1370, so
                    ' both rows for JazbManateghMahrom point at the same control.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.JazbManateghMahrom, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.JazbManateghMahrom, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.JazbManateghMahrom, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.JazbManateghMahrom, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'haq fani
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.haghFani, _Var_Row("DtEjra")))
                    ' haghFani follows the common shape of this branch: its Fi column is found for
                    ' the row's DtEjra and checked only for zero and sign.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.haghFani, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.haghFani, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.haghFani, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.haghFani, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'Fogholade esteinai
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeEstesNai, _Var_Row("DtEjra")))
                    ' FogholAdeEstesNai is sign-checked the same way. A zero value records a row
                    ' with ClsGlobal._Alert.None that still makes the call return False.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeEstesNai, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeEstesNai, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeEstesNai, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeEstesNai, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'Hagh sarparasti
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HaghSarparasti, _Var_Row("DtEjra")))
                    ' HaghSarparasti reads its Fi column at the position for its code and the
                    ' row's date, with DBNull mapped to 0.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghSarparasti, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghSarparasti, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghSarparasti, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HaghSarparasti, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '*****************************************************************************
                    'Fogholade nobat kari
                    '*****************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNobatKari, _Var_Row("DtEjra")))
                    ' FogholAdeNobatKari is the last component of the 1370 branch. After it,
                    ' control leaves the branch and the function returns the accumulated
                    ' _Validation.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNobatKari, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNobatKari, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = " یکی از بند های مشمول کسور بازنشستگی می باشد . چنانچه این بند در حکم وجود دارد ، آن را ثبت نمایید " & _Var_TitleKosor
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNobatKari, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholAdeNobatKari, 1370)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If

                Else
                    ' Rows whose DtEjra year part is below 1370 land here, and Goroh must be 1 to
                    ' 12. DBNull, zero or a negative value gives IsNull. After this, only
                    ' HoghoghMabna and FogholadeShoghl are checked, both for sign only.
                    If IIf(IsDBNull(_Var_Row("Goroh")), 0, _Var_Row("Goroh")) <= 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, "گروه", _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "گروه", "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumTabaghe"
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf IIf(IsDBNull(_Var_Row("Goroh")), 0, _Var_Row("Goroh")) > 12 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, "گروه", _Var_Position + 1)
                        ' Example: a Goroh of 13 fails the upper test and gets IsGreat with 12 as
                        ' the limit, while 12 passes.
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsGreat, "گروه", 12)
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumTabaghe"
                        objKhata.Rows.Add(_Var_DataRow)
                        _Validation = False
                    End If

                    '------------- _Exe_GetKosor -------------------------------

                    'Hogoogh Mabna  ماده 43 قانون
                    '**************************************************************************
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, _Var_Row("DtEjra")))
                    ' As in the 1370 branch, a zero HoghoghMabna gets the IsNull message with
                    ' ClsGlobal._Alert.None, and a negative one gets a Type 2 InVaild row.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        ' For this oldest range the control suffix is looked up with 1360.
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, 1360)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.HoghoghMabna, 1360)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                    '-------------------------Fogholade shoghl-------------------------------
                    _Var_TitleKosor = GetString_CodePardakht(_GetCodePardakht_For_Position_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra")))
                    ' This is the last check in the function. Whatever the checks above left in
                    ' _Validation is returned, with every recorded problem already added to
                    ' objKhata.
                    _Var_Meghdar = IIf(IsDBNull(_Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra")))), 0, _Var_Row("Fi" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, _Var_Row("DtEjra"))))
                    If _Var_Meghdar = 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = ClsGlobal._Alert.None
                        ' The zero and negative rows for this component share a control name
                        ' looked up with 1360, matching the HoghoghMabna block above.
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1360)
                        objKhata.Rows.Add(_Var_DataRow)
                    ElseIf _Var_Meghdar < 0 Then
                        _Var_DataRow = objKhata.NewRow()
                        _Validation = False
                        _Var_DataRow("Field") = IIf(_Var_Position = -1, _Var_TitleKosor, _Var_Position + 1)
                        _Var_DataRow("Msg") = ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, _Var_TitleKosor, "")
                        _Var_DataRow("Type") = 2
                        _Var_DataRow(_Control_Name) = "NumFi" & _GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht.FogholadeShoghl, 1360)
                        objKhata.Rows.Add(_Var_DataRow)
                    End If
                End If
            End If
        End If

    End Function
#End Region

End Class
