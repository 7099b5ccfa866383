' Parses semicolon-separated type:value pairs into a ClsParameter table, one row each, with its
' view sorted by type.
Imports Janus.Windows.GridEX

Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    Public Shared Function _Read_Parameter_Calculate(ByVal _Calculated_Parameter As String) As ClsParameter
        Dim _ClsParameter As New ClsParameter
        Dim _DataRow As DataRow
        Dim Split_Field As String
        ' The split runs once, so shortening the string below leaves the loop unchanged; empty
        ' segments are skipped.
        For Each Split_Field In _Calculated_Parameter.Split(";"c)
            If Split_Field.Length > 0 Then
                _DataRow = _ClsParameter.NewRow
                If Not IsDBNull(Split_Field) Then
                    _DataRow("Type_TbPara") = Split_Field.Split(":"c)(0)
                    ' A segment without a colon throws.
                    _DataRow("Value_TbPara") = Split_Field.Split(":"c)(1)
                    _ClsParameter.Rows.Add(_DataRow)
                    _Calculated_Parameter = _Calculated_Parameter.Remove(0, Math.Min(Split_Field.Length + 1, _Calculated_Parameter.Length))
                End If
            End If
        Next
        ' Only the view is sorted: "B:2;A:1" keeps Rows as B, A, but the view gives A, B.
        _ClsParameter.DefaultView.Sort = "Type_TbPara asc "
        Return _ClsParameter
    End Function

End Class
