' Checks the option form's inputs before they are accepted and reports every problem in a single
' grid dialog instead of stopping at the first one. Each failed check flags its control through
' Err and adds a row to an in-memory table with a message, a section label and a severity in Type.
' Type 2 rows are blocking errors and Type 1 rows are warnings. The function then shows the dialog
' accordingly and returns whether the caller may proceed.
Imports Janus.Windows.GridEX
Imports System.Resources



Imports System.Data.SqlClient

Imports System.Drawing
Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

#Region " CkeckValidation "

    ''' <summary>
    ''' Returns False if any blocking error was found, or if only warnings were found and the user
    ''' does not confirm. Returns True when nothing was found, without showing the dialog.
    ''' </summary>
    Public Function _validation() As Boolean
        ' Flags left over from an earlier run are cleared so that only the problems found now stay
        ' marked on the form.
        Err.Clear()
        Dim _validate As ClsGlobal.ValidationResult = ClsGlobal.ValidationResult.Valid
        Dim _isValid As Boolean = True


        ' The dialog is created up front and disposed at the end even when it is never shown;
        ' hiding these grid columns leaves room for the message rows.
        Dim FrmKh As New FrmKhata
        FrmKh.Grdinfo.RootTable.Columns("Code").Visible = False
        FrmKh.Grdinfo.RootTable.Columns("Name").Visible = False
        FrmKh.Grdinfo.RootTable.Columns("Family").Visible = False
        FrmKh.Grdinfo.RootTable.Columns("CMeli").Visible = False

        ' Columns are untyped strings, so the Type filter further down compares the stored text
        ' "1" or "2".
        Dim dta As DataTable = New DataTable()
        Dim r As DataRow
        dta.Columns.Add("Msg")
        dta.Columns.Add("Type")
        dta.Columns.Add("Field")

        ' All checks are gated by the current view mode, so in other modes the table stays empty
        ' and the function returns True silently.
        If _Var_ViewItemForm = _ViewItemForm._All Or _Var_ViewItemForm = _ViewItemForm._Form580 Then


            ' A date is validated only while its option is checked; an unchecked option never
            ' blocks saving, whatever its textbox holds.
            If Ckb_Form580_Vige_Calc_By_Tarmim.Checked Then
                _validate = ClsGlobal.Validate_Date(Txt_Form580_Vige_Calc_By_Tarmim_From_Date.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

                If Not (_validate = ClsGlobal.ValidationResult.Valid) Then
                    Err.SetError(Txt_Form580_Vige_Calc_By_Tarmim_From_Date, ClsGlobal.Get_Msg_Validation(_validate, "", ""))

                    r = dta.NewRow()
                    ' Severity 2 means a blocking error; it is paired with setting _isValid to
                    ' False.
                    r("Type") = 2
                    r("Msg") = ClsGlobal.Get_Msg_Validation(_validate, "تاریخ اعمال ترمیم حقوق در محاسبه فوق العاده ویژه", "")
                    r("Field") = "بخش ترمیم حقوق فرم 580"
                    dta.Rows.Add(r)
                    _isValid = False
                End If
            End If

            If Ckb_Form580_Tarmim.Checked Then


                _validate = ClsGlobal.Validate_Date(Txt_Form580_Tarmim_From_Date.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

                If Not (_validate = ClsGlobal.ValidationResult.Valid) Then
                    Err.SetError(Txt_Form580_Tarmim_From_Date, ClsGlobal.Get_Msg_Validation(_validate, "", ""))

                    r = dta.NewRow()
                    r("Type") = 2
                    r("Msg") = ClsGlobal.Get_Msg_Validation(_validate, "تاریخ اعمال ترمیم حقوق", "")
                    r("Field") = "بخش ترمیم حقوق فرم 580"
                    dta.Rows.Add(r)
                    _isValid = False
                End If
            End If
            ' The remaining sections follow the same pattern as the two above; only the textbox
            ' and the labels change.
            If Ckb_Form580_FogholadeTakhassosi_Show.Checked Then


                _validate = ClsGlobal.Validate_Date(Txt_Form580_FogholadeTakhassosi_From_Date.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

                If Not (_validate = ClsGlobal.ValidationResult.Valid) Then
                    Err.SetError(Txt_Form580_FogholadeTakhassosi_From_Date, ClsGlobal.Get_Msg_Validation(_validate, "", ""))
                    _isValid = False
                    r = dta.NewRow()
                    r("Type") = 2
                    r("Msg") = ClsGlobal.Get_Msg_Validation(_validate, "تاریخ اعمال فوق العاده تخصصی", "")
                    r("Field") = "بخش فوق العاده تخصصی فرم 580"
                    dta.Rows.Add(r)
                End If
            End If
            If Ckb_Form580_FogholadeMashaghelKhadamati_Show.Checked Then


                _validate = ClsGlobal.Validate_Date(Txt_Form580_FogholadeMashaghelKhadamati_From_Date.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

                If Not (_validate = ClsGlobal.ValidationResult.Valid) Then
                    Err.SetError(Txt_Form580_FogholadeMashaghelKhadamati_From_Date, ClsGlobal.Get_Msg_Validation(_validate, "", ""))
                    _isValid = False
                    r = dta.NewRow()
                    r("Type") = 2
                    r("Msg") = ClsGlobal.Get_Msg_Validation(_validate, "تاریخ اعمال فوق العاده مشاغل خدماتی", "")
                    r("Field") = "بخش فوق العاده مشاغل خدماتی فرم 580"
                    dta.Rows.Add(r)
                End If
            End If
            If Ckb_Form580_FogholadeKhas_Show.Checked Then


                _validate = ClsGlobal.Validate_Date(Txt_Form580_FogholadeKhas_From_Date.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

                If Not (_validate = ClsGlobal.ValidationResult.Valid) Then
                    Err.SetError(Txt_Form580_FogholadeKhas_From_Date, ClsGlobal.Get_Msg_Validation(_validate, "", ""))
                    _isValid = False
                    r = dta.NewRow()
                    r("Type") = 2
                    r("Msg") = ClsGlobal.Get_Msg_Validation(_validate, "تاریخ اعمال فوق العاده خاص", "")
                    r("Field") = "بخش فوق العاده خاص فرم 580"
                    dta.Rows.Add(r)
                End If
            End If
            If Ckb_Form580_FogholadeHemayatGhazaei_Show.Checked Then


                _validate = ClsGlobal.Validate_Date(Txt_Form580_FogholadeHemayatGhazaei_From_Date.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

                If Not (_validate = ClsGlobal.ValidationResult.Valid) Then
                    Err.SetError(Txt_Form580_FogholadeHemayatGhazaei_From_Date, ClsGlobal.Get_Msg_Validation(_validate, "", ""))
                    _isValid = False
                    r = dta.NewRow()
                    r("Type") = 2
                    r("Msg") = ClsGlobal.Get_Msg_Validation(_validate, "تاریخ اعمال فوق العاده حمایت قضائی", "")
                    r("Field") = "بخش فوق العاده حمایت قضائی فرم 580"
                    dta.Rows.Add(r)

                End If
            End If



            ' Nothing is selected means no check; a selected value of 0 is also skipped by the
            ' next condition.
            If Not IsNothing(Cmb_Default_Year.SelectedValue) Then
                ' Compares the selection with the first four characters of _Date_Max's text, so
                ' any other nonzero year produces only a warning and leaves _isValid unchanged.
                If (Cmb_Default_Year.SelectedValue <> 0 And Cmb_Default_Year.SelectedValue <> ClsGlobal._Date_Max.ToString.Substring(0, 4)) Then
                    r = dta.NewRow()
                    r("Type") = 1
                    r("Msg") = "سال پیش فرض با آخرین سال موجود در نرم افزار یکسان نیست"
                    r("Field") = "بخش اصلی فرم 580"
                    ' The section label, not the message, is used as the control's error text.
                    Err.SetError(Cmb_Default_Year, r("Field"))
                    dta.Rows.Add(r)

                End If

            End If
        End If



        FrmKh.StartPosition = FormStartPosition.Manual
        ' The grid shows every row, errors and warnings together; the view below is used only to
        ' count warnings.
        FrmKh.Grdinfo.DataSource = dta
        Dim dv As New DataView
        dta.TableName = "ObjTable"
        dv.Table = dta
        ' The filter yields the Type 1 rows, which are the warnings.
        dv.RowFilter = "Type=" & 1

        ' Errors take precedence: the continue button is hidden, so the dialog can only be closed
        ' and the result stays False regardless of any warnings.
        If _isValid = False Then
            FrmKh.BtnContinue.Visible = False
            FrmKh.BtnCancel.Text = "بستن"
            FrmKh.ShowDialog()
        Else
            ' A nonzero count converts to True, so the confirmation dialog appears only when at
            ' least one warning exists.
            If dv.Count Then

                FrmKh.Text = "نمایش هشدار"
                FrmKh.BtnContinue.DialogResult = DialogResult.OK
                ' Continue returns OK and lets the save go ahead; closing the dialog any other way
                ' turns the warnings into a refusal.
                If FrmKh.ShowDialog = DialogResult.OK Then
                    _isValid = True
                Else

                    _isValid = False

                End If
            End If
        End If


        ' The dialog was shown modally with ShowDialog, so it is not disposed automatically and is
        ' released here on every path.
        FrmKh.Dispose()
        Return _isValid


    End Function

#End Region


End Class
