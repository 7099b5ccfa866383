' Searches rulings for one person and returns them as a HokmRowKeshvarisView table. Non-zero key
' fields and a set ruling type become named SQL parameters, then a temporary-view query is built
' and read through ClsDataBase. The view builder is chosen by the target database, and any
' exception yields a message box and an empty table.
Partial Public Class ClsTbHokmsAccess



    Public Function _Search_ClsTbHokms_For_BedehiKosor(ByVal InfoClsTbHokms As ClsTbHokms.InfoTable _
                                                          , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                                          , Optional ByVal _StrPath As String = "" _
                                                           , Optional ByVal _Lst_Prs As List(Of Int64) = Nothing) As DataTable


        Try
            With InfoClsTbHokms
                Dim _strSearch As String = String.Empty

                Dim cDB As New ClsDataBase


                ' Zero means no filter, so each ID is added only when set, and the name and value
                ' lists stay paired by index.
                If InfoClsTbHokms._ID_TbHBedehiKosor <> 0 Then
                    cDB._lstParameterName.Add("@ID_TbHBedehiKosor")
                    cDB._lstParameterValue.Add(CStr(._ID_TbHBedehiKosor))
                End If
                If InfoClsTbHokms._Id_TbPrs <> 0 Then
                    cDB._lstParameterName.Add("@Id_TbPrs")
                    cDB._lstParameterValue.Add(CStr(._Id_TbPrs))
                End If
                If InfoClsTbHokms._Id_TbHokms <> 0 Then
                    cDB._lstParameterName.Add("@Id_TbHokms")
                    cDB._lstParameterValue.Add(CStr(._Id_TbHokms))
                End If
                If InfoClsTbHokms._TypeHokm <> ClsGlobal._TypeHokm.None Then
                    cDB._lstParameterName.Add("@TypeHokm")
                    ' The enum goes in as its integer, converted to text.
                    cDB._lstParameterValue.Add(CStr(CInt(._TypeHokm)))
                End If


                ' The server-side view is used only when no database was passed and the current
                ' database is Network or Local_SqlExperss.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    cDB._StrSql = _Create_Temp_View_Hokm(CStr(InfoClsTbHokms._Id_TbPrs), cDB, ._DtEjra, ._DtSodor, Nothing, True, "")


                    Return cDB._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.None, "", False)
                Else

                    ' The local builder also takes the optional person list and the shared
                    ' _lst_TablesTemp.
                    cDB._StrSql = _Create_Temp_View_Hokm_Local(CStr(InfoClsTbHokms._Id_TbPrs), cDB, ._DtEjra, ._DtSodor, _Lst_Prs, _lst_TablesTemp, True, "")


                    Dim dtTbHokms As HokmRowKeshvarisView = cDB._ReadData(New HokmRowKeshvarisView, ClsGlobal._TypeDataBase.None, "", False)
                    ' The target database is cleared only after the rows are read into dtTbHokms.
                    _Clear_DataBase(_Var_TypeDataBase)

                    Return dtTbHokms

                End If

            End With

        Catch ex As Exception
            ' The error stops here, so callers cannot tell a failure from an empty result.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New HokmRowKeshvarisView
        End Try

    End Function


End Class
