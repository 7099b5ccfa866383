''' <summary>
''' ثبت اولین حكم 
''' </summary>
Public Class FrmInsertHokmBedehiBefore1370

    Public _Var_Jensiat As ClsGlobal._Jensiat = ClsGlobal._Jensiat.Mard 'Namyandeh Jensiat

    ''' <summary>
    ''' -1 means no hokm is stored yet, so BtnOk_Click inserts one and keeps the returned key here.
    ''' Any other value sends OK down the update branch for that key. After an insert whose items
    ''' failed, a second OK therefore rewrites that same hokm instead of inserting a second one.
    ''' </summary>
    Public _Nserial As Long = -1 'Namyandeh Cod khas Hokm Entekhab Shode

    ''' <summary>
    ''' Copied into _Id_TbPrs of the saved hokm. It stays -1 unless the caller sets it before OK is
    ''' pressed.
    ''' </summary>
    Public _Id_Prs As Long = -1 'Namyandeh Cod khas Prs MOred Nazar

    ''' <summary>
    ''' Must run before the form is used. It binds both combo boxes to their domain lists and fills
    ''' the value lists that the two grid columns use to show items for stored codes.
    ''' </summary>
    Public Sub _intialize()

        'Madrak_view
        Dim domain As New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
        Me.CmbMadrak.ValueMember = "Id_Domain"
        Me.CmbMadrak.DisplayMember = "Name_Domain"
        Me.CmbMadrak.DataSource = domain

        'Post
        Dim domain2 As New ClsDomain(ClsGlobal._Enum._Post, False)
        Me.CmbPost.ValueMember = "Id_Domain"
        Me.CmbPost.DisplayMember = "Name_Domain"
        Me.CmbPost.DataSource = domain2

        Dim DvData As New DataView
        DvData.Table = New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False)

        ' Both columns share one list. SharhePardakht shows Name_Domain, while CodePardakht shows
        ' Id_Domain as its own text, so a single code value appears as a name in one column and as
        ' the code in the other.
        Me.GrdInfo.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(DvData, "Id_Domain", "Name_Domain")
        Me.GrdInfo.RootTable.Columns("CodePardakht").ValueList.PopulateValueList(DvData, "Id_Domain", "Id_Domain")

    End Sub

    ''' <summary>
    ''' Runs every check instead of stopping at the first failure, so all bad fields are flagged at
    ''' once. The ErrorProvider is cleared first, which removes marks left by an earlier call.
    ''' Returns False if any check failed.
    ''' </summary>
    Public Function _Validation() As Boolean

        Dim _Out As Boolean = True
        err.Clear()

        If Me.CmbMadrak.SelectedIndex = -1 Then
            err.SetError(Me.CmbMadrak, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Out = False
        End If

        ' A post counts as given if it was picked from the list or typed as free text. Only both
        ' missing is an error, and BtnOk_Click saves the post by the same two cases.
        If Me.CmbPost.SelectedIndex = -1 And Me.CmbPost.Text.Trim = String.Empty Then
            err.SetError(Me.CmbPost, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Out = False
        End If

        ' A zero value is treated as not filled in.
        If NumGoroh.Value = 0 Then
            err.SetError(Me.NumGoroh, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Out = False
        End If

        If NumPaye.Value = 0 Then
            err.SetError(Me.NumPaye, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Out = False
        End If

        If Me.TxtSnHokm.Text = String.Empty Then
            err.SetError(Me.TxtSnHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Out = False
        End If

        ' An empty box gets the IsNull message. Text that Validate_Date rejects gets the InVaild
        ' message. ElseIf ensures each field gets at most one message.
        If Me.TxtDtEjra.Text = String.Empty Then
            err.SetError(Me.TxtDtEjra, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Out = False
        ElseIf ClsGlobal.Validate_Date(Me.TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            err.SetError(Me.TxtDtEjra, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            _Out = False
        End If

        If Me.TxtDtSodor.Text = String.Empty Then
            err.SetError(Me.TxtDtSodor, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Out = False
        ElseIf ClsGlobal.Validate_Date(Me.TxtDtSodor.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            err.SetError(Me.TxtDtSodor, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            _Out = False
        End If

        Return _Out
    End Function

    ''' <summary>
    ''' Rebuilds the grid from scratch with up to two computed items, replacing any rows entered by
    ''' hand. If the execution date is empty or invalid, nothing happens and the grid is left as it
    ''' was.
    ''' </summary>
    Private Sub BtnHesab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnHesab.Click

        Dim _FiNew As Long = 0
        Dim _HagheBime As Long = 0

        If Me.TxtDtEjra.Text <> String.Empty And ClsGlobal.Validate_Date(Me.TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then

            Dim Tbl As New ClsTbItemHokm
            Dim Ro As DataRow = Tbl.NewRow

            ' The multiplier gets only the first four characters of the execution date as its year
            ' argument.
            _FiNew = ClsGlobal.Calc_hoghogh_Before1370(Me.NumGoroh.Value, Me.NumPaye.Value) * ClsGlobal.Calc_Zarib(Me.TxtDtEjra.Text.Substring(0, 4), 0)

            Ro("FiNew") = _FiNew
            ' The first item is stored under code 1 and the second under code 2. An item whose
            ' amount is zero is not added, so the grid can end with zero, one or two rows.
            Ro("CodePardakht") = 1
            If _FiNew <> 0 Then
                Tbl.Rows.Add(Ro)
            End If

            ' Reads the date by fixed position: characters 0–3 give the year, 5–6 the month and
            ' 8–9 the day. The text must therefore have a separator at indexes 4 and 7, or these
            ' conversions give wrong parts or throw.
            Dim _Year As Long = CLng(Me.TxtDtEjra.Text.Substring(0, 4))
            Dim _Month As Integer = CInt(Me.TxtDtEjra.Text.Substring(5, 2))
            Dim _Day As Integer = CInt(Me.TxtDtEjra.Text.Substring(8, 2))
            ' Apart from the date, only Goroh comes from the form. The other arguments are fixed
            ' constants, so the second amount depends only on the date and Goroh.
            Dim _Madrak_view As Integer = ClsGlobal._Madrak_View.Nadarad
            Dim _Maghta As Integer = ClsGlobal._Maghta.Kardani
            Dim _Goroh As Integer = Me.NumGoroh.Value
            Dim _Post As Integer = ClsGlobal._Post.Omlyat_Kharej_az_Set
            Dim _Rasteh As Integer = ClsGlobal._Rasteh.intact
            Dim _Khar_Baradar As Integer = 0 '"0 = Nadarad"
            Dim _Faraiand As Integer = ClsGlobal._Faraiand.Bazneshastegi

            Dim Description As String = ""

            _HagheBime = ClsGlobal._calc_FogholadeShoghl(_Year, _Month, _Day, _Madrak_view, _Maghta, _Goroh, _Post, _Rasteh, _Khar_Baradar, _Faraiand, Description)

            ' Starts a fresh row. The first row has already been added or dropped, so reusing the
            ' variable does not affect it.
            Ro = Tbl.NewRow
            Ro("FiNew") = _HagheBime
            Ro("CodePardakht") = 2
            If _HagheBime <> 0 Then
                Tbl.Rows.Add(Ro)
            End If

            Me.GrdInfo.DataSource = Tbl
        End If
    End Sub

    ''' <summary>
    ''' Saves only after validation passes and the user answers Yes; any other answer leaves the
    ''' form open with nothing written. The header row is saved first, and items are written only
    ''' once it has a key.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        If _Validation() = False Then Exit Sub

        Dim IMessage = MsgBox("صحت بندهای پرداختی حكم را بررسی نمایید . آیا مطمئن هستید كه اطلاعات وارد شده صحیح می باشد؟", MsgBoxStyle.YesNo, "هشدار")
        If (IMessage = MsgBoxResult.Yes) Then

            Dim Tbl As New ClsTbHokms.InfoTable

            Tbl._DtEjra = Me.TxtDtEjra.Text
            Tbl._DtSodor = Me.TxtDtSodor.Text
            Tbl._SnHokm = Me.TxtSnHokm.Text
            Tbl._Id_TbPrs = _Id_Prs
            Tbl._Madrak = CmbMadrak.SelectedValue
            Tbl._Reshte_Madrak = TxtReshtehTahsili.Text
            ' Free text that is not in the list is stored as text; a list choice stores its
            ' SelectedValue.
            If Me.CmbPost.SelectedIndex = -1 And Me.CmbPost.Text <> String.Empty Then
                Tbl._Post = Me.CmbPost.Text
            ElseIf Me.CmbPost.SelectedIndex <> -1 Then
                Tbl._Post = Me.CmbPost.SelectedValue
            End If
            Tbl._Goroh = Me.NumGoroh.Value
            ' _Maghta receives the Paye value.
            Tbl._Maghta = Me.NumPaye.Value
            Tbl._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi

            If _Nserial = -1 Then   'Insert ===================================================================
                _Nserial = (New ClsTbHokmsAccess)._Insert(Tbl, ClsGlobal._TypeDataBase.None, "")

                If _Nserial <> -1 Then

                    Dim Ok As Boolean = True
                    ' Clears any items under the key before writing the grid rows. If the delete
                    ' fails, no items are written and the form stays open. At the first failed
                    ' item insert the loop stops and the remaining rows are not written.
                    Ok = (New ClsTbItemHokmAccess)._Delete_All(_Nserial)
                    For I As Integer = 0 To Me.GrdInfo.RecordCount - 1
                        If Ok = False Then Exit For

                        Dim TblC As New ClsTbItemHokm.InfoTable

                        ' A DBNull cell is skipped, so that field keeps the InfoTable's default.
                        If Not IsDBNull(Me.GrdInfo.GetRow(I).Cells("CodePardakht").Value) Then
                            TblC._CodePardakht = Me.GrdInfo.GetRow(I).Cells("CodePardakht").Value
                        End If

                        If Not IsDBNull(Me.GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                            TblC._FiNew = Me.GrdInfo.GetRow(I).Cells("FiNew").Value
                        End If

                        TblC._ID_TbHokm = _Nserial

                        Dim Id_TbItm As Long = (New ClsTbItemHokmAccess)._Insert(TblC, ClsGlobal._TypeDataBase.None, "")
                        If Id_TbItm = -1 Then Ok = False

                    Next

                    ' Closes with OK only when every item was saved. Otherwise the form stays open
                    ' and this method shows no message.
                    If Ok = True Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If

                End If
            Else 'Update -----------------------------------------------------------------------------------------

                ' Updates the existing header by key. If the update returns False, the items are
                ' not touched and the form stays open.
                Tbl._Id_TbHokms = _Nserial
                If (New ClsTbHokmsAccess)._Update(Tbl) Then

                    Dim Ok As Boolean = True
                    Ok = (New ClsTbItemHokmAccess)._Delete_All(_Nserial)
                    For I As Integer = 0 To Me.GrdInfo.RecordCount - 1
                        If Ok = False Then Exit For

                        Dim TblC As New ClsTbItemHokm.InfoTable

                        If Not IsDBNull(Me.GrdInfo.GetRow(I).Cells("CodePardakht").Value) Then
                            TblC._CodePardakht = Me.GrdInfo.GetRow(I).Cells("CodePardakht").Value
                        End If

                        If Not IsDBNull(Me.GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                            TblC._FiNew = Me.GrdInfo.GetRow(I).Cells("FiNew").Value
                        End If

                        TblC._ID_TbHokm = _Nserial

                        ' All items were removed above, so every row is inserted again.
                        Dim Id_TbItm As Long = (New ClsTbItemHokmAccess)._Insert(TblC, ClsGlobal._TypeDataBase.None, "")
                        If Id_TbItm = -1 Then Ok = False

                    Next

                    If Ok = True Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving anything further. Rows already written by an earlier OK stay in place.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the two columns of a newly added row in step so both show the same list item. When
    ''' SharhePardakht is set it wins: its value is copied into CodePardakht, and the second If then
    ''' copies that same value back. When only CodePardakht is set, it fills SharhePardakht.
    ''' </summary>
    Private Sub GrdInfo_RecordAdded(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordAdded

        If (Not IsNothing(Me.GrdInfo.CurrentRow) AndAlso Not IsDBNull(Me.GrdInfo.CurrentRow)) AndAlso _
            (Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("SharhePardakht").Value) Or _
             Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("CodePardakht").Value)) Then

            If Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("SharhePardakht").Value) Then
                Me.GrdInfo.CurrentRow.Cells("CodePardakht").Value = Me.GrdInfo.CurrentRow.Cells("SharhePardakht").Value
            End If

            If Not IsDBNull(Me.GrdInfo.CurrentRow.Cells("CodePardakht").Value) Then
                Me.GrdInfo.CurrentRow.Cells("SharhePardakht").Value = Me.GrdInfo.CurrentRow.Cells("CodePardakht").Value
            End If

        End If

    End Sub

    Private Sub GrdInfo_RecordsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordsDeleted


    End Sub

    Private Sub GrdInfo_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.RecordUpdated


    End Sub

End Class
