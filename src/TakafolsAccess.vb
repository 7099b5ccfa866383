''' <summary>
''' Runs a filtered SELECT over the table named by TakafolsData and returns the rows as
''' TakafolsData. Its single search method turns each non-empty string field of the InfoTable into
''' an equality condition joined with And. For each condition it adds a matching parameter name and
''' value to a ClsDataBase command, and it builds the SQL directly in the command's _StrSql. The
''' result is whatever _ReadData returns for a new TakafolsData target; on any exception a message
''' box shows the error and Nothing is returned.
''' </summary>
Public Class TakafolsAccess

#Region " Search Data "
    ''' <summary>
    ''' Every criterion here is a string, including EmpID, Serial and the dates, so there is no zero
    ''' test and no _Update flag. A field takes part only when it is not empty, so an empty value
    ''' can never be searched for.
    ''' </summary>
    Public Function Search_TakafolsData(ByVal InfoTakafolsData As TakafolsData.InfoTable) As TakafolsData
        Dim Search As TakafolsData
        Dim St As String = String.Empty
        Dim Factor As String = String.Empty
        Dim flag As Boolean = False
        Dim cmd As New ClsDataBase
        Try

            ' Search is used only to read TableName for the FROM clause; the rows are read through
            ' a separate new TakafolsData below.
            Search = New TakafolsData
            St = ""

            ' The SQL is built straight into cmd._StrSql, so the WHERE clause added at the end
            ' extends this same string.
            cmd._StrSql = " Select " & TakafolsData.GetSqlCommand()
            cmd._StrSql &= " From " & Search.TableName

            With InfoTakafolsData

                ' Nothing compares equal to String.Empty in Visual Basic, so unset fields are
                ' skipped as well as empty ones. Values are passed exactly as given, with no
                ' trimming or conversion.
                If ._EmpID <> String.Empty Then
                    ' For example, with _NationalCode = "123", _Gender = "1" and nothing else set,
                    ' Factor becomes "NationalCode=@NationalCode And Gender=@Gender", with names
                    ' {"@NationalCode","@Gender"} and values {"123","1"}.
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "EmpID=@EmpID"
                    cmd._lstParameterName.Add("@EmpID")
                    cmd._lstParameterValue.Add(._EmpID)
                End If
                If ._Serial <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Serial=@Serial"
                    cmd._lstParameterName.Add("@Serial")
                    cmd._lstParameterValue.Add(._Serial)
                End If
                If ._NationalCode <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "NationalCode=@NationalCode"
                    cmd._lstParameterName.Add("@NationalCode")
                    cmd._lstParameterValue.Add(._NationalCode)
                End If
                If ._Name <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Name=@Name"
                    cmd._lstParameterName.Add("@Name")
                    cmd._lstParameterValue.Add(._Name)
                End If
                If ._LastName <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "LastName=@LastName"
                    cmd._lstParameterName.Add("@LastName")
                    cmd._lstParameterValue.Add(._LastName)
                End If
                If ._RelationShip <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "RelationShip=@RelationShip"
                    cmd._lstParameterName.Add("@RelationShip")
                    cmd._lstParameterValue.Add(._RelationShip)
                End If
                If ._Gender <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Gender=@Gender"
                    cmd._lstParameterName.Add("@Gender")
                    cmd._lstParameterValue.Add(._Gender)
                End If
                If ._IdNo <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "IdNo=@IdNo"
                    cmd._lstParameterName.Add("@IdNo")
                    cmd._lstParameterValue.Add(._IdNo)
                End If
                ' Dates are compared by string equality like every other field, so only an exact
                ' match of the text selects a row.
                If ._BirthDate <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "BirthDate=@BirthDate"
                    cmd._lstParameterName.Add("@BirthDate")
                    cmd._lstParameterValue.Add(._BirthDate)
                End If
                If ._MarriageStatus <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "MarriageStatus=@MarriageStatus"
                    cmd._lstParameterName.Add("@MarriageStatus")
                    cmd._lstParameterValue.Add(._MarriageStatus)
                End If
                If ._OccupationState <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "OccupationState=@OccupationState"
                    cmd._lstParameterName.Add("@OccupationState")
                    cmd._lstParameterValue.Add(._OccupationState)
                End If
                If ._InsuranceNo <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "InsuranceNo=@InsuranceNo"
                    cmd._lstParameterName.Add("@InsuranceNo")
                    cmd._lstParameterValue.Add(._InsuranceNo)
                End If
                If ._DeadAlive <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "DeadAlive=@DeadAlive"
                    cmd._lstParameterName.Add("@DeadAlive")
                    cmd._lstParameterValue.Add(._DeadAlive)
                End If
                If ._Lawful <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "Lawful=@Lawful"
                    cmd._lstParameterName.Add("@Lawful")
                    cmd._lstParameterValue.Add(._Lawful)
                End If
                If ._IssuePlace <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "IssuePlace=@IssuePlace"
                    cmd._lstParameterName.Add("@IssuePlace")
                    cmd._lstParameterValue.Add(._IssuePlace)
                End If
                If ._FatherName <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "FatherName=@FatherName"
                    cmd._lstParameterName.Add("@FatherName")
                    cmd._lstParameterValue.Add(._FatherName)
                End If
                If ._BankBranchCode <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "BankBranchCode=@BankBranchCode"
                    cmd._lstParameterName.Add("@BankBranchCode")
                    cmd._lstParameterValue.Add(._BankBranchCode)
                End If
                If ._AccountNo <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "AccountNo=@AccountNo"
                    cmd._lstParameterName.Add("@AccountNo")
                    cmd._lstParameterValue.Add(._AccountNo)
                End If
                If ._ActionDate <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "ActionDate=@ActionDate"
                    cmd._lstParameterName.Add("@ActionDate")
                    cmd._lstParameterValue.Add(._ActionDate)
                End If
                If ._HashCode <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "HashCode=@HashCode"
                    cmd._lstParameterName.Add("@HashCode")
                    cmd._lstParameterValue.Add(._HashCode)
                End If
                ' SendDate is the last block. Names and values are added in pairs in this fixed
                ' order, so the two lists stay aligned.
                If ._SendDate <> String.Empty Then
                    If flag Then Factor = Factor & " And "
                    flag = True
                    Factor = Factor & "SendDate=@SendDate"
                    cmd._lstParameterName.Add("@SendDate")
                    cmd._lstParameterValue.Add(._SendDate)
                End If

            End With

            ' With no criteria set, flag stays False, no where clause is added, and the query
            ' reads the whole table.
            If flag Then cmd._StrSql &= " where " & Factor
            ' The method returns what _ReadData gives back for a new TakafolsData, not the Search
            ' object that supplied the table name.
            Return cmd._ReadData(New TakafolsData, ClsGlobal._TypeDataBase.Network_Read, "", False)
        Catch ex As Exception
            ' Any exception while building or reading is shown to the user and turned into a
            ' Nothing result, so callers must test for Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return Nothing
        End Try
    End Function

#End Region
End Class
