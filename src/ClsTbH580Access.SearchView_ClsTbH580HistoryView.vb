' Fills a ClsTbH580HistoryView from one SQL query built as text and run by ClsDataBase._ReadData.
' Tb69 rows are inner-joined to Tb22 and left-joined to Tb17, keeping only rows whose Col798
' equals 1. On network or SQL Express databases the compared columns are decrypted first.
Imports misarel.ClsJoinQuery
Imports Janus.Data
Imports System.Data.SqlClient
Partial Public Class ClsTbH580Access
#Region "Search"

    ''' <summary>
    ''' از این تابع برای بازیابی رکوردهای جدول تاریخچه ورود افراد ثبت شده استفاده می شود
    ''' </summary>
    Public Function _SearchView_ClsTbH580HistoryView(ByVal _info As ClsTbH580HistoryView.InfoTable _
                                   , Optional ByVal _lst As List(Of Long) = Nothing) As ClsTbH580HistoryView
        Try
            Dim _Db As New ClsDataBase
            Dim _StrWhere As String = String.Empty
            _Db._StrSql = " Select " & ClsTbH580HistoryView._GetSqlCommand() & " From Tb69"
            _Db._StrSql &= " inner join Tb22 on "
            ' These two database types store the compared columns encrypted with a passphrase, so
            ' each is decrypted and converted to nvarchar before matching.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                _Db._StrSql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col746))="
                _Db._StrSql &= "Tb22.Col170"
                _Db._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 1
                ' The left outer join keeps Tb69 rows that have no matching Tb17 row.
                _Db._StrSql &= " left outer join Tb17 on "
                _Db._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col839))="
                _Db._StrSql &= "Tb17.Col86"
            Else
                _Db._StrSql &= "Tb69.Col746="
                _Db._StrSql &= "Tb22.Col170"
                _Db._StrSql &= " and Col798=" & 1
                _Db._StrSql &= " left outer join Tb17 on "
                _Db._StrSql &= "Tb69.Col839="
                _Db._StrSql &= "Tb17.Col86"
            End If

            With _info
            End With
            ' An empty condition string leaves the rows filtered only by the join conditions.
            If _StrWhere <> String.Empty Then _Db._StrSql &= " where " & _StrWhere
            Return _Db._ReadData(New ClsTbH580HistoryView, _TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On any error, shows a message and returns an empty view object instead of Nothing.
            MsgBox("دریافت اطلاعات با خطا مواجه شد", MsgBoxStyle.Critical, "خطا در دریافت اطلاعات")
            Return New ClsTbH580HistoryView
        End Try
    End Function

#End Region

End Class
