' Lets the user tick one or more values on a FrmSelectNoskhe dialog and writes them into the
' "Noskhe" column of a DataTable passed by reference, one row per ticked value. The caller's table
' is changed in place: each existing row takes the first ticked value, and each further value adds
' a duplicate of that row carrying that value. The record type chosen by _Var_Type picks which ID
' column is carried onto the duplicates and how their other fields are filled. The Boolean result
' reports whether the dialog was confirmed.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports Janus.Windows.DataSetExtender
Imports Microsoft.SqlServer.Server
Imports System.Math
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.GridEX.Export
Imports Janus.Windows.UI.CommandBars
Imports System.Data.Common

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once the dialog closes with OK, even if nothing was ticked or _Var_Type matches
    ''' no case below. Returns False on any other dialog result, leaving rows untouched.
    ''' </summary>
    Public Function _Intialize_Noskhe(ByRef objDataTable As DataTable, Optional ByVal _Var_Type As ClsGlobal.Parameter = ClsGlobal.Parameter._Form580_Noskhe) As Boolean
        ' The column is added before the dialog opens, so it is present even when the function
        ' returns False.
        If objDataTable.Columns.Contains("Noskhe") = False Then objDataTable.Columns.Add("Noskhe")

        ' The view has no filter or sort, so its indexes follow the table's row order and new rows
        ' show at its end.
        Dim objDataView As New DataView
        objDataView.Table = objDataTable

        Dim objFrmSelectNoskhe As New FrmSelectNoskhe
        ' Tells the dialog which record type it serves, using the same value that picks the branch
        ' below.
        objFrmSelectNoskhe._Select = _Var_Type
        If objFrmSelectNoskhe.ShowDialog() = Windows.Forms.DialogResult.OK Then


#Region " انتساب نسخ به مودیان انتخابی "
            ' The upper bound is read once when the loop starts, so duplicates added inside it are
            ' never revisited. For example, 2 rows with A, B and C ticked give each original row A
            ' and append rows for B and C, so 2 rows become 6.
            For i As Integer = 0 To objDataView.Count - 1
                Select Case _Var_Type
                    Case ClsGlobal.Parameter._Form580_Noskhe
                        Dim _first As Boolean = False
                        ' GetCheckedRows follows the grid's order, so the first ticked row's
                        ' Value_TbPara is the one written onto the existing record.
                        For Each _Row As GridEXRow In objFrmSelectNoskhe.GrdInfo.GetCheckedRows
                            If _first = False Then
                                objDataView(i)("Noskhe") = _Row.Cells("Value_TbPara").Value
                                _first = True
                            Else
                                ' NewRow only builds a detached row, and nothing reaches the table
                                ' until Rows.Add.
                                Dim Row As DataRow = objDataTable.NewRow()
                                Row("ID_TbH580") = objDataView(i)("ID_TbH580")
                                ' Every column is copied, including Noskhe and the ID just set.
                                ' That is why Noskhe is written again after the loop.
                                For j As Integer = 0 To objDataTable.Columns.Count - 1
                                    Row(j) = objDataView(i)(j)
                                Next
                                ' Overwrites the Noskhe value copied from the source row with this
                                ' ticked value.
                                Row("Noskhe") = _Row.Cells("Value_TbPara").Value
                                objDataTable.Rows.Add(Row)
                            End If
                        Next
                    Case ClsGlobal.Parameter._BedehiOKosor_Noskhe
                        Dim _first As Boolean = False
                        For Each _Row As GridEXRow In objFrmSelectNoskhe.GrdInfo.GetCheckedRows
                            If _first = False Then
                                objDataView(i)("Noskhe") = _Row.Cells("Value_TbPara").Value
                                _first = True
                            Else
                                ' In this branch and the three below, Noskhe and the ID are set
                                ' first, and the copy loop then fills only the fields still
                                ' DBNull, so those two survive.
                                Dim Row As DataRow = objDataTable.NewRow()
                                Row("Noskhe") = _Row.Cells("Value_TbPara").Value
                                Row("ID_TbHBedehiKosor") = objDataView(i)("ID_TbHBedehiKosor")
                                ' A field counts as filled only while NewRow has left it DBNull. A
                                ' column with a non-null DefaultValue keeps that default instead
                                ' of the source row's value.
                                For j As Integer = 0 To objDataTable.Columns.Count - 1
                                    If IsDBNull(Row(j)) Then
                                        Row(j) = objDataView(i)(j)
                                    End If
                                Next
                                objDataTable.Rows.Add(Row)
                            End If
                        Next

                    ' Same pattern as the branch above, except the ID carried over is
                    ' ID_TbHMoafiatAzKosor.
                    Case ClsGlobal.Parameter._MoafiatAzKosor_Noskhe
                        Dim _first As Boolean = False
                        For Each _Row As GridEXRow In objFrmSelectNoskhe.GrdInfo.GetCheckedRows
                            If _first = False Then
                                objDataView(i)("Noskhe") = _Row.Cells("Value_TbPara").Value
                                _first = True
                            Else
                                Dim Row As DataRow = objDataTable.NewRow()
                                Row("Noskhe") = _Row.Cells("Value_TbPara").Value
                                Row("ID_TbHMoafiatAzKosor") = objDataView(i)("ID_TbHMoafiatAzKosor")
                                For j As Integer = 0 To objDataTable.Columns.Count - 1
                                    If IsDBNull(Row(j)) Then
                                        Row(j) = objDataView(i)(j)
                                    End If
                                Next
                                objDataTable.Rows.Add(Row)
                            End If
                        Next
                    ' Same pattern, carrying ID_TbHPadashPaianKhedmatVaZakhireMorkhasi.
                    Case ClsGlobal.Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Noskhe
                        Dim _first As Boolean = False
                        For Each _Row As GridEXRow In objFrmSelectNoskhe.GrdInfo.GetCheckedRows
                            If _first = False Then
                                objDataView(i)("Noskhe") = _Row.Cells("Value_TbPara").Value
                                _first = True
                            Else
                                Dim Row As DataRow = objDataTable.NewRow()
                                Row("Noskhe") = _Row.Cells("Value_TbPara").Value
                                Row("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") = objDataView(i)("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                                For j As Integer = 0 To objDataTable.Columns.Count - 1
                                    If IsDBNull(Row(j)) Then
                                        Row(j) = objDataView(i)(j)
                                    End If
                                Next
                                objDataTable.Rows.Add(Row)
                            End If
                        Next
                    ' Same pattern, carrying ID_TbHHazineSafarTransfer onto each duplicate.
                    Case ClsGlobal.Parameter._HazineSafar_Noskhe
                        Dim _first As Boolean = False
                        For Each _Row As GridEXRow In objFrmSelectNoskhe.GrdInfo.GetCheckedRows
                            If _first = False Then
                                objDataView(i)("Noskhe") = _Row.Cells("Value_TbPara").Value
                                _first = True
                            Else
                                Dim Row As DataRow = objDataTable.NewRow()
                                Row("Noskhe") = _Row.Cells("Value_TbPara").Value
                                Row("ID_TbHHazineSafarTransfer") = objDataView(i)("ID_TbHHazineSafarTransfer")
                                For j As Integer = 0 To objDataTable.Columns.Count - 1
                                    If IsDBNull(Row(j)) Then
                                        Row(j) = objDataView(i)(j)
                                    End If
                                Next
                                objDataTable.Rows.Add(Row)
                            End If
                        Next
                End Select

            Next
#End Region
            Return True
        End If

        ' Reached when the dialog is not confirmed.
        Return False
    End Function

End Class
