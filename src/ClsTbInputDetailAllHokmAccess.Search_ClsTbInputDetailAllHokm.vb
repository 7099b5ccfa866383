' Looks up Hokm rows into a HokmRowKeshvarisView table. It fills a ClsDataBase with optional
' filter parameters, asks one of the _Create_Temp_View_* builders for the SQL text, and runs that
' text through _ReadData. Each search takes a server path when no database type is passed and the
' current database is Network or Local_SqlExperss. Otherwise it takes a local path that reads
' FromTemp and then calls _Clear_DataBase, and only the local builders receive the class member
' _lst_Tables_Temp. Errors are shown in a message box, and the caller gets an empty table instead
' of an exception.
Partial Public Class ClsTbInputDetailAllHokmAccess

#Region "Search"

    ''' <summary>
    ''' Chooses a query by the record's _selection field. _ThreeYear passes both _DtEjra and _DtEnd
    ''' to the Form580 builders, while _LastHokm_Estesnai passes only _DtEjra to the BedhiKosor
    ''' builders. A _selection value that matches neither Case skips the Select, so the method
    ''' returns an empty HokmRowKeshvarisView.
    ''' </summary>
    Public Function _Search_ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView(ByVal InfoClsTbInputHeaderAllHokmView_ForBedhiKosor As ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView.InfoTable _
                                                                   , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                                                   , Optional ByVal _StrPath As String = "", Optional ByVal _lst_Prs As List(Of Long) = Nothing) As HokmRowKeshvarisView
        Try
            With InfoClsTbInputHeaderAllHokmView_ForBedhiKosor
                Dim strSql As String = String.Empty
                ' A new ClsDataBase is created on each call, so the parameters added below belong
                ' to this search alone.
                Dim _ClsDataBase As New ClsDataBase
                Dim sql As String = String.Empty

                Select Case ._selection

                    Case ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView.Selection._ThreeYear

                        ' A zero field means no filter, so no parameter is added for it. Each name
                        ' and its value are appended together, which keeps the two lists
                        ' index-aligned. For example, _ID_TbPrs = 0 and _Code = 7 registers only
                        ' @Code with value "7", yet the builder still receives "0" as its first
                        ' argument.
                        If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbInputHeaderAllHokm <> 0 Then
                            _ClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
                            _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbInputHeaderAllHokm))
                        End If
                        If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs <> 0 Then
                            _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                            _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                        End If
                        If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Serial <> 0 Then
                            _ClsDataBase._lstParameterName.Add("@Serial")
                            _ClsDataBase._lstParameterValue.Add(CStr(._Serial))
                        End If
                        If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Code <> 0 Then
                            _ClsDataBase._lstParameterName.Add("@Code")
                            _ClsDataBase._lstParameterValue.Add(CStr(._Code))
                        End If

                        ' The server path is taken only when the caller leaves _Var_TypeDataBase
                        ' as None and the global current database is Network or Local_SqlExperss.
                        ' Passing any other type, such as FromTemp, or running on another current
                        ' database, sends the call to the local branch.
                        If (_Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                                                             Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss)) Then

                            ' The parameters are registered first because the same _ClsDataBase is
                            ' handed to the builder. The builder's return value becomes _StrSql,
                            ' and the dates are passed as strings through CStr.
                            _ClsDataBase._StrSql = _Create_Temp_View_Hokm_Form580(CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs) _
                                                                             , _ClsDataBase _
                                                                             , CStr(._DtEjra) _
                                                                             , CStr(._DtEnd) _
                                                                             , Nothing _
                                                                             )
                            ' This path reads with type None and makes no _Clear_DataBase call
                            ' afterwards.
                            Return CType(_ClsDataBase._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.None, "", False), HokmRowKeshvarisView)


                        Else

                            ' The local builder gets the same inputs as the server builder, but
                            ' its result is read from the FromTemp source.
                            _ClsDataBase._StrSql = _Create_Temp_View_Hokm_Local_Form580(CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs) _
                                                                , _ClsDataBase _
                                                                , CStr(._DtEjra) _
                                                                , CStr(._DtEnd) _
                                                                , Nothing _
                                                                )

                            Dim dt As HokmRowKeshvarisView = CType(_ClsDataBase._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.FromTemp, "", False), HokmRowKeshvarisView)
                            ' Cleanup runs only after the rows are held in dt, and it receives the
                            ' caller's _Var_TypeDataBase rather than FromTemp. If _ReadData
                            ' throws, control goes straight to the Catch and this call is not
                            ' reached.
                            _Clear_DataBase(_Var_TypeDataBase)
                            Return dt
                        End If
                    ' This case registers the same parameters as _ThreeYear except @Serial, and it
                    ' passes only _DtEjra as a date.
                    Case ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView.Selection._LastHokm_Estesnai

                        ' Uses the same routing test as _ThreeYear, but here the parameters are
                        ' filled separately inside each branch.
                        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                                                                                             Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                            If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbInputHeaderAllHokm <> 0 Then
                                _ClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
                                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbInputHeaderAllHokm))
                            End If
                            If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs <> 0 Then
                                _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                            End If
                            If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Code <> 0 Then
                                _ClsDataBase._lstParameterName.Add("@Code")
                                _ClsDataBase._lstParameterValue.Add(CStr(._Code))
                            End If
                            ' On this path the builder gets Nothing for its list argument, so
                            ' _lst_Prs has an effect only in the local branch.
                            _ClsDataBase._StrSql = _Create_Temp_View_Hokm_For_BedhiKosor(CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs) _
                                                                , _ClsDataBase _
                                                                , CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._DtEjra) _
                                                                , Nothing _
                                                                )
                            Return CType(_ClsDataBase._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.None, "", False), HokmRowKeshvarisView)

                        Else

                            If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbInputHeaderAllHokm <> 0 Then
                                _ClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
                                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbInputHeaderAllHokm))
                            End If
                            If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs <> 0 Then
                                _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                                _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                            End If
                            If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Code <> 0 Then
                                _ClsDataBase._lstParameterName.Add("@Code")
                                _ClsDataBase._lstParameterValue.Add(CStr(._Code))
                            End If

                            ' The local builder receives the caller's _lst_Prs together with the
                            ' class member _lst_Tables_Temp.
                            _ClsDataBase._StrSql = _Create_Temp_View_Hokm_Local_For_BedehiKosor(CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs) _
                                                                , _ClsDataBase _
                                                                , CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._DtEjra) _
                                                                , _lst_Prs _
                                                                , _lst_Tables_Temp _
                                                                )

                            Dim dt As HokmRowKeshvarisView = CType(_ClsDataBase._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.FromTemp, "", False), HokmRowKeshvarisView)
                            _Clear_DataBase(_Var_TypeDataBase)
                            Return dt
                        End If

                End Select


            End With

        Catch ex As Exception
            ' A failure in building parameters, creating the SQL or reading is reported to the
            ' user and then swallowed. Execution continues to the empty-table return below.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
        End Try

        ' This line is reached after a caught exception or an unmatched _selection. An empty
        ' result therefore does not tell a search with no rows apart from a failure.
        Return New HokmRowKeshvarisView

    End Function

