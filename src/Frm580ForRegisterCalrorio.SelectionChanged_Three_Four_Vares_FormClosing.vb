' Fills the form's edit controls from whichever row is current in three Janus GridEX grids, and
' shuts down the form's timers and wait window when the form closes. Each SelectionChanged handler
' reads the current row's cells by column key and copies them into matching text boxes or check
' boxes, so the controls follow the selected row. Null cells become 0 for count-like fields, an
' empty string for text fields and False for check boxes. Date cells are turned into a digit
' string without separators by splitting on the class field _Dt_Seplator, with "13" put in front
' when the cell text is six characters long. FormClosing runs before FormClosed, and both stop
' TmrMain and TmrMessage, close objFrmWait and reset _Cancel.
Imports Janus.Windows.GridEX
Imports System.Data.SqlServerCe

Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current row of GrdinfoThree into the TxtThree_ controls; when there is no current
    ''' row, nothing is written and the controls keep their previous values.
    ''' </summary>
    Private Sub grdinfoThree_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdinfoThree.SelectionChanged
        If Not IsNothing(GrdinfoThree.CurrentRow) And Not IsDBNull(GrdinfoThree.CurrentRow) Then
            Dim R As GridEXRow
            Dim DtS, DtE As String
            R = GrdinfoThree.CurrentRow
            ' The null test is made on the raw Value, but the displayed Text is what gets split,
            ' so the result follows the grid column's display format.
            If Not IsDBNull(R.Cells("StartDate_TbThree").Value) Then
                DtS = R.Cells("StartDate_TbThree").Text
                ' Six characters is the whole text, separators included. If the separator is "/",
                ' then "99/1/5" has length 6 and becomes "13" & "99" & "1" & "5" = "139915", while
                ' "1399/01/05" has length 10 and becomes "13990105". The text must contain at
                ' least two separators, or the index (2) throws IndexOutOfRangeException.
                If DtS.Length = 6 Then
                    TxtThree_DtStart.Text = "13" & DtS.Split(_Dt_Seplator)(0).ToString & DtS.Split(_Dt_Seplator)(1).ToString & DtS.Split(_Dt_Seplator)(2).ToString
                Else
                    TxtThree_DtStart.Text = DtS.Split(_Dt_Seplator)(0).ToString & DtS.Split(_Dt_Seplator)(1).ToString & DtS.Split(_Dt_Seplator)(2).ToString
                End If


            Else
                ' A null start date clears the box instead of leaving the previous row's date in
                ' it.
                TxtThree_DtStart.Text = String.Empty
            End If
            ' The end date follows the same six-character rule and separator removal as the start
            ' date.
            If Not IsDBNull(R.Cells("EndDate_TbThree").Value) Then
                DtE = R.Cells("EndDate_TbThree").Text
                If DtE.Length = 6 Then
                    TxtThree_DtEnd.Text = "13" & DtE.Split(_Dt_Seplator)(0).ToString & DtE.Split(_Dt_Seplator)(1).ToString & DtE.Split(_Dt_Seplator)(2).ToString

                Else
                    TxtThree_DtEnd.Text = DtE.Split(_Dt_Seplator)(0).ToString & DtE.Split(_Dt_Seplator)(1).ToString & DtE.Split(_Dt_Seplator)(2).ToString

                End If

            Else
                TxtThree_DtEnd.Text = String.Empty
            End If
            ' An integer 0 is assigned to Text, so Visual Basic converts it and the box shows "0".
            ' Sharhe and Months copy the raw Value, while Years and Days copy the grid's formatted
            ' Text.
            If IsDBNull(R.Cells("Sharhe_TbThree").Value) Then
                TxtThree_Sharhe.Text = 0
            Else
                TxtThree_Sharhe.Text = R.Cells("Sharhe_TbThree").Value
            End If
            If IsDBNull(R.Cells("Years_TbThree").Value) Then
                TxtThree_Sal.Text = 0
            Else
                TxtThree_Sal.Text = R.Cells("Years_TbThree").Text
            End If
            If IsDBNull(R.Cells("Months_TbThree").Value) Then
                TxtThree_Mah.Text = 0
            Else
                TxtThree_Mah.Text = R.Cells("Months_TbThree").Value
            End If
            If IsDBNull(R.Cells("Days_TbThree").Value) Then
                TxtThree_Roz.Text = 0
            Else
                TxtThree_Roz.Text = R.Cells("Days_TbThree").Text
            End If

        End If

    End Sub
    ''' <summary>
    ''' Copies the current row of grdInfoFour into the TxtFour_ controls and txtFour_DayToDay,
    ''' applying the same null defaults and date flattening as the grid-three handler.
    ''' </summary>
    Private Sub GrdinfoFour_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdInfoFour.SelectionChanged
        If Not IsNothing(grdInfoFour.CurrentRow) And Not IsDBNull(grdInfoFour.CurrentRow) Then
            Dim R As GridEXRow
            Dim DtE, DtS, DtM, DtV As String
            R = grdInfoFour.CurrentRow
            If Not IsDBNull(R.Cells("DtStart_TbFour").Value) Then
                DtS = R.Cells("DtStart_TbFour").Text
                If DtS.Length = 6 Then
                    TxtFour_DtStart.Text = "13" & DtS.Split(_Dt_Seplator)(0).ToString & DtS.Split(_Dt_Seplator)(1).ToString & DtS.Split(_Dt_Seplator)(2).ToString

                Else
                    TxtFour_DtStart.Text = DtS.Split(_Dt_Seplator)(0).ToString & DtS.Split(_Dt_Seplator)(1).ToString & DtS.Split(_Dt_Seplator)(2).ToString

                End If

            Else
                TxtFour_DtStart.Text = String.Empty
            End If
            If Not IsDBNull(R.Cells("DtEnd_TbFour").Value) Then
                DtE = R.Cells("DtEnd_TbFour").Text
                If DtE.Length = 6 Then
                    TxtFour_DtEnd.Text = "13" & DtE.Split(_Dt_Seplator)(0).ToString & DtE.Split(_Dt_Seplator)(1).ToString & DtE.Split(_Dt_Seplator)(2).ToString

                Else
                    TxtFour_DtEnd.Text = DtE.Split(_Dt_Seplator)(0).ToString & DtE.Split(_Dt_Seplator)(1).ToString & DtE.Split(_Dt_Seplator)(2).ToString

                End If

            Else
                TxtFour_DtEnd.Text = String.Empty
            End If
            ' Unlike Sharhe_TbThree, a null Sharh_TbFour gives an empty box, not 0.
            If IsDBNull(R.Cells("Sharh_TbFour").Value) Then
                TxtFour_Sharhe.Text = String.Empty
            Else
                TxtFour_Sharhe.Text = R.Cells("Sharh_TbFour").Value
            End If
            If IsDBNull(R.Cells("Year_TbFour").Value) Then
                TxtFour_Sal.Text = 0
            Else
                TxtFour_Sal.Text = R.Cells("Year_TbFour").Text
            End If
            If IsDBNull(R.Cells("Month_TbFour").Value) Then
                TxtFour_Mah.Text = 0
            Else
                TxtFour_Mah.Text = R.Cells("Month_TbFour").Value
            End If
            If IsDBNull(R.Cells("Day_TbFour").Value) Then
                TxtFour_Roz.Text = 0
            Else
                TxtFour_Roz.Text = R.Cells("Day_TbFour").Text
            End If
            ' DayToDay, like Year, Month and Day, shows 0 when null.
            If IsDBNull(R.Cells("DayToDay_TbFour").Value) Then
                txtFour_DayToDay.Text = 0
            Else
                txtFour_DayToDay.Text = R.Cells("DayToDay_TbFour").Text
            End If
            ' SnMadrak is treated as text, so null gives an empty string.
            If IsDBNull(R.Cells("SnMadrak_TbFour").Value) Then
                TxtFour_SnMadrak.Text = String.Empty
            Else
                TxtFour_SnMadrak.Text = R.Cells("SnMadrak_TbFour").Text
            End If
            ' DtMadrak and DtVariz go through the same date rule, each with its own local (DtM,
            ' DtV), so one date's text never carries into the next.
            If Not IsDBNull(R.Cells("DtMadrak_TbFour").Value) Then
                DtM = R.Cells("DtMadrak_TbFour").Text
                If DtM.Length = 6 Then
                    TxtFour_DtMadrak.Text = "13" & DtM.Split(_Dt_Seplator)(0).ToString & DtM.Split(_Dt_Seplator)(1).ToString & DtM.Split(_Dt_Seplator)(2).ToString

                Else
                    TxtFour_DtMadrak.Text = DtM.Split(_Dt_Seplator)(0).ToString & DtM.Split(_Dt_Seplator)(1).ToString & DtM.Split(_Dt_Seplator)(2).ToString

                End If

            Else
                TxtFour_DtMadrak.Text = String.Empty
            End If

            If Not IsDBNull(R.Cells("DtVariz_TbFour").Value) Then
                DtV = R.Cells("DtVariz_TbFour").Text
                If DtV.Length = 6 Then
                    TxtFour_DtVariz.Text = "13" & DtV.Split(_Dt_Seplator)(0).ToString & DtV.Split(_Dt_Seplator)(1).ToString & DtV.Split(_Dt_Seplator)(2).ToString

                Else
                    TxtFour_DtVariz.Text = DtV.Split(_Dt_Seplator)(0).ToString & DtV.Split(_Dt_Seplator)(1).ToString & DtV.Split(_Dt_Seplator)(2).ToString

                End If

            Else
                TxtFour_DtVariz.Text = String.Empty
            End If

            ' bedhi_TbFour and MabKsr_TbFour show 0 when null and otherwise copy the grid's
            ' formatted Text.
            If IsDBNull(R.Cells("bedhi_TbFour").Value) Then
                TxtFour_Bedehi.Text = 0
            Else
                TxtFour_Bedehi.Text = R.Cells("bedhi_TbFour").Text
            End If
            If IsDBNull(R.Cells("MabKsr_TbFour").Value) Then
                TxtFour_Mabna.Text = 0
            Else
                TxtFour_Mabna.Text = R.Cells("MabKsr_TbFour").Text
            End If
            ' Tozih is free text, so null clears the box.
            If IsDBNull(R.Cells("Tozih_TbFour").Value) Then
                TxtFour_Tozih.Text = String.Empty
            Else
                TxtFour_Tozih.Text = R.Cells("Tozih_TbFour").Text
            End If

        End If
    End Sub
    ''' <summary>
    ''' Copies the current row of GrdInfoVares into the TxtVares_ text boxes and the two check
    ''' boxes. All text fields default to an empty string, and DtBorn is the only date cell.
    ''' </summary>
    Private Sub GrdinfoVares_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfoVares.SelectionChanged
        If Not IsNothing(GrdInfoVares.CurrentRow) And Not IsDBNull(GrdInfoVares.CurrentRow) Then
            Dim R As GridEXRow
            R = GrdInfoVares.CurrentRow
            Dim Dtb As String

            ' Name, Family, NFather and Code copy the raw Value. The later fields copy the
            ' formatted Text.
            If IsDBNull(R.Cells("Name_TbVares").Value) Then
                TxtVares_Name.Text = String.Empty
            Else
                TxtVares_Name.Text = R.Cells("Name_TbVares").Value
            End If
            If IsDBNull(R.Cells("Family_TbVares").Value) Then
                TxtVares_Family.Text = String.Empty
            Else
                TxtVares_Family.Text = R.Cells("Family_TbVares").Value
            End If
            If IsDBNull(R.Cells("NFather_TbVares").Value) Then

                TxtVares_NFather.Text = String.Empty
            Else
                TxtVares_NFather.Text = R.Cells("NFather_TbVares").Value
            End If
            If IsDBNull(R.Cells("Code_TbVares").Value) Then
                TxtVares_CMeli.Text = String.Empty
            Else
                TxtVares_CMeli.Text = R.Cells("Code_TbVares").Value
            End If
            If IsDBNull(R.Cells("ShSh_TbVares").Value) Then
                TxtVares_ShSh.Text = String.Empty
            Else
                TxtVares_ShSh.Text = R.Cells("ShSh_TbVares").Text
            End If
            If IsDBNull(R.Cells("Msodor_TbVares").Value) Then
                TxtVares_MSodor.Text = String.Empty
            Else
                TxtVares_MSodor.Text = R.Cells("Msodor_TbVares").Text
            End If
            ' The birth date uses the same flattening: with a "/" separator, "1370/5/12" becomes
            ' "1370512", and a six-character text gets "13" in front.
            If Not IsDBNull(R.Cells("DtBorn_TbVares").Value) Then
                Dtb = R.Cells("DtBorn_TbVares").Text
                If Dtb.Length = 6 Then
                    TxtVares_DtBorn.Text = "13" & Dtb.Split(_Dt_Seplator)(0).ToString & Dtb.Split(_Dt_Seplator)(1).ToString & Dtb.Split(_Dt_Seplator)(2).ToString

                Else
                    TxtVares_DtBorn.Text = Dtb.Split(_Dt_Seplator)(0).ToString & Dtb.Split(_Dt_Seplator)(1).ToString & Dtb.Split(_Dt_Seplator)(2).ToString

                End If

            Else
                TxtVares_DtBorn.Text = String.Empty
            End If
            If IsDBNull(R.Cells("Nesbat_TbVares").Value) Then
                TxtVares_Nesbat.Text = String.Empty
            Else
                TxtVares_Nesbat.Text = R.Cells("Nesbat_TbVares").Text
            End If
            If IsDBNull(R.Cells("Jens_TbVares").Value) Then
                TxtVares_Jensiat.Text = String.Empty
            Else
                TxtVares_Jensiat.Text = R.Cells("Jens_TbVares").Text
            End If
            If IsDBNull(R.Cells("Nbank_TbVares").Value) Then
                TxtVares_NBank.Text = String.Empty
            Else
                TxtVares_NBank.Text = R.Cells("Nbank_TbVares").Text
            End If
            If IsDBNull(R.Cells("ShHesab_TbVares").Value) Then
                TxtVares_ShHesab.Text = String.Empty
            Else
                TxtVares_ShHesab.Text = R.Cells("ShHesab_TbVares").Text
            End If
            If IsDBNull(R.Cells("Shobe_TbVares").Value) Then
                TxtVares_NShobe.Text = String.Empty
            Else
                TxtVares_NShobe.Text = R.Cells("Shobe_TbVares").Text
            End If
            If IsDBNull(R.Cells("CShobe_TbVares").Value) Then
                TxtVares_CShobe.Text = String.Empty
            Else
                TxtVares_CShobe.Text = R.Cells("CShobe_TbVares").Text
            End If
            If IsDBNull(R.Cells("Shahrestan_TbVares").Value) Then
                TxtVares_Shahrestan.Text = String.Empty
            Else
                TxtVares_Shahrestan.Text = R.Cells("Shahrestan_TbVares").Text
            End If
            ' Sahm defaults to an empty string rather than 0, unlike the numeric fields of the
            ' other two grids.
            If IsDBNull(R.Cells("Sahm_TbVares").Value) Then
                TxtVares_Sahm.Text = String.Empty
            Else
                TxtVares_Sahm.Text = R.Cells("Sahm_TbVares").Text
            End If

            ' Checked is set from the cell's Text through Visual Basic's string-to-Boolean
            ' conversion. "True" or "False" (in any letter case) and numeric strings convert; any
            ' other text throws InvalidCastException.
            If IsDBNull(R.Cells("Danesh_TbVares").Value) Then
                CkbVares_Daneshjo.Checked = False
            Else
                CkbVares_Daneshjo.Checked = R.Cells("Danesh_TbVares").Text
            End If
            ' Same conversion rule as Danesh: a null Bandg unchecks CkbVared_BandG.
            If IsDBNull(R.Cells("Bandg_TbVares").Value) Then
                CkbVared_BandG.Checked = False
            Else
                CkbVared_BandG.Checked = R.Cells("Bandg_TbVares").Text
            End If


        End If
    End Sub
    ''' <summary>
    ''' Runs after FormClosing has already stopped both timers and closed objFrmWait, so these calls
    ''' repeat that work on the same fields.
    ''' </summary>
    Private Sub Frm580ForRegisterCalrorio_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.TmrMain.Stop()
        Me.TmrMessage.Stop()

        ' Closes the wait form that objFrmWait holds at this point, which may be the instance
        ' created in FormClosing.
        objFrmWait.Close()

        ' _Cancel is left False after the form has closed.
        _Cancel = False
    End Sub


    ''' <summary>
    ''' Stops every activity driven by the form's controls (TmrMain, TmrMessage and WbrMain) before
    ''' the form goes away, so no timer tick fires while the form is closing.
    ''' </summary>
    Private Sub Frm580ForRegisterCalrorio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.TmrMain.Stop()
        Me.TmrMessage.Stop()
        Me.WbrMain.Stop()

        ' _Cancel is cleared here first and again in FormClosed.
        _Cancel = False

        ' If the wait form has already been disposed, objFrmWait is given a new FrmWait, so the
        ' following Close call acts on a form that has not been disposed.
        If objFrmWait.IsDisposed = True Then
            objFrmWait = New FrmWait

        End If
        objFrmWait.Close()


    End Sub


End Class
