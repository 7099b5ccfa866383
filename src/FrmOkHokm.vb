' Lists one person's hokm rows (_nserial) in Grdinfo and, depending on _StateForm, confirms _Pish
' rows, marks a _New row as _Delete, removes a _Pish row, or opens an editor for an _Edit or _New
' row. The caller sets _StateForm and _nserial before showing the form, because the Load handler
' runs _Initialize once. _Initialize uses _StateForm to pick the state filter, captions and
' columns, then binds the ClsTbHokmsAccess search result to the grid. BtnOk_Click branches on the
' same _StateForm, reads grid cells, queries ClsTbHokmsAccess, ClsTbItemHokmAccess and
' ClsPrsAccess, and opens FrmViewHokm or FrmHokm as dialogs. The grid's own filtering is replaced
' by a handler that joins Contains conditions with And.
Imports System.ComponentModel
Imports Janus.Windows.GridEX

Public Class FrmOkHokm
    ''' <summary>
    ''' Holds the result of the view search in _Initialize and is the grid's data source, so every
    ''' row that BtnOk_Click reads comes from it.
    ''' </summary>
    Dim objClsOkHokmView As ClsOkHokmView
    ''' <summary>
    ''' Selects both the query state in _Initialize and the branch taken in BtnOk_Click. It must be
    ''' set before the form loads, because Load reads it only once.
    ''' </summary>
    Public _StateForm As _State = _State._Pish
    ''' <summary>
    ''' Person id passed as _Id_TbPrs to the view search and reused in the _Taadil branch to look
    ''' for later records of the same person. It stays 0 unless the caller sets it.
    ''' </summary>
    Public _nserial As Long = 0

    ''' <summary>
    ''' Form modes. _Initialize maps each one to a ClsGlobal._StateHokm value; _Taadil maps to _New
    ''' and _DeletePish maps to _Pish.
    ''' </summary>
    Public Enum _State
        _Pish = 0
        _Taadil = 1
        _Edit = 2
        _DeletePish = 3
    End Enum

    ''' <summary>
    ''' Builds the search filter from _nserial and _StateForm, loads the matching rows into Grdinfo,
    ''' then fills the TypeHokm and State value lists so that stored ids show as domain names.
    ''' Because it is public, it can be called again to reload the grid.
    ''' </summary>
    Public Sub _Initialize()
        Dim infoview As New ClsOkHokmView.infoTable

        infoview._Id_TbPrs = _nserial

        Select Case _StateForm
            Case _State._Pish
                ' Only this mode clears _Code and leaves ClmSelect visible. The other modes hide
                ' that column because they act on the current row alone.
                infoview._State = ClsGlobal._StateHokm._Pish
                BtnOk.Text = "تایید"
                Me.Text = "پیش نویس احكام"
                infoview._Code = String.Empty

            Case _State._Taadil
                ' Lists rows in the _New state, which are the only rows this mode's button will
                ' mark as _Delete.
                infoview._State = ClsGlobal._StateHokm._New
                Me.Text = "حذف احكام"
                BtnOk.Text = "حذف"
                Grdinfo.RootTable.Columns.Item("ClmSelect").Visible = False

            Case _State._DeletePish
                ' Lists the same _Pish rows as the _Pish mode, but the button acts on a single row
                ' and removes it.
                infoview._State = ClsGlobal._StateHokm._Pish
                Me.Text = "حذف احكام"
                BtnOk.Text = "حذف"
                Grdinfo.RootTable.Columns.Item("ClmSelect").Visible = False

            Case _State._Edit
                ' Lists rows in the _Edit state, while the button in this mode also accepts rows
                ' in the _New state.
                infoview._State = ClsGlobal._StateHokm._Edit
                Me.Text = "اصلاح احكام"
                BtnOk.Text = "اصلاح"
                Grdinfo.RootTable.Columns.Item("ClmSelect").Visible = False

        End Select

        objClsOkHokmView = New ClsTbHokmsAccess()._SearchView_OkHokm(infoview)

        Grdinfo.DataSource = objClsOkHokmView

        Dim objDomainHokm As ClsDomain
        Dim objDmTypeHokm As ClsDomain = New ClsDomain(ClsGlobal._Enum._TypeHokm, False)
        ' The TypeHokm and State columns hold ids; each value list shows the Name_Domain that
        ' matches the Id_Domain.
        Grdinfo.RootTable.Columns("TypeHokm").ValueList.PopulateValueList(objDmTypeHokm.DefaultView, "Id_Domain", "Name_Domain")

        objDomainHokm = New ClsDomain(ClsGlobal._Enum._StateHokm, False)
        Grdinfo.RootTable.Columns("State").ValueList.PopulateValueList(objDomainHokm.DefaultView, "Id_Domain", "Name_Domain")
    End Sub

    ''' <summary>
    ''' Since _Initialize runs here, changes to _StateForm or _nserial made after Load take effect
    ''' only when _Initialize is called again.
    ''' </summary>
    Private Sub FrmOkHokm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _Initialize()
    End Sub

    ''' <summary>
    ''' The _Pish mode walks every grid row. The other modes act only on Grdinfo.CurrentRow. With no
    ''' current row, _Taadil and _DeletePish disable the button and _Edit does nothing.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Select Case _StateForm
            Case _State._Pish

                ' Each row still in the _Pish state is offered for confirmation in turn, and rows
                ' in other states are skipped.
                For i As Integer = 0 To Grdinfo.RecordCount - 1

                    If Grdinfo.GetRow(i).Cells("State").Value = ClsGlobal._StateHokm._Pish Then
                        Dim infoHokm As New ClsTbHokms.InfoTable

                        infoHokm._Id_TbPrs = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("ID_TbPrs").Value), String.Empty, Grdinfo.GetRow(i).Cells("ID_TbPrs").Value)
                        ' SelectAyandeh with the row's person and DtEjra finds that person's later
                        ' _New records. If any exist, the user is warned that confirming will
                        ' leave them needing correction.
                        infoHokm._Selection = ClsTbHokms.Selection.SelectAyandeh
                        infoHokm._DtEjra = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("DtEjra").Value), String.Empty, Grdinfo.GetRow(i).Cells("DtEjra").Value)
                        infoHokm._State = ClsGlobal._StateHokm._New

                        ' This result is kept so that, after a successful confirmation, each of
                        ' its rows can be set to _Edit.
                        Dim dtOKhokmAyandehBefore As ClsTbHokms = New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                        Dim bln As New Boolean
                        bln = True
                        If dtOKhokmAyandehBefore.Rows.Count <> 0 Then
                            If MsgBox("بعد از این حكم ، احكام دیگری نیز صادر گردیده است . درصورت  صدور این حكم ، احكام بعدی نیاز به اصلاح خواهند داشت .آیا می خواهید ادامه دهید؟", _
                                    MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.No Then
                                ' Answering No skips only this row; the loop goes on to the next
                                ' _Pish row.
                                bln = False
                            End If
                        End If

                        If bln = True Then
                            ' The dialog shows this record's items in GrdInfoNew beside, in
                            ' GrdinfoOld, the items of the record that SelectLast returns for the
                            ' same person and date. TxtSharh is read-only.
                            Dim objinsertOK As FrmViewHokm = New FrmViewHokm
                            objinsertOK.TxtSharh.Enabled = False
                            objinsertOK.TxtSharh.Text = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Sharh").Value), String.Empty, Grdinfo.GetRow(i).Cells("Sharh").Value)
                            objinsertOK.TxtDtNew.Text = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("DtEjra").Value), String.Empty, Grdinfo.GetRow(i).Cells("DtEjra").Value)

                            Dim infoitemhokm As New ClsTbItemHokm.InfoTable

                            ' Items are looked up by the row's Id_TbHokms. Here and elsewhere, IIf
                            ' turns null cells into empty strings (or 0 for the group values).
                            infoitemhokm._ID_TbHokm = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Id_TbHokms").Value), String.Empty, Grdinfo.GetRow(i).Cells("Id_TbHokms").Value)
                            objinsertOK.GrdInfoNew.DataSource = New ClsTbItemHokmAccess()._Search(infoitemhokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                            infoHokm = New ClsTbHokms.InfoTable
                            infoHokm._Id_TbPrs = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Id_TbPrs").Value), String.Empty, Grdinfo.GetRow(i).Cells("Id_TbPrs").Value)
                            infoHokm._DtEjra = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("DtEjra").Value), String.Empty, Grdinfo.GetRow(i).Cells("DtEjra").Value)
                            objinsertOK.TxtDtPast.Text = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("DtEjra").Value), String.Empty, Grdinfo.GetRow(i).Cells("DtEjra").Value)
                            infoHokm._Selection = ClsTbHokms.Selection.SelectLast
                            Dim dtOKhokmLast As ClsTbHokms = New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                            ' Starts as an empty ClsTbItemHokm, so GrdinfoOld shows no items
                            ' unless SelectLast returns exactly one row.
                            Dim infoItemOldHokm As New ClsTbItemHokm

                            If dtOKhokmLast.Rows.Count = 1 Then
                                infoitemhokm._ID_TbHokm = dtOKhokmLast.Rows(0).Item("Id_TbHokms")
                                infoItemOldHokm = New ClsTbItemHokmAccess()._Search(infoitemhokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                            End If

                            objinsertOK.GrdinfoOld.DataSource = infoItemOldHokm

                            ' Nothing is written to the database unless the dialog returns OK.
                            If objinsertOK.ShowDialog() = Windows.Forms.DialogResult.OK Then

                                infoHokm = New ClsTbHokms.InfoTable

                                infoHokm._Id_TbPrs = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Id_TbPrs").Value), String.Empty, Grdinfo.GetRow(i).Cells("Id_TbPrs").Value)
                                ' Selection.Serial fetches the person's current Serial. A null
                                ' value starts numbering at 1; otherwise the next number is one
                                ' higher, so 7 becomes 8.
                                infoHokm._Selection = ClsTbHokms.Selection.Serial
                                Dim DtHokmSerial As ClsTbHokms = New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                                If IsDBNull(DtHokmSerial.Rows(0).Item("Serial")) Then
                                    infoHokm._Serial = 1
                                Else

                                    infoHokm._Serial = CInt(New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing).Rows(0).Item("Serial")) + 1
                                End If

                                ' This update moves the record from _Pish to _New and stores its
                                ' new Serial and the grid's GorohErfaghi and GorohTashvighi.
                                infoHokm._State = ClsGlobal._StateHokm._New
                                infoHokm._Id_TbHokms = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Id_TbHokms").Value), String.Empty, Grdinfo.GetRow(i).Cells("Id_TbHokms").Value)
                                infoHokm._GorohErfaghi = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("GorohErfaghi").Value), 0, Grdinfo.GetRow(i).Cells("GorohErfaghi").Value)
                                infoHokm._GorohTashvighi = IIf(IsDBNull(Grdinfo.GetRow(i).Cells("GorohTashvighi").Value), 0, Grdinfo.GetRow(i).Cells("GorohTashvighi").Value)
                                ' If the update fails, an error naming the person is shown, and
                                ' the later records and the ID_Edit record are left as they are.
                                If Not (New ClsTbHokmsAccess()._Update(infoHokm)) Then
                                    MsgBox("تایید حكم " + IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Name").Value), String.Empty, Grdinfo.GetRow(i).Cells("Name").Value) + " " + _
                                          IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Family").Value), String.Empty, Grdinfo.GetRow(i).Cells("Family").Value) + " به شماره پرسنلی " + _
                                           IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Code").Value), String.Empty, Grdinfo.GetRow(i).Cells("Code").Value) + "   با مشكل مواجه گردید", _
                                         MsgBoxStyle.Critical, "خطا")

                                Else
                                    ' Every later _New record found before the dialog is set to
                                    ' _Edit. A failure on one record is reported and the loop
                                    ' continues.
                                    For j As Integer = 0 To dtOKhokmAyandehBefore.Rows.Count - 1
                                        infoHokm = New ClsTbHokms.InfoTable
                                        infoHokm._Id_TbHokms = dtOKhokmAyandehBefore.Rows(j).Item("Id_TbHokms")
                                        infoHokm._State = ClsGlobal._StateHokm._Edit
                                        If Not (New ClsTbHokmsAccess()._Update(infoHokm)) Then

                                            MsgBox("تایید حكم " + IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Name").Value), String.Empty, Grdinfo.GetRow(i).Cells("Name").Value) + " " + _
                                                 IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Family").Value), String.Empty, Grdinfo.GetRow(i).Cells("Family").Value) + " به شماره پرسنلی " + _
                                                  IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Code").Value), String.Empty, Grdinfo.GetRow(i).Cells("Code").Value) + "   با مشكل مواجه گردید", _
                                                MsgBoxStyle.Critical, "خطا")
                                        End If
                                    Next
                                    ' When the confirmed row carries an ID_Edit value, the record
                                    ' it points to is set to _Edited.
                                    If Not IsDBNull(Grdinfo.GetRow(i).Cells("ID_Edit").Value) Then
                                        infoHokm = New ClsTbHokms.InfoTable
                                        infoHokm._Id_TbHokms = Grdinfo.GetRow(i).Cells("ID_Edit").Value

                                        infoHokm._State = ClsGlobal._StateHokm._Edited

                                        If Not (New ClsTbHokmsAccess()._Update(infoHokm)) Then

                                            MsgBox("تایید حكم " + IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Name").Value), String.Empty, Grdinfo.GetRow(i).Cells("Name").Value) + " " + _
                                                 IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Family").Value), String.Empty, Grdinfo.GetRow(i).Cells("Family").Value) + " به شماره پرسنلی " + _
                                                  IIf(IsDBNull(Grdinfo.GetRow(i).Cells("Code").Value), String.Empty, Grdinfo.GetRow(i).Cells("Code").Value) + "   با مشكل مواجه گردید", _
                                                MsgBoxStyle.Critical, "خطا")
                                        End If
                                    End If

                                    ' The TypeHokm cell is compared with the strings from
                                    ' GetString_TypeHokm. For EetaieGorohErfaghi or
                                    ' EetaieGorohTashvighi, the matching counter on the person row
                                    ' is increased by one.
                                    If (Not IsDBNull(Grdinfo.GetRow(i).Cells("TypeHokm").Value)) And (Not IsNothing(Grdinfo.GetRow(i).Cells("TypeHokm").Value)) Then
                                        If (Grdinfo.GetRow(i).Cells("TypeHokm").Value = ClsGlobal.GetString_TypeHokm(ClsGlobal._TypeHokm.EetaieGorohErfaghi) Or _
                                           Grdinfo.GetRow(i).Cells("TypeHokm").Value = ClsGlobal.GetString_TypeHokm(ClsGlobal._TypeHokm.EetaieGorohTashvighi)) Then
                                            Dim infoPrs As New ClsPrs.InfoTable

                                            infoPrs._ID_TbPrs = Grdinfo.GetRow(i).Cells("ID_TbPrs").Value
                                            Dim dtPrs As ClsPrs = New ClsPrsAccess()._Search(infoPrs, ClsGlobal._TypeDataBase.None, "")
                                            If dtPrs.Rows.Count = 1 Then
                                                If Grdinfo.GetRow(i).Cells("TypeHokm").Value = ClsGlobal.GetString_TypeHokm(ClsGlobal._TypeHokm.EetaieGorohErfaghi) Then
                                                    ' A null counter counts as 0, so null becomes 1 and
                                                    ' 2 becomes 3; the same rule holds for
                                                    ' GorohTashvighi below.
                                                    If IsDBNull(dtPrs.Rows(0).Item("GorohErfaghi")) Then
                                                        infoPrs._GorohErfaghi = 1
                                                    Else
                                                        infoPrs._GorohErfaghi = dtPrs.Rows(0).Item("GorohErfaghi") + 1
                                                    End If
                                                Else
                                                    If IsDBNull(dtPrs.Rows(0).Item("GorohTashvighi")) Then
                                                        infoPrs._GorohTashvighi = 1
                                                    Else
                                                        infoPrs._GorohTashvighi = dtPrs.Rows(0).Item("GorohTashvighi") + 1
                                                    End If
                                                End If
                                                ' The person is updated only when exactly one person
                                                ' row was found, and the result of this update is
                                                ' not checked.
                                                Call New ClsPrsAccess()._Update(infoPrs)
                                            End If

                                        End If
                                    End If
                                End If

                                ' The form closes once a row has been confirmed through the
                                ' dialog, whether or not the updates above succeeded.
                                Me.Close()
                            End If
                            ' The dialog is disposed whether or not it returned OK.
                            objinsertOK.Dispose()
                        End If
                    End If

                Next
            Case _State._Taadil

                ' Records in this mode must be removed newest first. The request is refused while
                ' SelectAyandeh finds any later record for _nserial after the row's DtEjra.
                If Not IsNothing(Grdinfo.CurrentRow) Then
                    If Grdinfo.CurrentRow.Cells("State").Value = ClsGlobal._StateHokm._New Then
                        Dim infohokm As New ClsTbHokms.InfoTable
                        infohokm._Selection = ClsTbHokms.Selection.SelectAyandeh
                        infohokm._DtEjra = Grdinfo.CurrentRow.Cells("DtEjra").Value
                        infohokm._Id_TbPrs = _nserial

                        If New ClsTbHokmsAccess()._Search(infohokm, ClsGlobal._TypeDataBase.None, "", Nothing).Rows.Count <> 0 Then
                            MsgBox("بعد از این حكم احكام دیگری نیز صادر گردیده است . شما باید احكام را به ترتیب حذف كنید.", MsgBoxStyle.Critical, "هشدار")

                        Else
                            infohokm = New ClsTbHokms.InfoTable
                            infohokm._Id_TbHokms = Grdinfo.CurrentRow.Cells("Id_TbHokms").Value
                            ' The record is not removed; only its state changes to _Delete, and
                            ' only after the user answers Yes.
                            infohokm._State = ClsGlobal._StateHokm._Delete
                            If Not MsgBox("آیا مطمئن هستید كه می خواهید این حكم را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                                Exit Sub
                            End If
                            If Not (New ClsTbHokmsAccess()._Update(infohokm)) Then
                                MsgBox("خطا در حذف حكم", MsgBoxStyle.Critical, "هشدار")
                            Else
                                ' The form returns DialogResult OK to its caller only after a
                                ' successful update.
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If
                        End If
                    ElseIf Grdinfo.CurrentRow.Cells("State").Value.trim = ClsGlobal.GetString_StateHokm(ClsGlobal._StateHokm._Delete).Trim Then
                        ' Rows already in the _Delete state are recognised by comparing trimmed
                        ' text with GetString_StateHokm and get only a notice. Any other state
                        ' cannot be deleted in this mode.
                        MsgBox(".این حكم قبلا حذف شده است", MsgBoxStyle.Information, "هشدار")
                    Else

                        MsgBox(".امكان حذف این حكم وجود ندارد", MsgBoxStyle.Information, "هشدار")

                    End If
                Else

                    BtnOk.Enabled = False
                End If
            Case _State._DeletePish
                ' Unlike _Taadil, a _Pish record is removed outright by its Id_TbHokms after the
                ' user answers Yes. Rows in other states are ignored without a message.
                If Not IsNothing(Grdinfo.CurrentRow) Then
                    If Grdinfo.CurrentRow.Cells("State").Value = ClsGlobal._StateHokm._Pish Then
                        If Not MsgBox("آیا مطمئن هستید كه می خواهید این حكم را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                            Exit Sub
                        End If
                        If Not (New ClsTbHokmsAccess()._Delete(Grdinfo.CurrentRow.Cells("Id_TbHokms").Value)) Then
                            MsgBox("خطا در حذف حكم", MsgBoxStyle.Critical, "هشدار")
                        Else

                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                Else

                    BtnOk.Enabled = False
                End If
            Case _State._Edit
                ' Opens FrmHokm to correct the current row when its state is _Edit or _New. Any
                ' other state gets only a notice.
                If Not IsNothing(Grdinfo.CurrentRow) Then
                    If Grdinfo.CurrentRow.Cells("State").Value = ClsGlobal._StateHokm._Edit _
                        Or Grdinfo.CurrentRow.Cells("State").Value = ClsGlobal._StateHokm._New Then
                        Dim infoHokm As New ClsTbHokms.InfoTable
                        infoHokm._Id_TbPrs = Grdinfo.CurrentRow.Cells("Id_TbPrs").Value
                        infoHokm._DtEjra = Grdinfo.CurrentRow.Cells("DtEjra").Value
                        infoHokm._Serial = Grdinfo.CurrentRow.Cells("Serial").Value
                        ' Corrections must go in order. If an earlier record of this person,
                        ' before the current Serial, still needs correction, the user is told to
                        ' issue it first and nothing opens.
                        infoHokm._Selection = ClsTbHokms.Selection.SelectLast_Before_Current_Serial_Require_Edit
                        Dim dtOKhokmRequireEditBEFORE_Current_Serial As ClsTbHokms = New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                        If dtOKhokmRequireEditBEFORE_Current_Serial.Rows.Count <> 0 Then
                            MsgBox("ابتدا احکام نیاز به اصلاح قبل از این حکم را صادر نمایید", MsgBoxStyle.Critical, "")
                            Exit Sub
                        End If

                        Dim infoprs2 = New ClsPrs.InfoTable
                        infoprs2._ID_TbPrs = Grdinfo.CurrentRow.Cells("Id_TbPrs").Value
                        ' dtprs2.Rows(0) is read directly, so the person row is expected to exist
                        ' for the grid's Id_TbPrs.
                        Dim dtprs2 As ClsPrs = New ClsPrsAccess()._Search(infoprs2, ClsGlobal._TypeDataBase.None, "")
                        Dim objOktasviyat As FrmHokm = New FrmHokm
                        objOktasviyat._Nserial_Prs = Grdinfo.CurrentRow.Cells("Id_TbPrs").Value
                        objOktasviyat._Temp_Nserial_Hokm = Grdinfo.CurrentRow.Cells("Id_TbHokms").Value
                        objOktasviyat.TxtDtNew.Text = Grdinfo.CurrentRow.Cells("DtEjra").Value


                        If Not IsDBNull(dtprs2.Rows(0).Item("Jensiat")) Then
                            objOktasviyat._Jensiat = dtprs2.Rows(0).Item("Jensiat")
                        End If
                        If Not IsDBNull(dtprs2.Rows(0).Item("Name")) Then
                            objOktasviyat.TxtName.Text = dtprs2.Rows(0).Item("Name")
                        End If
                        If Not IsDBNull(dtprs2.Rows(0).Item("Family")) Then
                            objOktasviyat.TxtFamily.Text = dtprs2.Rows(0).Item("Family")
                        End If
                        ' Code is copied without a null check, while Jensiat, Name, Family and
                        ' NFather are copied only when they are not null.
                        objOktasviyat.txtCode.Text = dtprs2.Rows(0).Item("Code")
                        If Not IsDBNull(dtprs2.Rows(0).Item("NFather")) Then
                            objOktasviyat.TxtFather.Text = dtprs2.Rows(0).Item("NFather")
                        End If

                        ' A non-zero Goroh_Past sets _SelectHokm to _vaghfe, with null counting as
                        ' 0; otherwise it is set to _None.
                        If IIf(IsDBNull(Grdinfo.CurrentRow.Cells("Goroh_Past").Value), 0, Grdinfo.CurrentRow.Cells("Goroh_Past").Value) <> 0 Then
                            objOktasviyat._SelectHokm = ClsGlobal._SelectHokm._vaghfe
                        Else

                            objOktasviyat._SelectHokm = ClsGlobal._SelectHokm._None
                        End If



                        objOktasviyat._Type = Grdinfo.CurrentRow.Cells("TypeHokm").Value
                        infoHokm = New ClsTbHokms.InfoTable


                        Dim bln As Boolean = True
                        Dim dvHokm As New DataView
                        ' For a _New row, the base record is the row itself, found by Id_TbHokms.
                        ' For an _Edit row, it is the person's last _New record that SelectLast
                        ' finds for the row's date. The result feeds both dvHokm and objClsTbHokms
                        ' before _initialize runs.
                        If Grdinfo.CurrentRow.Cells("State").Value = ClsGlobal._StateHokm._New Then
                            infoHokm._Id_TbHokms = Grdinfo.CurrentRow.Cells("Id_TbHokms").Value
                        Else
                            infoHokm._Selection = ClsTbHokms.Selection.SelectLast

                            infoHokm._Id_TbPrs = IIf(IsDBNull(dtprs2.Rows(0).Item("ID_TbPrs")), String.Empty, dtprs2.Rows(0).Item("ID_TbPrs"))
                            infoHokm._DtEjra = objOktasviyat.TxtDtNew.Text
                            infoHokm._State = ClsGlobal._StateHokm._New
                        End If
                        Dim dtOKhokmLast As ClsTbHokms = New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                        dvHokm.Table = dtOKhokmLast
                        objOktasviyat.objClsTbHokms = dtOKhokmLast
                        objOktasviyat._initialize()

                        ' infoHokm is reused here, so for a _New row this search also carries
                        ' Id_TbHokms, and for an _Edit row it carries _State _New.
                        infoHokm._Id_TbPrs = IIf(IsDBNull(dtprs2.Rows(0).Item("ID_TbPrs")), String.Empty, dtprs2.Rows(0).Item("ID_TbPrs"))

                        infoHokm._Selection = ClsTbHokms.Selection.SelectAyandeh
                        infoHokm._DtEjra = objOktasviyat.TxtDtNew.Text
                        Dim dtOKhokmAYandehEdit As ClsTbHokms = New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                        ' When exactly one later record exists, its id replaces the
                        ' _Temp_Nserial_Hokm value that was set earlier from the current row.
                        If dtOKhokmAYandehEdit.Rows.Count = 1 Then
                            objOktasviyat._Temp_Nserial_Hokm = IIf(IsDBNull(dtOKhokmAYandehEdit.Rows(0).Item("Id_TbHokms")), String.Empty, dtOKhokmAYandehEdit.Rows(0).Item("Id_TbHokms"))
                        End If

                        ' The confirmation box appears only when later decrees exist and the row
                        ' is New. If later decrees exist and the row is in Edit state, or the user
                        ' answers No, the else branch runs. A No answer ends the correction there,
                        ' and an Edit row reads dvHokm(0) only when dvHokm holds a row.
                        If dtOKhokmAYandehEdit.Rows.Count = 0 Or (Not (dtOKhokmAYandehEdit.Rows.Count = 0) And Grdinfo.CurrentRow.Cells("State").Value = ClsGlobal._StateHokm._New _
                            AndAlso MsgBox("بعد از تاريخ " & objOktasviyat.TxtDtNew.Text & " تعداد " & dtOKhokmAYandehEdit.Rows.Count & " حکم ثبت گرديده است . در صورت ادامه حکم هاي بعدي حذف مي گردند. آيا مي خواهيد ادامه دهيد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes) Then

                            ' The history source is chosen by State in this order: a single _Pish
                            ' row, then a single _New row, then a single _Edit row. If no state
                            ' matches exactly once, or dvHokm is empty, the form is filled from
                            ' the person row.
                            If Not (dvHokm.Count = 0) Then

                                dvHokm.RowFilter = "State=" & ClsGlobal._StateHokm._Pish

                                If dvHokm.Count = 1 Then
                                    ' For a _Pish base, the type passed is _BedehiKosor_GhirRasmi
                                    ' and the boolean argument is False. The other history calls
                                    ' pass True.
                                    FrmInsertHokmJanus._Fill_FormStage_History(objOktasviyat, dvHokm, False, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi, dtprs2)
                                Else

                                    dvHokm.RowFilter = "State=" & ClsGlobal._StateHokm._Pish
                                    If dvHokm.Count = 1 Then
                                        FrmInsertHokmJanus._Fill_FormStage_History(objOktasviyat, dvHokm, False, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi, dtprs2)
                                    Else
                                        dvHokm.RowFilter = "State=" & ClsGlobal._StateHokm._New

                                        If dvHokm.Count = 1 Then
                                            ' Only in the _Tehran_Shahr_Bazneshastegi region is
                                            ' the row's own Type_Event passed; elsewhere
                                            ' _Sodor_HokmVaghfeKhedmati is used.
                                            If ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi Then
                                                FrmInsertHokmJanus._Fill_FormStage_History(objOktasviyat, dvHokm, True, dvHokm(0).Item("Type_Event"), dtprs2)
                                            Else
                                                FrmInsertHokmJanus._Fill_FormStage_History(objOktasviyat, dvHokm, True, ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati, dtprs2)
                                            End If
                                        Else
                                            dvHokm.RowFilter = "State=" & ClsGlobal._StateHokm._Edit
                                            If dvHokm.Count = 1 Then
                                                FrmInsertHokmJanus._Fill_FormStage_History(objOktasviyat, dvHokm, True, ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati, dtprs2)
                                            Else
                                                FrmInsertHokmJanus._Fill_FormStage_ClsPrs(objOktasviyat, dtprs2)
                                            End If
                                        End If
                                    End If


                                End If


                            Else

                                FrmInsertHokmJanus._Fill_FormStage_ClsPrs(objOktasviyat, dtprs2)
                            End If
                        Else
                            If Grdinfo.CurrentRow.Cells("State").Value = ClsGlobal._StateHokm._New Then
                                objOktasviyat.Dispose()
                                Exit Sub
                            End If
                            ' No RowFilter has been set on this path, so dvHokm(0) is the first
                            ' row of the base search.
                            If dvHokm.Count = 0 Then
                                FrmInsertHokmJanus._Fill_FormStage_ClsPrs(objOktasviyat, dtprs2)
                            Else
                                FrmInsertHokmJanus._Fill_FormStage_History(objOktasviyat, dvHokm, True, dvHokm(0).Item("Type_Event"), dtprs2)
                            End If

                        End If



                        ' After the fill, objClsTbHokms is replaced by the person's last _New
                        ' record for the date. That record's items are shown in GrdinfoOld when
                        ' exactly one is found.
                        infoHokm = New ClsTbHokms.InfoTable
                        infoHokm._Id_TbPrs = IIf(IsDBNull(dtprs2.Rows(0).Item("ID_TbPrs")), String.Empty, dtprs2.Rows(0).Item("ID_TbPrs"))
                        infoHokm._State = ClsGlobal._StateHokm._New
                        infoHokm._Selection = ClsTbHokms.Selection.SelectLast
                        infoHokm._DtEjra = objOktasviyat.TxtDtNew.Text
                        Dim dtOKhokmLastEdit As ClsTbHokms = New ClsTbHokmsAccess()._Search(infoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)

                        objOktasviyat.objClsTbHokms = dtOKhokmLastEdit

                        If dtOKhokmLastEdit.Rows.Count = 1 Then
                            Dim infoItemHokm As New ClsTbItemHokm.InfoTable
                            infoItemHokm._ID_TbHokm = dtOKhokmLastEdit.Rows(0).Item("Id_TbHokms")
                            objOktasviyat.GrdinfoOld.DataSource = New ClsTbItemHokmAccess()._Search(infoItemHokm, ClsGlobal._TypeDataBase.None, "", Nothing)

                        End If

                        ' This form closes with OK only when FrmHokm returns OK, and the editor is
                        ' disposed either way.
                        If objOktasviyat.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                        objOktasviyat.Dispose()
                    Else

                        MsgBox("شما فقط مجاز به اصلاح احكامی می باشید كه وضعیت آنها جدید یا نیازمند به اصلاح باشد", MsgBoxStyle.Information, "راهنمایی")
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Replaces the grid's built-in filtering. Each filter-row cell with text adds a Contains
    ''' condition for the column at the same index, and the conditions are joined with And. For
    ''' example, ali under Name and 12 under Code keep rows whose Name contains ali and whose Code
    ''' contains 12.
    ''' </summary>
    Private Sub Grdinfo_ApplyingFilter(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles Grdinfo.ApplyingFilter
        Dim fc As GridEXFilterCondition = New GridEXFilterCondition()

        Dim i As Integer

        For i = 0 To Grdinfo.RootTable.Columns.Count - 1
            If Not IsDBNull(Grdinfo.FilterRow.Cells(i).Text) Then
                If Not Grdinfo.FilterRow.Cells(i).Text = String.Empty Then
                    fc.AddCondition(LogicalOperator.And, New GridEXFilterCondition(Grdinfo.RootTable.Columns(i), ConditionOperator.Contains, Grdinfo.FilterRow.Cells.Item(i).Text))
                End If
            End If
        Next

        Grdinfo.RootTable.FilterCondition = fc
        ' Cancelling the event stops the default filter, so only the condition built above
        ' applies.
        e.Cancel = True
    End Sub

End Class