#End Region

#Region "الکترونیکی"

    Public Function _Search_ClsTbInputDetailAllHokm_For_BedehiKosor(ByVal InfoClsTbInputHeaderAllHokmView_ForBedhiKosor As ClsTbInputHeaderAllHokmView_ForBedhiKosor.InfoTable _
                                                                   , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                                                   , Optional ByVal _StrPath As String = "", Optional ByVal _Lst As List(Of Long) = Nothing) As DataTable
        Try
            With InfoClsTbInputHeaderAllHokmView_ForBedhiKosor
                Dim strSql As String = String.Empty
                Dim _ClsDataBase As New ClsDataBase


                ' The routing test matches the Search region: an explicit _Var_TypeDataBase, or a
                ' current database other than Network or Local_SqlExperss, leads to the local
                ' branch.
                If (_Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                                                      Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss)) Then

                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbInputHeaderAllHokm <> 0 Then
                        _ClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
                        _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbInputHeaderAllHokm))
                    End If
                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs <> 0 Then
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    ' Here _Serial is a string, so an empty string means no filter. Its value is
                    ' added as is, without the CStr that the numeric fields need.
                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Serial <> String.Empty Then
                        _ClsDataBase._lstParameterName.Add("@Serial")
                        _ClsDataBase._lstParameterValue.Add(._Serial)
                    End If
                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Code <> 0 Then
                        _ClsDataBase._lstParameterName.Add("@Code")
                        _ClsDataBase._lstParameterValue.Add(CStr(._Code))
                    End If
                    ' _DtEjra is passed without CStr, and unlike the Search region, the caller's
                    ' _Lst reaches the server builder too.
                    _ClsDataBase._StrSql = _Create_Temp_View_Hokm_For_BedhiKosor(CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs) _
                                                      , _ClsDataBase _
                                                      , InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._DtEjra _
                                                      , _Lst _
                                                      )
                    ' The read type here is the global _Current_DataBase, which the test above
                    ' limits to Network or Local_SqlExperss, instead of None. No _Clear_DataBase
                    ' follows.
                    Return _ClsDataBase._ReadData(New HokmRowKeshvarisView, ClsGlobal._Current_DataBase, "", False)

                Else

                    ' These four filter checks repeat the server branch exactly, so a change to
                    ' one filter must be made in both branches.
                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbInputHeaderAllHokm <> 0 Then
                        _ClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
                        _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbInputHeaderAllHokm))
                    End If
                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs <> 0 Then
                        _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Serial <> String.Empty Then
                        _ClsDataBase._lstParameterName.Add("@Serial")
                        _ClsDataBase._lstParameterValue.Add(._Serial)
                    End If
                    If InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._Code <> 0 Then
                        _ClsDataBase._lstParameterName.Add("@Code")
                        _ClsDataBase._lstParameterValue.Add(CStr(._Code))
                    End If

                    ' The local builder receives _Lst and the class member _lst_Tables_Temp,
                    ' matching the _LastHokm_Estesnai local call.
                    _ClsDataBase._StrSql = _Create_Temp_View_Hokm_Local_For_BedehiKosor(CStr(InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._ID_TbPrs) _
                                                                                     , _ClsDataBase _
                                                                                     , InfoClsTbInputHeaderAllHokmView_ForBedhiKosor._DtEjra _
                                                                                     , _Lst _
                                                                                     , _lst_Tables_Temp _
                                                                                     )

                    ' Rows come from FromTemp. They are kept in dt before _Clear_DataBase runs
                    ' with the caller's type, and an exception from _ReadData skips that call.
                    Dim dt As HokmRowKeshvarisView = CType(_ClsDataBase._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.FromTemp, "", False), HokmRowKeshvarisView)
                    _Clear_DataBase(_Var_TypeDataBase)
                    Return dt
                End If
            End With

        Catch ex As Exception
            ' The error is shown with an Information icon, and execution falls through to the
            ' empty-table return.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
        End Try
        ' The caller gets an empty HokmRowKeshvarisView after any caught exception, so an empty
        ' table does not by itself mean that no rows matched.
        Return New HokmRowKeshvarisView

    End Function

#End Region

End Class
