Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Public Sub _CheckShoghl()
        ' VB's And binds tighter than Or, so the first group reads "all-by-multiply flag, or
        ' (existing-vige flag and NumFogholadeVige nonzero)". The box appears only when the
        ' rounded recorded score differs from the recalculated one, scaled by NumDarsadZarib as it
        ' is stored below. Both are rounded to 2 places away from zero first, so 12.345 compares
        ' as 12.35. IIf and the plain And
        ' operators evaluate every operand, so the date Substring calls run whenever the
        ' comparison is reached. A TxtDtStart text shorter than 10 characters, or a non-numeric
        ' part, throws there. The date test is true for a start year above 1400, for 1400 with a
        ' month above 6, or for exactly 1400/06/31.
        If (ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1 _
           Or ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige _
           And _
           NumFogholadeVige.Value <> 0) _
           And _
           CmbCourse.SelectedValue = ClsGlobal._Course._Edari _
           And _Form_Loaded _
           And Not _Form_Closed _
           And Not _Form_State = ClsGlobal._state._None _
           AndAlso _
           (Not IsDBNull(CmbCourse.SelectedValue) And Not IsNothing(CmbCourse.SelectedValue)) _
           And CmbCourse.SelectedValue <> -1 _
           AndAlso IsNumeric(CmbCourse.SelectedValue) _
           AndAlso CmbCourse.SelectedValue = ClsGlobal._Course._Edari _
           AndAlso Convert.ToDouble(Math.Round(NumEmtiazShoghl.Value, 2, MidpointRounding.AwayFromZero)) <> Math.Round(ClsGlobal.Calc_Emtiaz_Shoghl(CInt(NumTabaghe.Value), CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRaste.SelectedValue, CInt(NumGeradeRotbe.Value), TxtDtStart.Text, CType(IIf(ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1, ClsGlobal._Course._Edari, CmbCourse.SelectedValue), ClsGlobal._Course), IIf(ClsGlobal._Form580_RotbeBandi_Show And ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And NumGeradeRotbe.Value <> 0 And (CType(TxtDtStart.Text.Substring(0, 4), Double) > 1400 Or (CType(TxtDtStart.Text.Substring(0, 4), Double) = 1400 And (CType(TxtDtStart.Text.Substring(5, 2), Double) > 6 Or (CType(TxtDtStart.Text.Substring(5, 2), Double) = 6 And CType(TxtDtStart.Text.Substring(8, 2), Double) = 31)))), False, ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1 Or ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And NumFogholadeVige.Value <> 0 And CmbCourse.SelectedValue = ClsGlobal._Course._Edari), NumFogholadeVige.Value, CmbPost_Maghamat.SelectedValue, cmbTypeHokm.SelectedValue, False) * CDbl(NumDarsadZarib.Value) * 0.01, 2, MidpointRounding.AwayFromZero) _
       AndAlso _
        MsgBox("نیروهای مشمول بخشنامه 230 بر اساس تنظیمات نرم افزار باید فاقد ضریب یک و یک دهم باشند .آیا مایل به اصلاح حق شغل می باشید؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes _
       Then
            ' The stored score is the recalculated value scaled by NumDarsadZarib as a percentage.
            ' For example, 1000 at 80 becomes 1000 * 80 * 0.01 = 800.
            NumEmtiazShoghl.Value = ClsGlobal.Calc_Emtiaz_Shoghl(CInt(NumTabaghe.Value), CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRaste.SelectedValue, CInt(NumGeradeRotbe.Value), TxtDtStart.Text, CType(IIf(ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1, ClsGlobal._Course._Edari, CmbCourse.SelectedValue), ClsGlobal._Course), IIf(ClsGlobal._Form580_RotbeBandi_Show And ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And NumGeradeRotbe.Value <> 0 And (CType(TxtDtStart.Text.Substring(0, 4), Double) > 1400 Or (CType(TxtDtStart.Text.Substring(0, 4), Double) = 1400 And (CType(TxtDtStart.Text.Substring(5, 2), Double) > 6 Or (CType(TxtDtStart.Text.Substring(5, 2), Double) = 6 And CType(TxtDtStart.Text.Substring(8, 2), Double) = 31)))), False, (ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1 Or ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And NumFogholadeVige.Value <> 0) And CmbCourse.SelectedValue = ClsGlobal._Course._Edari), NumFogholadeVige.Value, CmbPost_Maghamat.SelectedValue, cmbTypeHokm.SelectedValue, False) * CDbl(NumDarsadZarib.Value) * 0.01
        End If
    End Sub

End Class
