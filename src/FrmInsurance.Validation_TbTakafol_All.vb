' Checks each dependant row in GrdinfoTakafol, collecting one objDataTableKhata row per failed
' rule and showing them in a modal FrmKhata at the end. For each grid row the field checks run
' first: Code_TbTakafol, birth date, Family, Name, NFather, Jensiat and Nesbat, each on its own
' freshly made error row. The Code_TbTakafol check also queries ClsTbTakafolAccess and
' ClsPrsAccess to find a code held under another ID_TbPrs. Only while the shared Result flag is
' still True do the relationship rules run, comparing the row with the form's TxtName, TxtNFather,
' CmbJensiat, CmbStatus_Taahol and CmbStatusWife, followed by two whole-grid counts by
' Nesbat_TbTakafol. The function returns Result, which the dialog does not change.
Partial Public Class FrmInsurance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when no check cleared Result. Errors are collected as they are found
    ''' rather than stopping at the first one, so one call can report many problems across many grid
    ''' rows. Almost every failure both adds a row and sets Result to False. The exception is the
    ''' two age messages under the Calc_Per_Bazneshastegi test, which add a khata row but leave
    ''' Result as it was.
    ''' </summary>
    Function _Validation_TbTakafol_All() As Boolean
        Dim Result As Boolean = True

        _LoadData_Takafol(False)
        ' The DataColumnCollection indexer returns Nothing for an unknown name, so Name and Family
        ' are added only on the first call, and a repeat call does not try to add a duplicate
        ' column. Type, Msg and Index are written below without being added here, so they must
        ' already exist on objDataTableKhata or the row assignments throw.
        If IsNothing(objDataTableKhata.Columns("Name")) = True Then
            objDataTableKhata.Columns.Add("Name")
            objDataTableKhata.Columns.Add("Family")
        End If
        Dim r As DataRow = objDataTableKhata.NewRow

        ' Each grid row is checked in turn. Result is one flag for the whole loop. Once any field
        ' of any row fails, the relationship blocks guarded by Result = True are skipped for that
        ' row and for all later rows, while the plain field checks still run for each row.
        For Each r_inners As Janus.Windows.GridEX.GridEXRow In GrdinfoTakafol.GetRows
            ' This first error row gets Type up front. The rows made later for the other fields
            ' get Type only in the branch that reports a failure.
            r = objDataTableKhata.NewRow
            r("Name") = r_inners.Cells("Name_TbTakafol").Value
            r("Family") = r_inners.Cells("Family_TbTakafol").Value
            r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)


            'کدملی
            '*******************************************************************************
            If r_inners.Cells("Code_TbTakafol").Value = String.Empty Then
                ' The Code_TbTakafol checks are tried in order and stop at the first one that
                ' fails: empty, then not numeric, then too long. Only a value that passes all
                ' three is looked up in the stored records. The error row is added only in a
                ' failing branch, so a passing field leaves no row behind.
                r("Msg") = "کد ملی باید دارای مقدار باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf Not IsNumeric(r_inners.Cells("Code_TbTakafol").Value) Then
                ' IsNumeric accepts any text Visual Basic can convert to a number, so it is the
                ' separate length test that bounds how many characters the code may have.
                r("Msg") = "مقدار کد ملی نامعتبر می باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf r_inners.Cells("Code_TbTakafol").Value.Length > ClsTbTakafolData._GetMaxLength("Code_TbTakafol") Then
                ' The limit shown in the message comes from the same
                ' ClsTbTakafolData._GetMaxLength call as the test, so the text matches the length
                ' actually enforced.
                r("Msg") = " طول کد ملی نباید بیش تر از " & ClsTbTakafolData._GetMaxLength("Code_TbTakafol") & "  رقم باشد "
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False
            Else
                ' The code has passed every format test, so the stored records are searched for it
                ' with only _selection, set to _No_Logged, and _Code_TbTakafol filled on the
                ' InfoTable.
                Dim p As New ClsTbTakafolData.InfoTable
                p._selection = ClsGlobal._Selection_Log._No_Logged
                p._Code_TbTakafol = r_inners.Cells("Code_TbTakafol").Value
                Dim pAccess As New ClsTbTakafolAccess
                Dim dt As ClsTbTakafolData = pAccess._Search(p, False, Nothing, ClsGlobal._TypeDataBase.None, "")
                ' Zero matches means the code is not yet stored, and nothing is reported. More
                ' than one match is an error in every case. With exactly one match, the code is an
                ' error only when its ID_TbPrs differs from _Nserial_ID_TbPrs; a code already held
                ' under the person on the form passes.
                If dt.Rows.Count <> 0 Then
                    If dt.Rows.Count > 1 Then
                        r("Msg") = "کد ملی بیش از یک بار در سامانه ثبت شده است"
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        objDataTableKhata.Rows.Add(r)
                        Result = False
                    Else

                        ' Example: the single match has ID_TbPrs 42 while _Nserial_ID_TbPrs is 17.
                        ' The ClsPrs record 42 is fetched, and its Name, Family and Code go into
                        ' the message. If both values were 17, no row would be added.
                        If dt.Rows(0)("ID_TbPrs") <> _Nserial_ID_TbPrs Then
                            Dim pPrs_fild As New ClsPrs.InfoTable
                            pPrs_fild._ID_TbPrs = dt.Rows(0)("ID_TbPrs")

                            Dim pPrsAccess As New ClsPrsAccess
                            Dim dt_tbPrs As ClsPrs = pPrsAccess._Search(pPrs_fild, ClsGlobal._TypeDataBase.None, "")

                            ' Only the first row of the ClsPrs result is read. Code goes through
                            ' CStr because these parts are joined with +, and with + a non-string
                            ' operand makes Visual Basic attempt numeric addition instead of
                            ' joining text.
                            r("Msg") = " کد ملی  در سامانه تحت تکفل " + dt_tbPrs(0)("Name") + " " + dt_tbPrs(0)("Family") + " با کد پرسنلی " + CStr(dt_tbPrs(0)("Code")) + " ثبت شده است "
                            r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                            objDataTableKhata.Rows.Add(r)
                            Result = False
                        End If
                    End If
                End If
            End If
            '*******************************************************************************
            r = objDataTableKhata.NewRow
            ' A new error row is made for each field so that one grid row can report several
            ' failures. Adding a DataRow that already belongs to the table throws, so the previous
            ' row cannot be reused once it has been added.
            r("Name") = r_inners.Cells("Name_TbTakafol").Value
            r("Family") = r_inners.Cells("Family_TbTakafol").Value

            'DtBorn_TbTakafol
            '*******************************************************************************
            If r_inners.Cells("DtBorn_TbTakafol").Value = String.Empty Then
                ' Birth date is tested for empty, then for length, and only then passed to
                ' ClsGlobal.Validate_Date, so that call never receives empty or over-long text.
                r("Msg") = "تاریخ تولد باید دارای مقدار باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf r_inners.Cells("DtBorn_TbTakafol").Value.Length > ClsTbTakafolData._GetMaxLength("DtBorn_TbTakafol") Then
                ' Only an over-long date is rejected here. A shorter one falls through to
                ' Validate_Date, which decides whether it is acceptable.
                r("Msg") = "طول تاریخ تولد باید " & ClsTbTakafolData._GetMaxLength("DtBorn_TbTakafol") & " حرف باشد "
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False
            ElseIf ClsGlobal.Validate_Date(r_inners.Cells("DtBorn_TbTakafol").Value, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
                ' Any ClsGlobal.ValidationResult other than Valid is treated the same way and
                ' yields this single message.
                r("Msg") = "مقدار تاریخ تولد نامعتبر می باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False
            End If
            ''*******************************************************************************

            r = objDataTableKhata.NewRow
            r("Name") = r_inners.Cells("Name_TbTakafol").Value
            r("Family") = r_inners.Cells("Family_TbTakafol").Value

            'Family_TbTakafol
            '*******************************************************************************************
            If r_inners.Cells("Family_TbTakafol").Value = String.Empty Then
                ' Family_TbTakafol follows the same two-step rule as Name_TbTakafol and
                ' NFather_TbTakafol below: empty first, then longer than the column limit from
                ' _GetMaxLength.
                r("Msg") = "نام خانوادگی باید دارای مقدار باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf r_inners.Cells("Family_TbTakafol").Value.Length > ClsTbTakafolData._GetMaxLength("Family_TbTakafol") Then
                r("Msg") = "طول نام خانوادگی باید " & ClsTbTakafolData._GetMaxLength("Family_TbTakafol") & " حرف باشد "
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False
            End If

            ''*******************************************************************************************

            r = objDataTableKhata.NewRow
            ' Name and Family are copied into every error row before their own checks run. Every
            ' message for this grid row therefore carries whatever those cells hold, including
            ' blank values.
            r("Name") = r_inners.Cells("Name_TbTakafol").Value
            r("Family") = r_inners.Cells("Family_TbTakafol").Value

            '' Name_TbTakafol
            ''*********************************************************************

            If r_inners.Cells("Name_TbTakafol").Value = String.Empty Then
                r("Msg") = "نام باید دارای مقدار باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf r_inners.Cells("Name_TbTakafol").Value.Length > ClsTbTakafolData._GetMaxLength("Name_TbTakafol") Then
                r("Msg") = "طول نام باید " & ClsTbTakafolData._GetMaxLength("Name_TbTakafol") & " حرف باشد "
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False
            End If

            ''*********************************************************************

            r = objDataTableKhata.NewRow
            r("Name") = r_inners.Cells("Name_TbTakafol").Value
            r("Family") = r_inners.Cells("Family_TbTakafol").Value

            '' NFather_TbTakafol
            ''*********************************************************************

            If r_inners.Cells("NFather_TbTakafol").Value = String.Empty Then
                r("Msg") = "نام پدر باید دارای مقدار باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf r_inners.Cells("NFather_TbTakafol").Value.Length > ClsTbTakafolData._GetMaxLength("NFather_TbTakafol") Then
                r("Msg") = "طول نام پدر باید " & ClsTbTakafolData._GetMaxLength("NFather_TbTakafol") & " حرف باشد "
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False
            End If

            ''*********************************************************************

            r = objDataTableKhata.NewRow
            r("Name") = r_inners.Cells("Name_TbTakafol").Value
            r("Family") = r_inners.Cells("Family_TbTakafol").Value

            '' Jensiat_TbTakafol
            ''*********************************************************************

            If r_inners.Cells("Jensiat_TbTakafol").Value = 0 Then
                ' Jensiat_TbTakafol holds a numeric code, so zero rather than an empty string
                ' counts as missing. The value is then checked as numeric, its text length is
                ' checked against the limit, and finally it must exist in the domain table.
                r("Msg") = "جنسیت باید دارای مقدار باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf Not IsNumeric(r_inners.Cells("Jensiat_TbTakafol").Value) Then
                r("Msg") = "مقدار جنسیت نامعتبر می باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf r_inners.Cells("Jensiat_TbTakafol").Value.ToString.Length > ClsTbTakafolData._GetMaxLength("Jensiat_TbTakafol") Then
                ' ToString is used because the cell holds a number, so the length measured is that
                ' of its text form; for example, a value of 12 has length 2.
                r("Msg") = "طول جنسیت باید " & ClsTbTakafolData._GetMaxLength("Jensiat_TbTakafol") & " حرف باشد "
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            Else

                ' ClsDomain is built fresh for the _Jensiat list and filtered in memory by
                ' Id_Domain. Example: a cell value of 3 gives the filter Id_Domain=3. The value
                ' passes only when exactly one domain row has that id; finding none or more than
                ' one both give the invalid-value message.
                Dim _dataview_dom As New DataView
                _dataview_dom.Table = New ClsDomain(ClsGlobal._Enum._Jensiat, False)
                _dataview_dom.RowFilter = "Id_Domain=" & CStr(r_inners.Cells("Jensiat_TbTakafol").Value)

                If _dataview_dom.Count <> 1 Then
                    r("Msg") = "مقدار جنسیت نامعتبر می باشد"
                    r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    objDataTableKhata.Rows.Add(r)
                    Result = False
                End If
            End If

            ''*********************************************************************

            r = objDataTableKhata.NewRow
            r("Name") = r_inners.Cells("Name_TbTakafol").Value
            r("Family") = r_inners.Cells("Family_TbTakafol").Value

            '' Nesbat_TbTakafol
            ''*********************************************************************

            If r_inners.Cells("Nesbat_TbTakafol").Value = 0 Then
                ' Nesbat_TbTakafol goes through the same four steps as Jensiat_TbTakafol, checked
                ' against the _Nesbat domain list instead.
                r("Msg") = "نسبت باید دارای مقدار باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf Not IsNumeric(r_inners.Cells("Nesbat_TbTakafol").Value) Then
                r("Msg") = "مقدار وارد نسبت نامعتبر می باشد"
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            ElseIf r_inners.Cells("Nesbat_TbTakafol").Value.ToString.Length > ClsTbTakafolData._GetMaxLength("Nesbat_TbTakafol") Then
                r("Msg") = "طول نسبت باید " & ClsTbTakafolData._GetMaxLength("Nesbat_TbTakafol") & " حرف باشد "
                r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                objDataTableKhata.Rows.Add(r)
                Result = False

            Else
                Dim _dataview_dom As New DataView
                _dataview_dom.Table = New ClsDomain(ClsGlobal._Enum._Nesbat, False)
                _dataview_dom.RowFilter = "Id_Domain=" & CStr(r_inners.Cells("Nesbat_TbTakafol").Value)

                If _dataview_dom.Count <> 1 Then
                    r("Msg") = "مقدار نسبت نامعتبر می باشد"
                    r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    objDataTableKhata.Rows.Add(r)

                    Result = False
                End If
            End If

            ''*********************************************************************

            If Result = True Then
                ' This block runs only while no error has been recorded yet. For a Mard row whose
                ' Nesbat_TbTakafol is Child or navade, Calc_Per_Bazneshastegi is called with the
                ' birth date and _Dt_Ejra. Sanavat_Mojaz_Ast, read after that call, drives the two
                ' age messages.
                Dim Sanavat_Mojaz_Ast As Integer = 0, Maah_Mojaz_Ast As Integer = 0, Rooz_Mojaz_Ast As Integer = 0
                If r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard And (r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.Child Or r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.navade) Then
                    If ClsGlobal.Calc_Per_Bazneshastegi(r_inners.Cells("DtBorn_TbTakafol").Value, _Dt_Ejra, Sanavat_Mojaz_Ast, Maah_Mojaz_Ast, Rooz_Mojaz_Ast, False) <> 0 Then
                        ' Example: a value of 26 with _Mahjor occupation gives the first message,
                        ' and 21 with _DaneshAmoz gives the second. A value of 21 with _Mahjor
                        ' gives neither, because the first test needs more than 25. These messages
                        ' reuse the Nesbat error row, which was not added because Result is True
                        ' here, and they leave Result unchanged.
                        If Sanavat_Mojaz_Ast > 25 And (r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._Status_Child._Mahjor) Then '' اگر مادون باشه
                            r("Name") = r_inners.Cells("Name_TbTakafol").Value
                            r("Family") = r_inners.Cells("Family_TbTakafol").Value
                            r("Msg") = " کفالت فرزندان پسر تا 25 سالگی تمام به شرط دانشجو بودن قابل قبول می باشد  " & ClsTbTakafolData._GetMaxLength("Nesbat_TbTakafol")
                            r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                            objDataTableKhata.Rows.Add(r)
                        ElseIf Sanavat_Mojaz_Ast > 20 And (r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._Status_Child._DaneshAmoz) Then '' اگر مادون باشه
                            r("Name") = r_inners.Cells("Name_TbTakafol").Value
                            r("Family") = r_inners.Cells("Family_TbTakafol").Value
                            r("Msg") = " کفالت فرزندان پسر تا 18 سالگی تمام به شرط دانش آموز بودن قابل قبول می باشد  " & ClsTbTakafolData._GetMaxLength("Nesbat_TbTakafol")
                            r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                            objDataTableKhata.Rows.Add(r)
                        End If

                    ElseIf r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Zan And (r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.Child Or r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.navade) Then
                        If r_inners.Cells("Status_Taahol_TbTakafol").Value <> ClsGlobal._Taahol.mojarrad _
                                            Or r_inners.Cells("Status_Taahol_TbTakafol").Value <> ClsGlobal._Taahol.Motallaghe _
                                            Or r_inners.Cells("Status_Taahol_TbTakafol").Value <> ClsGlobal._Taahol.Moail Then

                        End If

                    End If
                End If
            End If

            ''*********************************************************************
            ''' سن و جنسیت
            If Result = True Then
                ' The second rule block also runs only while Result is True. Calc_SanavatKhedmat
                ' receives the cell's display Text rather than its Value, with _Dt_Ejra as the
                ' second date. _Sanavat, read after the call, is the count compared with 6, 19 and
                ' 25 below.
                Dim _Sanavat As Integer = 0
                Dim _Maah As Integer = 0
                Dim Rooz_Mojaz As Integer = 0

                ClsGlobal.Calc_SanavatKhedmat(r_inners.Cells("DtBorn_TbTakafol").Text, _Dt_Ejra, _Sanavat, _Maah, Rooz_Mojaz)

                ' The rules are chosen by Nesbat_TbTakafol: Child or navade, wife, father or
                ' Mother, and brother or sister. Any other value gets no relationship check.
                ' Within each branch the ElseIf chain stops at the first rule that fails, so a
                ' grid row gets at most one message from it.
                If r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.Child Or r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.navade Then
                    ' A is True for a Child row when the person on the form, CmbJensiat, is Mard.
                    ' Since the outer test admits only Child or navade, A here depends on the
                    ' Child value alone.
                    Dim A As Boolean = (r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.Child Or r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.Child_Alil) And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard

                    ' For such a row, the dependant's NFather_TbTakafol must equal the form's
                    ' TxtName after both go through ClsGlobal._FixFarsi and then Trim.
                    If A And ClsGlobal._FixFarsi(TxtName.Text).Trim() <> ClsGlobal._FixFarsi(r_inners.Cells("NFather_TbTakafol").Text).Trim() Then

                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = " نام پدر " & r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نام " & TxtName.Text & " " & TxtFamily.Text & " متفاوت است "

                        Result = False
                        ' Only these relationship messages fill Index. The field messages above
                        ' identify the grid row by Name and Family alone.
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Moteaahel _
                        Or (r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard And (r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Moail _
                                                                                         Or r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Motakafel _
                                                                                         Or r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Motallaghe)) _
                          Or (r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Zan And r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Motakafel) Then
                        ' The marital rule for this branch: Moteaahel is rejected for either
                        ' gender, Moail, Motakafel or Motallaghe are rejected for a Mard row, and
                        ' Motakafel is rejected for a Zan row.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با وضعیت تاهل " & r_inners.Cells("Status_Taahol_TbTakafol").Text & " و جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._Daneshjo And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._DaneshAmoz And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._GhirShaghel Then

                        ' Occupation must be _Daneshjo, _DaneshAmoz or _GhirShaghel. Any other
                        ' value is reported using the cell's display Text.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با وضعیت اشتغال " & r_inners.Cells("OccupationState_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf _Sanavat > 25 And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard Then
                        ' The age rules apply to Mard rows and are tried in order after the
                        ' occupation rule. Over 25 fails in every case. From 20 to 25, a row fails
                        ' unless it is _Daneshjo. From 7 to 19, a row fails unless it is
                        ' _DaneshAmoz, _Daneshjo or _GhirShaghel. Example: a Mard Child with a
                        ' value of 22 and _DaneshAmoz passes the occupation rule, skips the
                        ' over-25 rule and fails the 20-to-25 rule. Zan rows meet no age rule in
                        ' this chain.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با سن " & _Sanavat & " و جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf _Sanavat > 19 And _Sanavat <= 25 And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard _
                                                            And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._Daneshjo Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با سن " & _Sanavat & " و جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & _
                                    "  وضعیت اشتغال " & r_inners.Cells("OccupationState_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf _Sanavat > 6 And _Sanavat <= 19 And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard _
                                                              And (r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._DaneshAmoz _
                                                              And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._Daneshjo _
                                                               And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._GhirShaghel) Then
                        ' A Mard row with a value of 6 or under matches none of these age tests,
                        ' so only the earlier rules apply to it.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با سن " & _Sanavat & " و جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & _
                                    "  وضعیت اشتغال " & r_inners.Cells("OccupationState_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    End If


                ElseIf r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.wife Then
                    ' Wife branch. The dependant must not share CmbJensiat's gender and must have
                    ' Moteaahel status. The form's own CmbStatus_Taahol must be Moteaahel for a
                    ' Mard, or either Moteaahel or Motakafel for a Zan.
                    If r_inners.Cells("Jensiat_TbTakafol").Value = CmbJensiat.SelectedValue Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf r_inners.Cells("Status_Taahol_TbTakafol").Value <> ClsGlobal._Taahol.Moteaahel Then
                        ' This point is reached only when the genders differ. The dependant's own
                        ' Status_Taahol_TbTakafol must be Moteaahel.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نسبت " & r_inners.Cells("Nesbat_TbTakafol").Text & " با وضعیت تاهل ، " & r_inners.Cells("Status_Taahol_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf CmbStatus_Taahol.SelectedValue <> ClsGlobal._Taahol.Moteaahel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard Then
                        ' This rule and the next look at the person on the form rather than the
                        ' dependant. Here, a Mard must be Moteaahel.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " با وضعیت تاهل " & CmbStatus_Taahol.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf CmbStatus_Taahol.SelectedValue <> ClsGlobal._Taahol.Motakafel And CmbStatus_Taahol.SelectedValue <> ClsGlobal._Taahol.Moteaahel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan Then
                        ' A Zan on the form passes this rule with either Motakafel or Moteaahel;
                        ' any other status fails.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با عنوان " & r_inners.Cells("Nesbat_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " با وضعیت تاهل " & CmbStatus_Taahol.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf CmbStatusWife.SelectedValue <> ClsGlobal._Status_Wife._Malol And CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Motakafel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan Then
                        ' A Zan on the form with Motakafel status may hold a wife-branch dependant
                        ' only when CmbStatusWife is _Malol.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نداشتن معلولیت نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " با وضعیت تاهل " & CmbStatus_Taahol.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf CmbStatusWife.SelectedValue = ClsGlobal._Status_Wife._Malol And CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Motakafel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan _
                        And (r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._Farhangi Or r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._ShaghelEdaratDolati _
                            Or r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._ShaghelGhirDolati Or r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._Azad) Then
                        ' Even with _Malol, the dependant fails when the occupation is _Farhangi,
                        ' _ShaghelEdaratDolati, _ShaghelGhirDolati or _Azad.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " شاغل نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " با وضعیت تاهل " & CmbStatus_Taahol.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    End If

                ElseIf r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.father Or r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.Mother Then
                    ' Father and Mother rows: the gender must match the relation, and a father's
                    ' Name_TbTakafol must equal the form's TxtNFather. Neither parent may have one
                    ' of the four occupations tested last. No marital or age rule applies to
                    ' parents.
                    If r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.father And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Zan Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = "جنسیت " & r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نسبت پدر باید مرد باشد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.Mother And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = "جنسیت " & r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نسبت مادر باید زن باشد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf ClsGlobal._FixFarsi(TxtNFather.Text.Trim()) <> ClsGlobal._FixFarsi(r_inners.Cells("Name_TbTakafol").Text.Trim()) And r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.father Then
                        ' The father's Name_TbTakafol is compared with TxtNFather. Here Trim is
                        ' applied before _FixFarsi, the reverse order from the Child branch.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = "نام " & r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نسبت پدر  ،  با نام پدر " & TxtName.Text & " " & TxtFamily.Text & " باید یکسان باشد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf (r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._Azad Or r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._Farhangi _
                            Or r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._ShaghelEdaratDolati Or r_inners.Cells("OccupationState_TbTakafol").Value = ClsGlobal._OccupationState._ShaghelGhirDolati) Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با وضعیت اشتغال " & r_inners.Cells("OccupationState_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    End If
                ElseIf r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.brother Or r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.sister Then
                    ' Brother and sister rows combine the gender check with an NFather match
                    ' against TxtNFather. They then reuse the marital, occupation and age rules of
                    ' the Child branch.
                    If r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.brother And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Zan Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = "جنسیت " & r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نسبت برادر باید مرد باشد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf r_inners.Cells("Nesbat_TbTakafol").Value = ClsGlobal._Nesbat.sister And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = "جنسیت " & r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نسبت خواهر باید زن باشد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf ClsGlobal._FixFarsi(TxtNFather.Text.Trim()) <> ClsGlobal._FixFarsi(r_inners.Cells("NFather_TbTakafol").Text.Trim()) Then
                        ' A sibling's NFather_TbTakafol must match the form's TxtNFather, after
                        ' Trim and then _FixFarsi on both values.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = " نام پدر " & r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با نام پدر " & TxtName.Text & " " & TxtFamily.Text & " باید یکسان باشد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)


                    ElseIf (r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Moteaahel Or (r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard And (r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Moail Or r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Motakafel Or r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Motallaghe))) Or (r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Zan And r_inners.Cells("Status_Taahol_TbTakafol").Value = ClsGlobal._Taahol.Motakafel) Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با وضعیت تاهل " & r_inners.Cells("Status_Taahol_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    ElseIf r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._Daneshjo And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._DaneshAmoz And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._GhirShaghel Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با وضعیت اشتغال " & r_inners.Cells("OccupationState_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf _Sanavat > 25 And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با سن " & _Sanavat & " و جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        r("Index") = CStr(r_inners.Position + 1)
                        Result = False
                        objDataTableKhata.Rows.Add(r)

                    ElseIf _Sanavat > 19 And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard _
                                          And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._Daneshjo Then
                        ' This test has no upper bound, but any Mard row over 25 has already been
                        ' caught by the rule just above. In effect it covers 20 to 25, as in the
                        ' Child branch.
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با سن " & _Sanavat & " و جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & _
                                    "  وضعیت اشتغال " & r_inners.Cells("OccupationState_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)

                    ElseIf _Sanavat > 6 And _Sanavat <= 19 And r_inners.Cells("Jensiat_TbTakafol").Value = ClsGlobal._Jensiat.Mard _
                                              And (r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._DaneshAmoz _
                                              And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._Daneshjo _
                                              And r_inners.Cells("OccupationState_TbTakafol").Value <> ClsGlobal._OccupationState._GhirShaghel) Then
                        r = objDataTableKhata.NewRow
                        r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                        r("Msg") = r_inners.Cells("Name_TbTakafol").Text & " " & r_inners.Cells("Family_TbTakafol").Text & " با سن " & _Sanavat & " و جنسیت " & r_inners.Cells("Jensiat_TbTakafol").Text & _
                                    "  وضعیت اشتغال " & r_inners.Cells("OccupationState_TbTakafol").Text & " نمی تواند تحت تکفل " & TxtName.Text & " " & TxtFamily.Text & " قرار گیرد "
                        Result = False
                        r("Index") = CStr(r_inners.Position + 1)
                        objDataTableKhata.Rows.Add(r)
                    End If
                End If

            End If

        Next

        ' The whole-grid checks run after the loop, and only if no row failed. They read the
        ' DataTable bound to GrdinfoTakafol, so DataSource must be a DataTable or DirectCast
        ' throws.
        If Result = True Then
            Dim _dataview As New DataView

            _dataview.Table = DirectCast(GrdinfoTakafol.DataSource, DataTable)
            ' The filter text becomes Nesbat_TbTakafol=1. The rule applies only when exactly one
            ' row has that value. It then fails for a Zan on the form unless CmbStatusWife is
            ' _Malol or CmbStatus_Taahol is Motakafel.
            _dataview.RowFilter = "Nesbat_TbTakafol=" & 1

            If _dataview.Count = 1 Then
                ' The error row is made before the test but is added only when the rule fails.
                r = objDataTableKhata.NewRow
                If CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan And CmbStatusWife.SelectedValue <> ClsGlobal._Status_Wife._Malol And CmbStatus_Taahol.SelectedValue <> ClsGlobal._Taahol.Motakafel Then
                    r("Msg") = " خانم متکفل دارای همسر معلول تنها می تواند همسر خود را تحت کفالت داشته باشد "
                    r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    objDataTableKhata.Rows.Add(r)
                    Result = False
                End If

            End If

            _dataview = New DataView
            _dataview.Table = DirectCast(GrdinfoTakafol.DataSource, DataTable)
            ' The concatenation yields Nesbat_TbTakafol=2 or Nesbat_TbTakafol=14 or
            ' Nesbat_TbTakafol=7 or Nesbat_TbTakafol=15. When exactly one grid row matches and the
            ' form's person is a Zan whose CmbStatus_Taahol is not Motakafel, one error is added.
            ' Zero or several matching rows add nothing.
            _dataview.RowFilter = "Nesbat_TbTakafol=" & 2 _
                                   & " or Nesbat_TbTakafol=" & 14 _
                                   & " or Nesbat_TbTakafol=" & 7 _
                                   & " or Nesbat_TbTakafol=" & 15

            If _dataview.Count = 1 Then
                r = objDataTableKhata.NewRow
                If CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan And CmbStatus_Taahol.SelectedValue <> ClsGlobal._Taahol.Motakafel Then
                    r("Msg") = " فقط خانم متکفل با ارائه مستندات قانونی می تواند فرزند خود را تحت کفالت داشته باشد "
                    r("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    objDataTableKhata.Rows.Add(r)
                    Result = False
                End If
            End If

        End If


        ' The dialog opens whenever at least one message was collected, whatever Result is. This
        ' means the two age messages can be shown even when the function returns True.
        If objDataTableKhata.Rows.Count <> 0 Then

            Dim dv As New DataView
            dv.Table = objDataTableKhata
            ' This counts only rows whose Type equals the khata string. Rows with any other Type,
            ' or with no Type, are not counted.
            dv.RowFilter = "Type='" & ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata) & "'"
            Dim f As New FrmKhata
            f.StartPosition = FormStartPosition.Manual
            ' The grid is bound to every collected row, not only to the filtered view.
            f.Grdinfo.DataSource = objDataTableKhata
            ' The continue button stays visible only when none of the collected rows is a khata
            ' row.
            If dv.Count <> 0 Then f.BtnContinue.Visible = False
            ' ShowDialog blocks until the form closes, and the form is then disposed. Nothing
            ' chosen in it feeds back into Result.
            f.ShowDialog()
            f.Dispose()
        End If
        ' The error rows remain in objDataTableKhata after return, since nothing here removes
        ' them.
        Return Result
    End Function


End Class
