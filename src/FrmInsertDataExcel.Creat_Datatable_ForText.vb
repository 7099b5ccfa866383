' Builds a DataTable from a delimited text file whose first line holds column headers. The header
' line sets the separator and, depending on the form's current import selection, which header
' fields become columns. The original position of each accepted field is recorded so later lines
' can be mapped onto the kept columns. When rows are requested, each remaining line becomes one
' row, with numeric columns parsed and text columns normalised.
Imports System.IO

Partial Public Class FrmInsertDataExcel
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' With the default False only the column schema is returned, which is useful for checking
    ''' headers before a real import.
    ''' </summary>
    Public Function _Creat_Datatable_ForText(Optional ByVal _For_ImportData As Boolean = False) As DataTable


        ' Opening the file happens outside the Try, so a missing or locked file raises to the
        ' caller instead of showing a message.
        Dim _sr As New StreamReader(_FileNames)
        Dim _Line As String = _sr.ReadLine()
        ' The separator is detected from the header line only, and every data line is split with
        ' the same value.
        Dim _Split As String = _Find_Splittor(_Line)

        Dim _Tb78 As New DataTable("Tb78")
        ''''''''''''''''''''Start'''''''''''''''''''''''''''''''''
        Try
            ' In Visual Basic a string compared with Nothing also matches an empty string, so an
            ' undetected separator yields an empty table with no columns.
            If _Split <> Nothing Then

                Dim _Count As Integer = 0
                Dim _Num As Integer = _Line.Split(_Split).Length
                ' _Index.Count can never exceed _Num, because each header field adds at most one
                ' entry.
                Dim _Index As New List(Of Long)

                ' Each branch accepts only the header names that its own lookup class recognises,
                ' so unknown headers are silently dropped.
                Select Case _Selection
                    Case _Select.RowHokm_Khadamat

                        For i As Integer = 1 To _Num
                            If IsNothing(_Line.Split(_Split)(i - 1).Trim) = False Then
                                If IsNothing(ClsTbInputRowHokm_ForForm580Data._GetStringName(_Line.Split(_Split)(i - 1).Trim)) = False Then
                                    _Tb78.Columns.Add(_FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim))
                                    _Index.Add(i - 1)
                                End If
                            End If
                        Next
                    Case _Select.RowHokm_Full

                        For i As Integer = 1 To _Num
                            If IsNothing(_Line.Split(_Split)(i - 1).Trim) = False Then
                                If IsNothing(ClsTbInputRowHokm_ForForm580Data._GetStringName(_Line.Split(_Split)(i - 1).Trim)) = False Then
                                    _Tb78.Columns.Add(_FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim))
                                    _Index.Add(i - 1)
                                End If
                            End If

                        Next

                    Case _Select.Header_by_Item_Hokm_TafavotTatbigh, _Select.Header_by_Item_Hokm_Form580_DeleteAll, _Select.Header_by_Item_Hokm_Form580_UpdateAll, _Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll, _Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll
                        For i As Integer = 1 To _Num
                            If IsNothing(_Line.Split(_Split)(i - 1).Trim) = False Then
                                If IsNothing(ClsTbInputFiHokmBazneshastegiView._GetStringName(_Line.Split(_Split)(i - 1).Trim)) = False Then
                                    ' Only these four header names get Int64 columns. All other
                                    ' columns keep the DataColumn default type of String.
                                    If _FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim) = ClsTbInputHeaderAllHokmData._GetStringName("Code") _
                                    Or _FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim) = ClsTbInputHeaderAllHokmData._GetStringName("Serial") _
                                    Or _FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim) = ClsTbInputHeaderAllHokmData._GetStringName("DtEjra") _
                                    Or _FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim) = ClsTbInputDetailAllHokmData._GetStringName("CodePardakht") Then
                                        _Tb78.Columns.Add(_FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim), GetType(System.Int64))
                                    Else
                                        _Tb78.Columns.Add(_FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim))
                                    End If

                                    _Index.Add(i - 1)
                                End If
                            End If
                        Next
                    Case _Select.Prs
                        For i As Integer = 1 To _Num
                            If IsNothing(_Line.Split(_Split)(i - 1).Trim) = False Then
                                ' Unlike the other branches, this one tests for DBNull and reports
                                ' each rejected header in a message box.
                                If IsDBNull(ClsPrs._GetStringName(_Line.Split(_Split)(i - 1).Trim)) = False Then
                                    _Tb78.Columns.Add(_FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim))
                                    _Index.Add(i - 1)
                                Else
                                    MsgBox("IsDBNull")
                                End If

                            Else
                                MsgBox("IsNothing")
                            End If
                        Next
                    Case _Select.Savabegh502
                        For i As Integer = 1 To _Num
                            If IsNothing(_Line.Split(_Split)(i - 1).Trim) = False Then
                                If IsNothing(ClsTbSavabegh502Data._GetStringName(_Line.Split(_Split)(i - 1).Trim)) = False Then
                                    _Tb78.Columns.Add(_FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim))
                                    _Index.Add(i - 1)
                                End If
                            End If
                        Next
                    Case _Select.TempTakafol
                        For i As Integer = 1 To _Num
                            If IsNothing(_Line.Split(_Split)(i - 1).Trim) = False Then
                                If IsNothing(ClsTbTempTakafolData._GetStringName(_Line.Split(_Split)(i - 1).Trim)) = False Then
                                    _Tb78.Columns.Add(_FixFarsi_Hokm(_Line.Split(_Split)(i - 1).Trim))
                                    _Index.Add(i - 1)
                                End If
                            End If
                        Next
                End Select
                '''''''''''''''''''ADD ROW''''''''''''''''''
                If _For_ImportData = True And IsNothing(_Index) = False Then
                    ' x counts data lines from zero and is used only in the row error message.
                    Dim x As Long = 0
                    Dim _Finde As Boolean = True
                    ' The header line was already consumed, so reading starts at the first data
                    ' line.
                    _Line = _sr.ReadLine
                    ClsGlobal._Remove_Character_Invalid(_Line)
                    ' The loop ends when ReadLine returns Nothing at end of file.
                    While IsNothing(_Line) = False And _Finde = True
                        Dim _DataRO As DataRow = _Tb78.NewRow
                        Dim i As Integer = 0

                        ' For example, with header "a;b;c" where b is unrecognised, _Index is
                        ' {0,2}, so the line "1;2;3" fills column a with 1 and column c with 3.
                        While i < _Index.Count And i < _Num
                            ' A short line leaves the remaining cells as DBNull instead of
                            ' failing. With "1;2" in the example above, index 2 is not less than
                            ' length 2, so c stays empty.
                            If _Index.Item(i) < _Line.Split(_Split).Length Then
                                ' The type is checked by name so values for the Int64 columns
                                ' created above go through number extraction rather than plain
                                ' text normalisation.
                                If _Tb78.Columns.Item(i).DataType.ToString.ToLower = "system.int64" Then
                                    _DataRO(i) = _ExtractNumber_From_String(_Line.Split(_Split)(_Index.Item(i)).Trim)
                                Else
                                    _DataRO(i) = _FixFarsi_Hokm(_Line.Split(_Split)(_Index.Item(i)).ToString.Trim)
                                End If
                            End If
                            i += 1
                        End While
                        ' The row is only added when every kept column was visited.
                        If i = _Index.Count Then
                            _Tb78.Rows.Add(_DataRO)
                        Else
                            MsgBox("امکان دریافت اطلاعات ردیف " & x & "  وجود ندارد ", MsgBoxStyle.Information, "")
                        End If

                        _Line = _sr.ReadLine
                        ClsGlobal._Remove_Character_Invalid(_Line)
                        x += 1
                    End While
                End If
            End If
        Catch ex As Exception
            ' Any parse or column error stops further reading but still returns whatever rows were
            ' already added.
            MsgBox(ex.Message)
        End Try


        ' The reader is closed on both the normal path and the caught-error path, because the Try
        ' catches every Exception.
        _sr.Close()

        Return _Tb78

    End Function
End Class
