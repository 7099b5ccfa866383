''' <summary>
''' Dialog that creates or edits one score record for a post over a start and end date, for the
''' score type held in _Type_Paramrter_Score_Hokm. _Intialize binds the post combo and picks the
''' title from that type, so the type must be set before it runs. _Nserial chooses between inserting
''' a new record (-1) and updating the record with that ID. On OK, _Validation checks the post and
''' both dates, and checks that no other record of the same post and type already uses either date;
''' only then is the record built and written. Choosing a post fills its name from the combo's bound
''' table.
''' </summary>
Public Class FrmInsertSakhtiKarPost
    ''' <summary>
    ''' ID of the record being edited; -1 means a new record, so OK inserts instead of updating and
    ''' any duplicate match counts as a conflict.
    ''' </summary>
    Public _Nserial As Int64 = -1
    ''' <summary>
    ''' Stored with the record and used in the duplicate lookups; _Intialize also reads it to choose
    ''' the form title.
    ''' </summary>
    Public _Type_Paramrter_Score_Hokm As ClsGlobal._Type_Paramrter_Score_Hokm = ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeSakhtikar

    Public Sub _Intialize()
        ' An empty info object loads the post list; this table is also what
        ' CmbCodePost_ValueChanged filters to find a post's name.
        CmbCodePost.DataSource = New ClsTbPostAccess()._Search_ClsTbPostData(New ClsTbPostData.InfoTable(), ClsGlobal._TypeDataBase.None, "")
        CmbCodePost.ValueMember = "ID_TbPost"
        CmbCodePost.DisplayMember = "Code_TbPost"

        If _Type_Paramrter_Score_Hokm = ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeSakhtikar Then
            Me.Text = "تعیین امتیاز فوق العاده سختی کار پست ها"
        Else
            Me.Text = "تعیین امتیاز فوق العاده مدیریت پست ها"
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. A failed check marks its control through
    ''' ErrKhata, but checking goes on, so several errors can show at once. The database duplicate
    ''' checks run last and only if the field checks passed.
    ''' </summary>
    Public Function _Validation() As Boolean
        _Validation = True
        If IsDBNull(CmbCodePost.Value) Or IsNothing(CmbCodePost.Value) Then
            ErrKhata.SetError(CmbCodePost, "کد پست  انتخاب نشده است")
            _Validation = False
        Else

            ' A value can be present while no list item is selected, so this is checked on its
            ' own.
            If CmbCodePost.SelectedIndex = -1 Then
                ErrKhata.SetError(CmbCodePost, "کد پست  انتخاب نشده است")
                _Validation = False
            Else
                Dim _ClsTbPostInfoTable As New ClsTbPostData.InfoTable
                _ClsTbPostInfoTable._ID_TbPost = CmbCodePost.Value
                Dim _ClsTbPostAccess As New ClsTbPostAccess
                Dim _ClsTbPostDataTable As ClsTbPostData = _ClsTbPostAccess._Search_ClsTbPostData(_ClsTbPostInfoTable, ClsGlobal._TypeDataBase.None, "")

                ' Reads the chosen post again by ID; anything other than exactly one row is
                ' treated as not found.
                If (_ClsTbPostDataTable.Rows.Count <> 1) Then
                    ErrKhata.SetError(CmbCodePost, " پستی با این کد یافت نشد")
                    _Validation = False
                End If
            End If
        End If

        If TxtDateStart.Text = String.Empty Then
            ErrKhata.SetError(TxtDateStart, "تاریخ شروع نباید بدون مقدار باشد")
            _Validation = False
        Else

            ' An underscore left in the text counts as an incomplete date.
            If TxtDateStart.Text.Contains("_") Then
                ErrKhata.SetError(TxtDateStart, "تاریخ شروع نامعتبر  باشد")
                _Validation = False
            Else

                If Not ClsGlobal.Validate_Date(TxtDateStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                    ErrKhata.SetError(TxtDateStart, "تاریخ شروع نا معتبر می باشد")
                    _Validation = False
                End If
            End If
        End If

        If TxtDateEnd.Text = String.Empty Then
            ErrKhata.SetError(TxtDateEnd, "تاریخ پایان نباید بدون مقدار می باشد")
            _Validation = False
        Else

            If Not ClsGlobal.Validate_Date(TxtDateEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                ErrKhata.SetError(TxtDateEnd, "تاریخ پایان نا معتبر می باشد")
                _Validation = False
            End If
        End If


        ' The duplicate checks wait for valid fields because the Substring calls below assume a
        ' yyyy/MM/dd layout and would throw on shorter text.
        If _Validation Then


            Dim _ClsTBSakhtiKarPostInfoTable1 As New ClsTBSakhtiKarPostData.InfoTable
            _ClsTBSakhtiKarPostInfoTable1._ID_TbPost = CmbCodePost.Value
            _ClsTBSakhtiKarPostInfoTable1._Type_TbSakhtiKarPost = _Type_Paramrter_Score_Hokm
            ' Packs the date into one number: for 1399/05/12, characters 0-3, 5-6 and 8-9 give
            ' 1399*10000 + 5*100 + 12 = 13990512.
            _ClsTBSakhtiKarPostInfoTable1._DateStart_TbSakhtiKarPost = (CDbl(TxtDateStart.Text.Substring(0, 4)) * 10000) + (CDbl(TxtDateStart.Text.Substring(5, 2)) * 100) + CDbl(TxtDateStart.Text.Substring(8, 2))
            Dim _ClsTBSakhtiKarPostAccess1 As New ClsTBSakhtiKarPostAccess
            Dim ClsTBSakhtiKarPostDataTable1 As ClsTBSakhtiKarPostData = _ClsTBSakhtiKarPostAccess1.Search_ClsTBSakhtiKarPostData(_ClsTBSakhtiKarPostInfoTable1, ClsGlobal._TypeDataBase.None, "")

            ' No match means the start date is free for this post and type.
            If ClsTBSakhtiKarPostDataTable1.Rows.Count <> 0 Then

                ' Several matches always fail, even when editing, because at most one of them can
                ' be the record being edited.
                If ClsTBSakhtiKarPostDataTable1.Rows.Count > 1 Then

                    ErrKhata.SetError(CmbCodePost, "ااین پست  با این تاریخ شروع قبلاً در سامانه ثبت شده است")
                    _Validation = False
                Else
                    ' A single match passes only when its ID equals _Nserial, that is, when it is
                    ' the record being edited.
                    If ClsTBSakhtiKarPostDataTable1.Rows(0).Item("ID_TBSakhtiKarPost") <> _Nserial Then

                        If _Nserial = -1 Then
                            ErrKhata.SetError(CmbCodePost, "این پست  با این تاریخ شروع در بازه زمانی  دیگری قبلاً در سامانه ثبت شده است .ابتدا آن را اصلاح فرمایید")
                            _Validation = False

                        Else
                            ErrKhata.SetError(CmbCodePost, "این پست  با این تاریخ شروع در بازه زمانی  دیگری قبلاً در سامانه ثبت شده است .ابتدا آن را اصلاح فرمایید")
                            _Validation = False

                        End If
                    End If


                End If

            End If

            ' A fresh info object is built so that only post, type and end date are set for this
            ' lookup.
            _ClsTBSakhtiKarPostInfoTable1 = New ClsTBSakhtiKarPostData.InfoTable
            _ClsTBSakhtiKarPostInfoTable1._ID_TbPost = CmbCodePost.Value
            _ClsTBSakhtiKarPostInfoTable1._Type_TbSakhtiKarPost = _Type_Paramrter_Score_Hokm
            _ClsTBSakhtiKarPostInfoTable1._DateEnd_TbSakhtiKarPost = (CDbl(TxtDateEnd.Text.Substring(0, 4)) * 10000) + (CDbl(TxtDateEnd.Text.Substring(5, 2)) * 100) + CDbl(TxtDateEnd.Text.Substring(8, 2))
            Dim _ClsTBSakhtiKarPostAccess2 As New ClsTBSakhtiKarPostAccess
            ClsTBSakhtiKarPostDataTable1 = _ClsTBSakhtiKarPostAccess2.Search_ClsTBSakhtiKarPostData(_ClsTBSakhtiKarPostInfoTable1, ClsGlobal._TypeDataBase.None, "")

            If ClsTBSakhtiKarPostDataTable1.Rows.Count <> 0 Then

                If ClsTBSakhtiKarPostDataTable1.Rows.Count > 1 Then
                    ErrKhata.SetError(CmbCodePost, "این پست  با این تاریخ پایان قبلا در سامانه ثبت شده است")
                    _Validation = False
                Else
                    ' Same rule as for the start date: one match passes only when it is the record
                    ' being edited.
                    If ClsTBSakhtiKarPostDataTable1.Rows(0).Item("ID_TBSakhtiKarPost") <> _Nserial Then
                        If _Nserial = -1 Then
                            ErrKhata.SetError(CmbCodePost, "این پست  با این تاریخ یایان در بازه زمانی  دیگی قبلاً در سامانه ثبت شده است .ابتدا آن را اصلاح فرمایید")
                            _Validation = False
                        Else
                            ErrKhata.SetError(CmbCodePost, "این پست  با این تاریخ یایان در بازه زمانی  قبلاً در سامانه ثبت شده است .ابتدا آن را اصلاح فرمایید")
                            _Validation = False
                        End If
                    End If
                End If

            End If
        End If

        Return _Validation

    End Function

    ''' <summary>
    ''' Builds the full record only after _Validation passes; the dates are packed into numbers the
    ''' same way as in _Validation.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        If _Validation() Then


            Dim _ClsTBSakhtiKarPostInfoTable As New ClsTBSakhtiKarPostData.InfoTable()
            _ClsTBSakhtiKarPostInfoTable._ID_TbPost = CmbCodePost.Value
            _ClsTBSakhtiKarPostInfoTable._ID_TBSakhtiKarPost = _Nserial
            _ClsTBSakhtiKarPostInfoTable._Type_TbSakhtiKarPost = _Type_Paramrter_Score_Hokm
            _ClsTBSakhtiKarPostInfoTable._Value_TbSakhtiKarPost = (NumValue.Value)
            _ClsTBSakhtiKarPostInfoTable._DateStart_TbSakhtiKarPost = (CDbl(TxtDateStart.Text.Substring(0, 4)) * 10000) + (CDbl(TxtDateStart.Text.Substring(5, 2)) * 100) + CDbl(TxtDateStart.Text.Substring(8, 2))
            _ClsTBSakhtiKarPostInfoTable._DateEnd_TbSakhtiKarPost = (CDbl(TxtDateEnd.Text.Substring(0, 4)) * 10000) + (CDbl(TxtDateEnd.Text.Substring(5, 2)) * 100) + CDbl(TxtDateEnd.Text.Substring(8, 2))
            ' The value is flagged as updated on every save, whether the record is new or edited.
            _ClsTBSakhtiKarPostInfoTable._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes

            ' -1 inserts a new record; any other value updates the record with that ID.
            If _Nserial = -1 Then

                Dim _ClsTBSakhtiKarPostAccess As New ClsTBSakhtiKarPostAccess()

                ' Insert signals failure by returning -1; the dialog stays open so the user can
                ' try again.
                If _ClsTBSakhtiKarPostAccess.Insert(_ClsTBSakhtiKarPostInfoTable, ClsGlobal._TypeDataBase.None, "") = -1 Then
                    MsgBox("عدم ثبت اطلاعات", MsgBoxStyle.Critical, "")
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Else

                Dim _ClsTBSakhtiKarPostAccess As New ClsTBSakhtiKarPostAccess()

                ' Update returns a Boolean; only success closes the dialog with OK.
                If _ClsTBSakhtiKarPostAccess.Update(_ClsTBSakhtiKarPostInfoTable, ClsGlobal._TypeDataBase.None, "") Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    MsgBox("عدم ثبت اطلاعات", MsgBoxStyle.Critical, "")
                End If
            End If



        End If
    End Sub

    ''' <summary>
    ''' Shows the selected post's name by filtering the combo's bound table on its ID. The guards
    ''' keep the filter from being built without a value.
    ''' </summary>
    Private Sub CmbCodePost_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCodePost.ValueChanged

        If Not IsDBNull(CmbCodePost.Value) And Not IsNothing(CmbCodePost.Value) And CmbCodePost.SelectedIndex <> -1 Then

            Dim _DataView As New DataView
            _DataView.Table = CmbCodePost.DataSource
            ' The ID is joined into the filter text, so for ID 7 the filter reads ID_TbPost=7.
            _DataView.RowFilter = "ID_TbPost=" & CmbCodePost.Value

            If _DataView.Count <> 0 Then
                TxtNamePost.Text = _DataView.Item(0).Item("Name_TbPost")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes with Cancel without writing anything.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
