' Builds and runs a SELECT against the HokmRowKeshvaris table, using the fields of an InfoTable as
' search criteria, and returns the rows in a HokmRowKeshvarisData object. Each criterion adds one
' SQL condition and adds its parameter name and string value to the database object's parallel
' lists. When the selection is OldNew, the collected conditions are dropped and a fixed self-join
' query is used instead. Any exception is shown in a message box and the function returns Nothing,
' so callers must handle a Nothing result.
Partial Public Class HokmRowKeshvarisAccess

        Public Function Search_HokmRowKeshvarisData(ByVal InfoHokmRowKeshvarisData As HokmRowKeshvarisData.InfoTable) As HokmRowKeshvarisData
            Dim _HokmRowKeshvarisData As HokmRowKeshvarisData
            Dim strSelect As String
            Dim strWhere As String
            ' Despite its name this is a flag. It becomes True once the first condition is
            ' appended, so each later condition is prefixed with " And " and the WHERE keyword is
            ' emitted at the end.
            Dim intWhereCount As Boolean
            Dim objDB As ClsDataBase

            Try
                _HokmRowKeshvarisData = New HokmRowKeshvarisData
                strSelect = String.Empty
                strWhere = String.Empty
                intWhereCount = False

                ' Each condition below adds its name to _lstParameterName and its value to
                ' _lstParameterValue in the same order, keeping the two lists aligned.
                objDB = New ClsDataBase

                strSelect &= " Select " & HokmRowKeshvarisData.GetSqlCommand(0)
                strSelect &= " From " & _HokmRowKeshvarisData.TableName
                With InfoHokmRowKeshvarisData
                    ' A field becomes a filter when it is nonzero or its update flag is Yes; the
                    ' flag lets a caller search for a zero value on purpose. For example, EmpID=5
                    ' with Serial=0 and Serial's flag not Yes yields only "EmpID=@EmpID".
                    If ._EmpID <> 0 Or ._Update_EmpID = ClsGlobal._Updated._Yes Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "EmpID=@EmpID"
                        objDB._lstParameterName.Add("@EmpID")
                        objDB._lstParameterValue.Add(CStr(._EmpID))
                    End If
                    If ._Serial <> 0 Or ._Update_Serial = ClsGlobal._Updated._Yes Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "Serial=@Serial"
                        objDB._lstParameterName.Add("@Serial")
                        objDB._lstParameterValue.Add(CStr(._Serial))
                    End If
                    If ._CodePayID <> 0 Or ._Update_CodePayID = ClsGlobal._Updated._Yes Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "CodePayID=@CodePayID"
                        objDB._lstParameterName.Add("@CodePayID")
                        objDB._lstParameterValue.Add(CStr(._CodePayID))
                    End If
                    ' PayDescription, FirstPayment and SecondPayment have no update-flag check, so
                    ' an empty string or zero can never be searched for on these three.
                    If ._PayDescription <> String.Empty Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "PayDescription=@PayDescription"
                        objDB._lstParameterName.Add("@PayDescription")
                        objDB._lstParameterValue.Add(._PayDescription)
                    End If
                    If ._FirstPayment <> 0 Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "FirstPayment=@FirstPayment"
                        objDB._lstParameterName.Add("@FirstPayment")
                        objDB._lstParameterValue.Add(CStr(._FirstPayment))
                    End If
                    If ._SecondPayment <> 0 Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "SecondPayment=@SecondPayment"
                        objDB._lstParameterName.Add("@SecondPayment")
                        objDB._lstParameterValue.Add(CStr(._SecondPayment))
                    End If
                    If ._Score <> 0 Or ._Update_Score = ClsGlobal._Updated._Yes Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "Score=@Score"
                        objDB._lstParameterName.Add("@Score")
                        objDB._lstParameterValue.Add(CStr(._Score))
                    End If
                    If ._HashCode <> 0 Or ._Update_HashCode = ClsGlobal._Updated._Yes Then
                        If intWhereCount = True Then
                            strWhere &= " And "
                        End If
                        intWhereCount = True
                        strWhere &= "HashCode=@HashCode"
                        objDB._lstParameterName.Add("@HashCode")
                        objDB._lstParameterValue.Add(CStr(._HashCode))
                    End If
                    ' OldNew discards the select built above and pairs each row with the Serial=0
                    ' row of the same EmpID and CodePayID. That row's FirstPayment is returned as
                    ' SecondPayment, and it is null when no such row exists because of the left
                    ' outer join.
                    Select Case ._selection
                        Case HokmRowKeshvarisData._Selection.OldNew
                            strSelect = " Select HokmRowKeshvaris.EmpID"
                            strSelect &= ",HokmRowKeshvaris.CodePayID"
                            strSelect &= ",HokmRowKeshvaris.FirstPayment"
                            strSelect &= ",HokmRowKeshvaris.HashCode"
                            strSelect &= ",HokmRowKeshvaris.PayDescription"
                            strSelect &= ",HokmRowKeshvaris.Score"
                            strSelect &= ",HokmRowKeshvaris.Serial"
                            strSelect &= ",HokmRowKeshvaris_1.FirstPayment as SecondPayment"
                            strSelect &= " From HokmRowKeshvaris left outer join "
                            strSelect &= "HokmRowKeshvaris as HokmRowKeshvaris_1"
                            strSelect &= " on HokmRowKeshvaris_1.EmpID=@EmpID"
                            strSelect &= " and HokmRowKeshvaris.EmpID"
                            strSelect &= " = HokmRowKeshvaris_1.EmpID"
                            strSelect &= " and HokmRowKeshvaris.CodePayID"
                            strSelect &= " = HokmRowKeshvaris_1.CodePayID"
                            strSelect &= " and HokmRowKeshvaris_1.Serial=0"
                            ' This query refers to @EmpID, which exists in the parameter lists
                            ' only if the EmpID condition above was taken. Serial is written into
                            ' the SQL text as a number, not passed as a parameter.
                            strSelect &= " WHERE HokmRowKeshvaris.EmpID=@EmpID and HokmRowKeshvaris.Serial=" & CStr(._Serial)
                            ' Clearing the flag stops strWhere from being appended to the join
                            ' query. The parameters already added stay in objDB's lists.
                            intWhereCount = False
                    End Select
                End With
                ' For example, EmpID=5 and Serial=3 with no other criteria give " Select ... From
                ' <table> WHERE EmpID=@EmpID And Serial=@Serial". With no criteria at all, no
                ' WHERE clause is added and the whole table is read.
                If intWhereCount = True Then
                    strSelect &= " WHERE " & strWhere
                End If

                objDB._StrSql = strSelect
                ' The rows are read into _HokmRowKeshvarisData, which is then returned as the
                ' result.
                objDB._ReadData(_HokmRowKeshvarisData, ClsGlobal._TypeDataBase.Network_Read, "", False)

                Search_HokmRowKeshvarisData = _HokmRowKeshvarisData
            Catch ex As Exception
                ' The exception is not rethrown; the user sees only its message, and the caller
                ' receives Nothing.
                MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
                Return Nothing
            End Try
        End Function

End Class
