' Part of the form that reads the hokm rows linked to the employee in _Nserial and collects their
' non-null EmpID values into a list.
Partial Public Class FrmStage580
  Inherits System.Windows.Forms.Form

  Private Sub _Config_Hokm()
    ' Expects _DtEjra_Global to hold a four-digit year at 0, month at 5 and day at 8, and packs
    ' them as year*10000 mod 13000000 plus month*100 plus day.
    Dim toDate As Long = ((CDbl(_DtEjra_Global.Substring(0, 4)) * 10000) Mod 13000000) + (CDbl(_DtEjra_Global.Substring(5, 2)) * 100) + (CDbl(_DtEjra_Global.Substring(8, 2)))

    Dim _InfoTable As New HokmRowKeshvarisView.InfoTable
    _InfoTable._EmpID = _Nserial
    Dim _HokmRowKeshvarisAccess As New HokmRowKeshvarisAccess
    Dim _HokmRowKeshvarisView As HokmRowKeshvarisView = _HokmRowKeshvarisAccess._SearchView_For_Connect_To_Personelli(_InfoTable)

    Dim _HokmRowKeshvarisIDs = New List(Of Long)
    For i As Integer = 0 To _HokmRowKeshvarisView.Rows.Count - 1
      ' Null EmpID cells are skipped because CLng would throw on DBNull.
      If Not IsDBNull(_HokmRowKeshvarisView.Rows(i)("EmpID")) Then
        _HokmRowKeshvarisIDs.Add(CLng(_HokmRowKeshvarisView.Rows(i)("EmpID")))
      End If
    Next

  End Sub

End Class
