' Lets the user pick a text or spreadsheet file and choose target columns, then reports the
' progress and outcome of the background import run by BgwRec. BtnSelect_Click sets _Type and
' _FileNames from the chosen file, and the load handler calls _Inialize before adjusting the
' controls for _Selection. Checking CkbAllColumns binds grdinfo to a two-column table of target
' column names and captions, taken from the data class that matches _Selection. The worker's
' progress and completion handlers update the status bar, set DialogResult, close the form on
' success or cancel, and unlock the input controls.
Imports Janus.Windows.GridEX

Partial Public Class FrmInsertDataExcel
    Inherits System.Windows.Forms.Form

    Public Enum Recall
        None = 1
        Recalled = 2
    End Enum
    ''' <summary>
    ''' None is 0, so a _Type field that was never assigned reads as None until BtnSelect_Click
    ''' picks Text or Excel.
    ''' </summary>
    Public Enum TypeData
        None = 0
        Excel = 1
        Text = 2
    End Enum
    ''' <summary>
    ''' _Selection holds one of these values and decides which data class supplies the column list
    ''' and whether the grid is locked at load. Tashvigh, KarbargOne, KarbargOneKham and Shenasname
    ''' have no branch in CkbAllColumns_CheckedChanged, so they produce an empty column list.
    ''' </summary>
    Public Enum _Select
        Prs = 1
        Tashvigh = 2
        Transfer = 3
        Maghta = 4
        Eblagh = 5
        VahedSazmani = 6
        KarbargOne = 7
        KarbargOneKham = 8
        Shenasname = 9
        Savabegh502 = 10
        SakhtiKar = 11
        TempInsurance = 12
        TempTakafol = 13
        RowHokm_Khadamat = 14
        RowHokm_Full = 15
        Header_by_Item_Hokm_TafavotTatbigh = 16
        Header_by_Item_Hokm_Form580_DeleteAll = 17
        Header_by_Item_Hokm_Form580_UpdateAll = 18
        Header_by_Item_Hokm_BedehiKosor_DeleteAll = 19
        Header_by_Item_Hokm_BedehiKosor_UpdateAll = 20
    End Enum


    ''' <summary>
    ''' Writes a status message to the first status-bar panel, using UserState as the count done and
    ''' ProgressPercentage as a second count rather than a percentage.
    ''' </summary>
    Private Sub BgwRec_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwRec.ProgressChanged

        ' Example: UserState 5 with ProgressPercentage 120 puts " از 120" after the 5. With
        ' ProgressPercentage 0 that part is left out and only the 5 is shown.
        Me.StbMsg.Panels(0).Text = "انتقال " & e.UserState & _
        IIf(Not e.ProgressPercentage = 0, " از " & e.ProgressPercentage.ToString, "") & " داده با موفقیت انجام شد "

    End Sub

    Private Sub BgwRec_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwRec.RunWorkerCompleted
        ' The branches are checked in order, so a cancelled run never reaches the error or result
        ' checks. e.Result is converted to Boolean, so a False or Nothing result matches no branch
        ' and only the controls below are reset.
        If e.Cancelled = True Then
            MsgBox("لغو عملیات توسط كاربر", MsgBoxStyle.Critical, "لغو عملیات")
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        ElseIf Not IsNothing(e.Error) Then
            ' On error the message is shown and DialogResult becomes Abort, but Close is not
            ' called here, unlike the cancel and success branches.
            MsgBox(e.Error.Message)
            DialogResult = Windows.Forms.DialogResult.Abort
        ElseIf e.Result Then
            DialogResult = Windows.Forms.DialogResult.OK
            MsgBox("دریافت اطلاعات با موفقیت انجام شد", vbInformation, "")
            Me.Close()
        End If

        ' These resets run after every outcome, so the user can pick another file and retry when
        ' the form stays open. The two check boxes end up disabled whatever their state was
        ' before.
        Me.BtnOk.Enabled = True
        Me.BtnSelect.Enabled = True
        Me.TxtFile.ReadOnly = False
        Me.grdinfo.Enabled = True
        Me.CkbAllColumns.Enabled = False
        Me.CkbInsert.Enabled = False
    End Sub

    ''' <summary>
    ''' Records the chosen file in TxtFile and _FileNames and sets _Type from its extension. If the
    ''' dialog is cancelled, the previous _Type and _FileNames are kept.
    ''' </summary>
    Private Sub BtnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSelect.Click
        Dim _OpenFile As New OpenFileDialog
        _OpenFile.Multiselect = False
        ' Filter index 1 shows .Txt files, index 2 shows spreadsheet and csv files, and index 3
        ' shows both groups.
        _OpenFile.Filter = "Text File|*.Txt|Excel Files|*.xlsx;*.xls;*.csv|All Accept Files|*.Txt;*.xlsx;*.xls;*.csv"

        If _OpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtFile.Text = _OpenFile.FileName

            ' The extension is the text after the last dot, compared in lower case. For example,
            ' "list.TXT" gives "txt", so Text is chosen. Anything else, including xlsx, xls, csv
            ' or a path with no dot (where the whole path is the last piece), gives Excel.
            If Not (TxtFile.Text.Split(".").Length = 0) Then
                If TxtFile.Text.Split(".")(TxtFile.Text.Split(".").Length - 1).ToLower = "txt" Then
                    _Type = TypeData.Text
                Else
                    _Type = TypeData.Excel
                End If
            End If
            _FileNames = TxtFile.Text
        End If
    End Sub

    ''' <summary>
    ''' _Inialize runs first, then the listed selections get a fixed, read-only column setup that
    ''' the user cannot change.
    ''' </summary>
    Private Sub FrmInsertDataExcel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        _Inialize()

        Select Case _Selection
            Case _Select.Prs, _Select.Savabegh502, _Select.TempTakafol, _
                 _Select.Header_by_Item_Hokm_TafavotTatbigh, _
                 _Select.Header_by_Item_Hokm_Form580_DeleteAll, _
                 _Select.Header_by_Item_Hokm_Form580_UpdateAll, _
                 _Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll, _
                 _Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll
                ' If the box was unchecked, setting Checked raises CkbAllColumns_CheckedChanged,
                ' which fills grdinfo before the box and the grid are locked.
                Me.CkbAllColumns.Checked = True
                Me.CkbAllColumns.Enabled = False
                Me.grdinfo.AllowEdit = InheritableBoolean.False
                Me.grdinfo.AllowAddNew = InheritableBoolean.False
        End Select

    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. Unchecking it leaves grdinfo bound to whatever it
    ''' showed before.
    ''' </summary>
    Private Sub CkbAllColumns_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CkbAllColumns.CheckedChanged

        If Me.CkbAllColumns.Checked Then

            ' The table gets two columns, one named by _Col_Name and one by _Col_Caption. Each row
            ' pairs a target column name with its display caption.
            Dim column As New DataTable
            column.Columns.Add(_Col_Name)
            column.Columns.Add(_Col_Caption)


            ' Each branch creates an instance of the matching data class only to read its Columns.
            ' It then maps each column name through that class's static _GetStringName for the
            ' caption and _AddColumns for the name.
            Select Case _Selection
                Case _Select.Prs
                    Dim A As New ClsPrs
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsPrs._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsPrs._AddColumns(A.Columns.Item(i).ColumnName)
                        ' A column is listed only when both the name and the caption exist. Using
                        ' And instead of AndAlso evaluates all four tests, which is harmless
                        ' because none of them throws.
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next
                Case _Select.Transfer
                    Dim A As New ClsTbPrsEnteghalData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbPrsEnteghalData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbPrsEnteghalData._AddColumns(A.Columns.Item(i).ColumnName)
                        ' This branch tests only the name, so a Transfer column with no caption is
                        ' still added, with an empty caption cell.
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) Then
                            column.Rows.Add(row)
                        End If
                    Next

                Case _Select.Header_by_Item_Hokm_TafavotTatbigh, _
                    _Select.Header_by_Item_Hokm_Form580_DeleteAll, _
                    _Select.Header_by_Item_Hokm_Form580_UpdateAll, _
                    _Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll, _
                    _Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll

                    ' All five Header_by_Item_Hokm selections share one data class, so they show
                    ' the same column list.
                    Dim A As New ClsTbInputFiHokmBazneshastegiView
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbInputFiHokmBazneshastegiView._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbInputFiHokmBazneshastegiView._AddColumns(A.Columns.Item(i).ColumnName)

                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next
                Case _Select.RowHokm_Khadamat

                    Dim A As New ClsTbInputRowHokm_ForForm580Data
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbInputRowHokm_ForForm580Data._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbInputRowHokm_ForForm580Data._AddColumns(A.Columns.Item(i).ColumnName)

                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next
                Case _Select.RowHokm_Full

                    Dim A As New ClsTbInputRowHokm_FullItemData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbInputRowHokm_FullItemData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbInputRowHokm_FullItemData._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next
                    ' CkbInsert becomes visible only for RowHokm_Full, Maghta and VahedSazmani.
                    ' Once shown, it stays visible for the life of the form.
                    Me.CkbInsert.Visible = True
                Case _Select.Maghta
                    Dim A As New ClsTbMaghtaData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbMaghtaData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbMaghtaData._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next
                    Me.CkbInsert.Visible = True
                Case _Select.Eblagh
                    Dim A As New ClsTbDetailEblaghData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbDetailEblaghData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbDetailEblaghData._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next
                Case _Select.VahedSazmani
                    Dim A As New ClsTbVahedData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbVahedData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbVahedData._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next

                    Me.CkbInsert.Visible = True
                Case _Select.Savabegh502
                    Dim A As New ClsTbSavabegh502Data
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbSavabegh502Data._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbSavabegh502Data._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next

                Case _Select.SakhtiKar
                    Dim A As New ClsTbSakhtikarData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbSakhtikarData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbSakhtikarData._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next


                Case _Select.TempInsurance
                    Dim A As New ClsTbTempInsuranceData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbTempInsuranceData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbTempInsuranceData._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next

                Case _Select.TempTakafol
                    Dim A As New ClsTbTempTakafolData
                    For i As Integer = 0 To A.Columns.Count - 1
                        Dim row As DataRow = column.NewRow
                        row.Item(_Col_Caption) = ClsTbTempTakafolData._GetStringName(A.Columns.Item(i).ColumnName)
                        row.Item(_Col_Name) = ClsTbTempTakafolData._AddColumns(A.Columns.Item(i).ColumnName)
                        If Not IsNothing(row.Item(_Col_Name)) And Not IsDBNull(row.Item(_Col_Name)) _
                                                                And Not IsNothing(row.Item(_Col_Caption)) And Not IsDBNull(row.Item(_Col_Caption)) Then
                            column.Rows.Add(row)
                        End If
                    Next
            End Select

            ' Binding replaces any previous data source. A selection with no branch above binds an
            ' empty two-column table.
            Me.grdinfo.DataSource = column

        End If
    End Sub
   
End Class
