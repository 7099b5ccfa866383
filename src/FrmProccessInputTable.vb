''' <summary>
''' Removes duplicate rows from Tb37 and then Tb77 on a BackgroundWorker that starts when the form
''' loads, keeping only the highest id in each group of rows whose grouping columns are equal.
''' DoWork builds a keep-list query for each table and finds the Col381/Col1059 values that own
''' groups with more than one row. It then deletes the other rows, either in one statement or one
''' value at a time. Progress goes through ReportProgress to the bar and labels, and
''' RunWorkerCompleted turns the outcome into the form's DialogResult and closes the form. Callers
''' set _Var_DataType and _Var_Nserial_Prs before showing the form, because Load starts the work at
''' once.
''' </summary>
Public Class FrmProccessInputTable

    Public Enum _DataType
        _Hokm
    End Enum
    ''' <summary>
    ''' Picks the branch of the Select Case in DoWork; _Hokm is the only value, so it is the only
    ''' branch that does anything.
    ''' </summary>
    Public _Var_DataType As _DataType = _DataType._Hokm

    ''' <summary>
    ''' Zero means every person's rows are processed; any other value adds a filter on
    ''' Col381/Col1059 so that only that one value's duplicates are examined and deleted.
    ''' </summary>
    Public _Var_Nserial_Prs As Long = 0

    ''' <summary>
    ''' If the worker is still running, the close requests cancellation and reports Cancel. A close
    ''' after RunWorkerCompleted keeps the result it already set, because the worker is no longer
    ''' busy and DialogResult is no longer None.
    ''' </summary>
    Private Sub FrmProccessInputTable_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (BgrWMain.IsBusy = True) Then
            BgrWMain.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.None Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub FrmProccessform580_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LblMsg.Text = String.Empty
        ' The IsBusy guard stops RunWorkerAsync from being called on a worker that is already
        ' running, which BackgroundWorker rejects with an exception.
        If (BgrWMain.IsBusy <> True) Then ' start progress
            Call BgrWMain.RunWorkerAsync()
        End If
    End Sub


    Private Sub BgrWMain_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgrWMain.DoWork
        Select Case _Var_DataType

            Case _DataType._Hokm

                Dim ClsDB As New ClsDataBase
                Dim DeleteRep As Boolean = True
                Dim Dt, Dt1 As New DataTable("New")
                Dim Str1 As String = String.Empty
                Dim Str2 As String = String.Empty
                Dim Intj = 0

                ' Network and SQL Express databases hold these columns encrypted, so the inner
                ' query decrypts them with DecryptByPassPhrase and ClsDataBase._Keys and groups on
                ' the decrypted text. Other databases group directly on the plain columns and
                ' filter with HAVING.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then

                    '----------------------------- using CryptPassBase For Tb37-----------------------------  
                    Str1 &= " select coalesce(Max(ID_TbInputHeaderAllHokm),0) as ID_TbInputHeaderAllHokm"
                    Str1 &= " from  ("
                    Str1 &= " select Col382 as ID_TbInputHeaderAllHokm"
                    Str1 &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) as ID_TbPrs"
                    Str1 &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col606)) as Serial"
                    Str1 &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2130)) as Type_TbInputHeaderAllHokm"
                    Str1 &= " from Tb37"
                    If _Var_Nserial_Prs <> 0 Then
                        Str1 &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) = " & _Var_Nserial_Prs
                    End If
                    Str1 &= " )  as tab "
                    Str1 &= " Group By ID_TbPrs"
                    Str1 &= ",Serial"
                    Str1 &= ",Type_TbInputHeaderAllHokm"

                    '----------------------------- using CryptPassBase For Tb77-----------------------------  
                    Str2 &= " select coalesce(Max(ID_TbInputDetailAllHokm),0) as ID_TbInputDetailAllHokm"
                    Str2 &= " from  ("
                    Str2 &= " select Col1060 as ID_TbInputDetailAllHokm"
                    Str2 &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059)) as ID_TbPrs"
                    Str2 &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1061)) as Serial"
                    Str2 &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2129)) as Type_TbInputDetailAllHokm"
                    Str2 &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col377)) as CodePardakht"
                    Str2 &= " from Tb77"
                    If _Var_Nserial_Prs <> 0 Then
                        Str2 &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059)) = " & _Var_Nserial_Prs
                    End If
                    Str2 &= " )  as tab "
                    Str2 &= " Group By ID_TbPrs"
                    Str2 &= ",Serial"
                    Str2 &= ",Type_TbInputDetailAllHokm"
                    Str2 &= ",CodePardakht"

                Else
                    Str1 &= " select coalesce(Max(Col382),0) as ID_TbInputHeaderAllHokm"
                    Str1 &= " from Tb37"
                    Str1 &= " Group By Col381"
                    Str1 &= ",Col606"
                    Str1 &= ",Col2130"
                    If _Var_Nserial_Prs <> 0 Then
                        Str1 &= " having Col381 = " & _Var_Nserial_Prs
                    End If

                    Str2 &= " select coalesce(Max(Col1060),0) as ID_TbInputDetailAllHokm"
                    Str2 &= " from Tb77"
                    Str2 &= " Group By Col1059"
                    Str2 &= ",Col1061"
                    Str2 &= ",Col2129"
                    Str2 &= ",Col377"

                    If _Var_Nserial_Prs <> 0 Then
                        Str2 &= " having Col1059 = " & _Var_Nserial_Prs
                    End If

                End If
                Dim MainCounter As Long = 0

                BgrWMain.ReportProgress(1, "مرحله اول")

                ClsDB._StrSql = " select Distinct ID_TbPrs"
                ClsDB._StrSql &= " from  ("
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The Replace relies on the exact text "coalesce(Max(" at the start of Str1.
                    ' It turns the keep-list into a per-group row count that keeps the alias
                    ' ID_TbInputHeaderAllHokm, so the WHERE below keeps only groups with two or
                    ' more rows.
                    ClsDB._StrSql &= Str1.Replace("coalesce(Max(", "ID_TbPrs,coalesce(Count(") & ")as tab"
                Else
                    ClsDB._StrSql &= Str1.Replace("coalesce(Max(", "Col381 as ID_TbPrs,coalesce(Count(") & ")as tab"
                End If
                ClsDB._StrSql &= " where ID_TbInputHeaderAllHokm > 1 "
                If _Var_Nserial_Prs <> 0 Then
                    ClsDB._StrSql &= " and ID_TbPrs = " & _Var_Nserial_Prs
                End If
                ' A Local database is read and written through FromTemp; every other kind uses its
                ' own connection.
                ClsDB._ReadData(Dt, IIf(_Current_DataBase <> _TypeDataBase.Local, _Current_DataBase, _TypeDataBase.FromTemp), "", False)
                ' The single bulk delete runs only for 1 to 999 affected persons on a non-Local
                ' database. Zero rows, 1000 or more rows, or Local skip straight to the per-person
                ' loop.
                If Dt.Rows.Count <> 0 And Dt.Rows.Count < 1000 And _Current_DataBase <> _TypeDataBase.Local Then
                    ClsDB._StrSql = "Delete from  Tb37"
                    ClsDB._StrSql &= " where Col382 not in ("
                    ClsDB._StrSql &= Str1 & ")"
                    If _Var_Nserial_Prs <> 0 Then
                        ClsDB._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) = " & _Var_Nserial_Prs
                    End If
                    ' If the bulk delete returns False, DeleteRep stays False and the loop below
                    ' retries the work one person at a time.
                    DeleteRep = ClsDB._ExecuteDatabase(IIf(_Current_DataBase <> _TypeDataBase.Local, _Current_DataBase, _TypeDataBase.FromTemp), "", False)
                    ' A successful bulk delete counts every listed person as done, so StageOneOk
                    ' is true.
                    MainCounter = Dt.Rows.Count
                Else
                    DeleteRep = False
                End If
                If DeleteRep = False Then
                    Intj = 0
                    MainCounter = 0
                    ' The loop issues one delete per person and checks CancellationPending between
                    ' deletes, so a cancel stops it after the current statement.
                    While Intj < Dt.Rows.Count And Not BgrWMain.CancellationPending
                        If Not IsDBNull(Dt.Rows(Intj).Item(0)) Then
                            ClsDB._StrSql = " Delete from Tb37"
                            ClsDB._StrSql &= " where Col382"
                            ClsDB._StrSql &= "  not in ("
                            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                                ' When _Var_Nserial_Prs is set, Str1 already has a WHERE clause,
                                ' so it is used unchanged instead of having a second WHERE added
                                ' by the Replace.
                                ClsDB._StrSql &= IIf(_Var_Nserial_Prs <> 0, Str1, Str1.Replace(" from Tb37", " from Tb37 where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381))=" & Dt.Rows(Intj).Item(0)))
                                ClsDB._StrSql &= ")"
                                ClsDB._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381))=" & Dt.Rows(Intj).Item(0)
                            Else
                                ClsDB._StrSql &= Str1.Replace(" from Tb37", " from Tb37 where Col381=" & Dt.Rows(Intj).Item(0))
                                ClsDB._StrSql &= ")"
                                ClsDB._StrSql &= " and Col381=" & Dt.Rows(Intj).Item(0)
                            End If

                            If _Var_Nserial_Prs <> 0 And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                                ClsDB._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) = " & _Var_Nserial_Prs
                            End If
                            DeleteRep = ClsDB._ExecuteDatabase(IIf(_Current_DataBase <> _TypeDataBase.Local, _Current_DataBase, _TypeDataBase.FromTemp), "", False)

                        End If
                        Intj += 1
                        ' MainCounter counts successful deletes. The numeric UserState tells
                        ' ProgressChanged to show done-of-total instead of a stage caption.
                        MainCounter += IIf(DeleteRep, 1, 0)
                        BgrWMain.ReportProgress(MainCounter, Dt.Rows.Count)
                    End While
                End If

                ' Setting e.Cancel before leaving makes RunWorkerCompleted see Cancelled and skip
                ' stage two.
                If BgrWMain.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' MainCounter is reused in stage two, so the stage-one outcome is captured here
                ' first.
                Dim StageOneOk As Boolean = (MainCounter = Dt.Rows.Count)

                ' A text UserState marks the start of a stage, and ProgressChanged shows it in
                ' LblStage.
                BgrWMain.ReportProgress(2, "مرحله دوم")

                ClsDB._StrSql = " select Distinct ID_TbPrs"
                ClsDB._StrSql &= " from  ("
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ClsDB._StrSql &= Str2.Replace("coalesce(Max(", "ID_TbPrs,coalesce(Count(") & ")as tab"
                Else
                    ClsDB._StrSql &= Str2.Replace("coalesce(Max(", "Col1059 AS ID_TbPrs,coalesce(Count(") & ")as tab"
                End If
                ClsDB._StrSql &= " where ID_TbInputDetailAllHokm > 1 "
                If _Var_Nserial_Prs <> 0 Then
                    ClsDB._StrSql &= " and ID_TbPrs = " & _Var_Nserial_Prs
                End If
                ' Stage two reads its person list into a new, empty table.
                Dt1 = New DataTable("New")
                ClsDB._ReadData(Dt1, IIf(_Current_DataBase <> _TypeDataBase.Local, _Current_DataBase, _TypeDataBase.FromTemp), "", False)
                ' This is the same bulk-or-loop choice as stage one, applied to Tb77 with Str2,
                ' whose groups also include Col377.
                If Dt1.Rows.Count <> 0 And Dt1.Rows.Count < 1000 And _Current_DataBase <> _TypeDataBase.Local Then
                    ClsDB._StrSql = "Delete from  Tb77"
                    ClsDB._StrSql &= " where Col1060 not in ("
                    ClsDB._StrSql &= Str2 & ")"
                    If _Var_Nserial_Prs <> 0 Then
                        ClsDB._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059)) = " & _Var_Nserial_Prs
                    End If
                    DeleteRep = ClsDB._ExecuteDatabase(IIf(_Current_DataBase <> _TypeDataBase.Local, _Current_DataBase, _TypeDataBase.FromTemp), "", False)
                    MainCounter = Dt1.Rows.Count
                Else
                    DeleteRep = False
                End If
                If DeleteRep = False Then
                    Intj = 0
                    MainCounter = 0
                    While Intj < Dt1.Rows.Count And Not BgrWMain.CancellationPending
                        If Not IsDBNull(Dt1.Rows(Intj).Item(0)) Then
                            ClsDB._StrSql = " Delete from Tb77"
                            ClsDB._StrSql &= " where Col1060"
                            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                                ClsDB._StrSql &= "  not in ("
                                ClsDB._StrSql &= Str2.Replace(" from Tb77", " from Tb77 where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059))=" & Dt1.Rows(Intj).Item(0))
                                ClsDB._StrSql &= ")"
                                ClsDB._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059))=" & Dt1.Rows(Intj).Item(0)
                            Else
                                ClsDB._StrSql &= "  not in ("
                                ClsDB._StrSql &= Str2.Replace(" from Tb77", " from Tb77 where Col1059=" & Dt1.Rows(Intj).Item(0))
                                ClsDB._StrSql &= ")"
                                ClsDB._StrSql &= " and Col1059=" & Dt1.Rows(Intj).Item(0)
                            End If
                            If _Var_Nserial_Prs <> 0 And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                                ClsDB._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059)) = " & _Var_Nserial_Prs
                            End If

                            DeleteRep = ClsDB._ExecuteDatabase(IIf(_Current_DataBase <> _TypeDataBase.Local, _Current_DataBase, _TypeDataBase.FromTemp), "", False)

                        End If
                        Intj += 1
                        MainCounter += IIf(DeleteRep, 1, 0)
                        BgrWMain.ReportProgress(MainCounter, Dt1.Rows.Count)
                    End While
                End If
                ' Both stages decide the result. If a stage finds no duplicates, 0 equals 0
                ' and that stage counts as successful.
                e.Cancel = BgrWMain.CancellationPending
                ' RunWorkerCompleted reads this Boolean only when the run was not cancelled and
                ' raised no error.
                e.Result = StageOneOk And (MainCounter = Dt1.Rows.Count)

        End Select
    End Sub
    Private Sub BgrWMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgrWMain.ProgressChanged
        If IsNumeric(e.UserState) Then
            ' The ratio is rounded to two places and then scaled. For example, 3 of 7 gives
            ' 0.4286, which rounds to 0.43 and displays as 43.
            PrgProccess.Value = CInt(Math.Floor(Math.Round(e.ProgressPercentage / CLng(e.UserState), 2, MidpointRounding.AwayFromZero) * 100))
            LblMsg.Text = " بهینه سازی " & e.ProgressPercentage & "  رکورد از " & e.UserState & "  رکورد با موفقیت انجام شد "
        Else
            ' In the stage-caption branch, ProgressPercentage carries the stage number (1 or 2)
            ' and not a percentage.
            PrgProccess.Value = 0
            LblStage.Text = e.UserState
            LblMsg.Text = " بهینه سازی 0 رکورد از " & e.ProgressPercentage & " رکورد با موفقیت انجام شد "
        End If
    End Sub

    ''' <summary>
    ''' Cancelled and Error are tested before Result because reading e.Result after a cancel or an
    ''' exception throws.
    ''' </summary>
    Private Sub BgrWMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgrWMain.RunWorkerCompleted
        ' When the worker ends with an error, the caller gets Abort. When it succeeds
        ' with fewer deletes than groups, the caller gets Retry.
        If e.Cancelled = True Then
            Call MsgBox("عملیات توسط كاربر لغو گردید", MsgBoxStyle.Critical, "هشدار")
            BgrWMain.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf Not IsNothing(e.Error) Then
            BgrWMain.CancelAsync()
            Call MsgBox(e.Error.Message, MsgBoxStyle.Critical, "خطا")
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        ElseIf e.Result Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        End If
        ' Close raises FormClosing, which keeps the result set here because the worker has
        ' finished.
        Me.Close()
    End Sub

    Private Sub PrgProccess_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrgProccess.ValueChanged
        ' The label follows the bar, so after 3 of 7 records it shows 43.
        LblDarsad.Text = PrgProccess.Value & " درصد "
    End Sub

End Class
