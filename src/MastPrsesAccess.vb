''' <summary>
''' Reads rows from the table named by MastPrsesData into a MastPrsesData object, filtered by
''' whichever fields of a MastPrsesData.InfoTable the caller has filled in. Search_MastPrsesData
''' turns each non-zero number or non-empty string into an equality condition joined with And. For
''' each condition it records a parameter name and a string value in a ClsDataBase, so search values
''' travel as parameters rather than being pasted into the SQL text. The finished text is put in
''' that ClsDataBase's _StrSql, and _ReadData fills the result object. Any exception is shown to the
''' user in a message box and becomes a Nothing result, so callers must check for Nothing before
''' using the result.
''' </summary>
Public Class MastPrsesAccess
    Public Function Search_MastPrsesData(ByVal InfoMastPrsesData As MastPrsesData.InfoTable) As MastPrsesData
        ' The Try covers both building the query and reading the data, so an error in either step
        ' ends in the Catch at the bottom.
        Try
            ' Created before the query text because its TableName supplies the From clause, and
            ' _ReadData later fills this same object, which is what the method returns.
            Dim objResultData As New MastPrsesData
            ' The Select/From text and the conditions are kept in separate strings so that WHERE
            ' can be joined on only when at least one condition exists.
            Dim StrSqlCommand As String = String.Empty
            Dim StrSqlCommandWhere As String = String.Empty
            ' Set to True by the first condition appended. Later blocks check it to decide whether
            ' to prefix " And ", and the end of the method checks it to decide whether a WHERE
            ' clause is needed, so every block that appends must set it.
            Dim IsAddAnd As Boolean = False
            ' Each call builds its own ClsDataBase, which carries both the SQL text and the
            ' parameter lists into _ReadData.
            Dim cls As New ClsDataBase

            '---------- تولید کوئری خواندن اطلاعات ------------
            StrSqlCommand &= " Select " & MastPrsesData.GetSqlCommand()
            ' The column list comes from the Shared GetSqlCommand while the table name comes from
            ' the instance; both must describe the same table for the read to fill objResultData.
            StrSqlCommand &= " From " & objResultData.TableName

            ' Every condition is read from InfoMastPrsesData. The order of the If blocks sets the
            ' order of conditions and parameters but not which rows match, since all conditions
            ' are joined with And.
            With InfoMastPrsesData
                ' EmpID also takes part when its update flag is _Yes, so a caller can ask for
                ' EmpID 0 by setting the flag, which gives "EmpID=@EmpID" with the value "0".
                If ._EmpID <> 0 Or ._Update_EmpID = ClsGlobal._Updated._Yes Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    ' The placeholder written here and the name added to _lstParameterName must be
                    ' spelled identically, because the name is what ties the placeholder to its
                    ' value.
                    StrSqlCommandWhere &= "EmpID=@EmpID"

                    ' Name and value are added in step, keeping the two lists the same length and
                    ' in the same order, so each name sits at the same position as its value.
                    cls._lstParameterName.Add("@EmpID")
                    ' Numbers are passed as text produced by CStr, so the value list holds only
                    ' strings; EmpID 15 is stored as "15".
                    cls._lstParameterValue.Add(CStr(._EmpID))
                End If
                ' From here each block repeats one shape: test the field against its empty value,
                ' add " And " if a condition already exists, set IsAddAnd, append the condition,
                ' then add the name and value. A new field should copy the whole shape.
                If ._IsarType <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "IsarType=@IsarType"

                    cls._lstParameterName.Add("@IsarType")
                    cls._lstParameterValue.Add(CStr(._IsarType))
                End If
                ' IsarPercent is matched with =, so a search value must equal the stored value;
                ' there is no range or tolerance.
                If ._IsarPercent <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "IsarPercent=@IsarPercent"

                    cls._lstParameterName.Add("@IsarPercent")
                    cls._lstParameterValue.Add(CStr(._IsarPercent))
                End If
                If ._MilitaryType <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "MilitaryType=@MilitaryType"

                    cls._lstParameterName.Add("@MilitaryType")
                    cls._lstParameterValue.Add(CStr(._MilitaryType))
                End If
                If ._MilitaryLife <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "MilitaryLife=@MilitaryLife"

                    cls._lstParameterName.Add("@MilitaryLife")
                    cls._lstParameterValue.Add(CStr(._MilitaryLife))
                End If
                If ._EsaratLife <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "EsaratLife=@EsaratLife"

                    cls._lstParameterName.Add("@EsaratLife")
                    cls._lstParameterValue.Add(CStr(._EsaratLife))
                End If
                If ._RazmandegiTime <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "RazmandegiTime=@RazmandegiTime"

                    cls._lstParameterName.Add("@RazmandegiTime")
                    cls._lstParameterValue.Add(CStr(._RazmandegiTime))
                End If
                If ._IsarRelation <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "IsarRelation=@IsarRelation"

                    cls._lstParameterName.Add("@IsarRelation")
                    cls._lstParameterValue.Add(CStr(._IsarRelation))
                End If
                ' String fields are tested against String.Empty. Under Visual Basic string
                ' comparison a Nothing string also equals String.Empty, so a Nothing AddressHome
                ' adds no condition.
                If ._AddressHome <> String.Empty Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "AddressHome=@AddressHome"

                    cls._lstParameterName.Add("@AddressHome")
                    ' String values are added without CStr and compared with =, not a pattern, so
                    ' a partial address does not match a longer stored address.
                    cls._lstParameterValue.Add(._AddressHome)
                End If
                ' PostCode and UnitPostCode are numeric here, so a search for either is an exact
                ' number match, and 0 means no filter.
                If ._PostCode <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "PostCode=@PostCode"

                    cls._lstParameterName.Add("@PostCode")
                    cls._lstParameterValue.Add(CStr(._PostCode))
                End If
                If ._UnitPostCode <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "UnitPostCode=@UnitPostCode"

                    cls._lstParameterName.Add("@UnitPostCode")
                    cls._lstParameterValue.Add(CStr(._UnitPostCode))
                End If
                ' PhoneNumber and MobileNumber are separate conditions, so filling both requires a
                ' row to match both.
                If ._PhoneNumber <> String.Empty Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "PhoneNumber=@PhoneNumber"

                    cls._lstParameterName.Add("@PhoneNumber")
                    cls._lstParameterValue.Add(._PhoneNumber)
                End If
                If ._MobileNumber <> String.Empty Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "MobileNumber=@MobileNumber"

                    cls._lstParameterName.Add("@MobileNumber")
                    cls._lstParameterValue.Add(._MobileNumber)
                End If
                ' The date fields are numbers compared to 0, so 0 means no date filter, and each
                ' date matches a single stored value rather than a span.
                If ._AzmayeshiDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "AzmayeshiDate=@AzmayeshiDate"

                    cls._lstParameterName.Add("@AzmayeshiDate")
                    cls._lstParameterValue.Add(CStr(._AzmayeshiDate))
                End If
                If ._RasmiDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "RasmiDate=@RasmiDate"

                    cls._lstParameterName.Add("@RasmiDate")
                    cls._lstParameterValue.Add(CStr(._RasmiDate))
                End If
                If ._EnterKhedmatDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "EnterKhedmatDate=@EnterKhedmatDate"

                    cls._lstParameterName.Add("@EnterKhedmatDate")
                    cls._lstParameterValue.Add(CStr(._EnterKhedmatDate))
                End If
                If ._LeaveKhedmatDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "LeaveKhedmatDate=@LeaveKhedmatDate"

                    cls._lstParameterName.Add("@LeaveKhedmatDate")
                    cls._lstParameterValue.Add(CStr(._LeaveKhedmatDate))
                End If
                If ._ReligionType <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "ReligionType=@ReligionType"

                    cls._lstParameterName.Add("@ReligionType")
                    cls._lstParameterValue.Add(CStr(._ReligionType))
                End If
                ' FileNumber is a string, unlike the numeric EmpNo below, so its test is against
                ' String.Empty and its value is added without CStr.
                If ._FileNumber <> String.Empty Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "FileNumber=@FileNumber"

                    cls._lstParameterName.Add("@FileNumber")
                    cls._lstParameterValue.Add(._FileNumber)
                End If
                ' EmpNo has no update flag, unlike EmpID, so only a non-zero EmpNo narrows the
                ' search.
                If ._EmpNo <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "EmpNo=@EmpNo"

                    cls._lstParameterName.Add("@EmpNo")
                    cls._lstParameterValue.Add(CStr(._EmpNo))
                End If
                ' InsuranceNumber is a string while InsuranceType further down is numeric; the two
                ' are filtered independently.
                If ._InsuranceNumber <> String.Empty Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "InsuranceNumber=@InsuranceNumber"

                    cls._lstParameterName.Add("@InsuranceNumber")
                    cls._lstParameterValue.Add(._InsuranceNumber)
                End If
                If ._TabagheGetDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "TabagheGetDate=@TabagheGetDate"

                    cls._lstParameterName.Add("@TabagheGetDate")
                    cls._lstParameterValue.Add(CStr(._TabagheGetDate))
                End If
                If ._NextTabagheGetDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "NextTabagheGetDate=@NextTabagheGetDate"

                    cls._lstParameterName.Add("@NextTabagheGetDate")
                    cls._lstParameterValue.Add(CStr(._NextTabagheGetDate))
                End If
                If ._RotbeGetDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "RotbeGetDate=@RotbeGetDate"

                    cls._lstParameterName.Add("@RotbeGetDate")
                    cls._lstParameterValue.Add(CStr(._RotbeGetDate))
                End If
                If ._NextRotbeGetDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "NextRotbeGetDate=@NextRotbeGetDate"

                    cls._lstParameterName.Add("@NextRotbeGetDate")
                    cls._lstParameterValue.Add(CStr(._NextRotbeGetDate))
                End If
                ' HashCode is filtered like any other number: by equality, and only when it is
                ' non-zero.
                If ._HashCode <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "HashCode=@HashCode"

                    cls._lstParameterName.Add("@HashCode")
                    cls._lstParameterValue.Add(CStr(._HashCode))
                End If
                If ._End20Date <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "End20Date=@End20Date"

                    cls._lstParameterName.Add("@End20Date")
                    cls._lstParameterValue.Add(CStr(._End20Date))
                End If
                If ._JangiRegionTime <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "JangiRegionTime=@JangiRegionTime"

                    cls._lstParameterName.Add("@JangiRegionTime")
                    cls._lstParameterValue.Add(CStr(._JangiRegionTime))
                End If
                ' EMail is matched with = as a whole value, so part of an address finds nothing.
                If ._EMail <> String.Empty Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "EMail=@EMail"

                    cls._lstParameterName.Add("@EMail")
                    cls._lstParameterValue.Add(._EMail)
                End If
                If ._MarriageDate <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "MarriageDate=@MarriageDate"

                    cls._lstParameterName.Add("@MarriageDate")
                    cls._lstParameterValue.Add(CStr(._MarriageDate))
                End If
                If ._SoldierDegree <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "SoldierDegree=@SoldierDegree"

                    cls._lstParameterName.Add("@SoldierDegree")
                    cls._lstParameterValue.Add(CStr(._SoldierDegree))
                End If
                If ._InsuranceType <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "InsuranceType=@InsuranceType"

                    cls._lstParameterName.Add("@InsuranceType")
                    cls._lstParameterValue.Add(CStr(._InsuranceType))
                End If
                ' As with EmpID, the update flag lets a zero SendDate become a real criterion. The
                ' same pattern is used for JebheTimeInSoldiery, MaskanStatus, AccNo (empty rather
                ' than zero) and BankBranchCode. The other numeric fields have no flag, so they can never be
                ' searched for 0.
                If ._SendDate <> 0 Or ._Update_SendDate = ClsGlobal._Updated._Yes Then
                    ' The condition is added after the flag test even when SendDate is 0, so a
                    ' flagged zero becomes "SendDate=@SendDate" with the value "0".
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "SendDate=@SendDate"

                    cls._lstParameterName.Add("@SendDate")
                    cls._lstParameterValue.Add(CStr(._SendDate))
                End If
                If ._JebheTimeInSoldiery <> 0 Or ._Update_JebheTimeInSoldiery = ClsGlobal._Updated._Yes Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "JebheTimeInSoldiery=@JebheTimeInSoldiery"

                    cls._lstParameterName.Add("@JebheTimeInSoldiery")
                    cls._lstParameterValue.Add(CStr(._JebheTimeInSoldiery))
                End If
                ' Example: MaskanStatus 0 with _Update_MaskanStatus = _Yes adds
                ' "MaskanStatus=@MaskanStatus" with the value "0". The same field at 0 without the
                ' flag adds nothing.
                If ._MaskanStatus <> 0 Or ._Update_MaskanStatus = ClsGlobal._Updated._Yes Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "MaskanStatus=@MaskanStatus"

                    cls._lstParameterName.Add("@MaskanStatus")
                    cls._lstParameterValue.Add(CStr(._MaskanStatus))
                End If
                ' AccNo is compared with "", which is the same test as String.Empty. CStr on a
                ' string value returns it unchanged, so with its flag set an empty AccNo is sent
                ' as an empty search value.
                If ._AccNo <> "" Or ._Update_AccNo = ClsGlobal._Updated._Yes Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "AccNo=@AccNo"

                    cls._lstParameterName.Add("@AccNo")
                    cls._lstParameterValue.Add(CStr(._AccNo))
                End If
                ' With the flag set, a BankBranchCode of 0 gives "BankBranchCode=@BankBranchCode"
                ' with the value "0".
                If ._BankBranchCode <> 0 Or ._Update_BankBranchCode = ClsGlobal._Updated._Yes Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "BankBranchCode=@BankBranchCode"

                    cls._lstParameterName.Add("@BankBranchCode")
                    cls._lstParameterValue.Add(CStr(._BankBranchCode))
                End If
                ' BankBranchName has no update flag, so unlike BankBranchCode it cannot be used to
                ' look for an empty name.
                If ._BankBranchName <> String.Empty Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "BankBranchName=@BankBranchName"

                    cls._lstParameterName.Add("@BankBranchName")
                    cls._lstParameterValue.Add(._BankBranchName)
                End If
                If ._ServiceStatus <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "ServiceStatus=@ServiceStatus"

                    cls._lstParameterName.Add("@ServiceStatus")
                    cls._lstParameterValue.Add(CStr(._ServiceStatus))
                End If
                ' TajilTabagheSal, TajilTabagheMah and TajilTabagheRooz are three separate
                ' columns, each filtered on its own. Setting only TajilTabagheSal to 2 yields
                ' "TajilTabagheSal=@TajilTabagheSal" with "2" and leaves the other two
                ' unrestricted.
                If ._TajilTabagheSal <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "TajilTabagheSal=@TajilTabagheSal"

                    cls._lstParameterName.Add("@TajilTabagheSal")
                    cls._lstParameterValue.Add(CStr(._TajilTabagheSal))
                End If
                If ._TajilTabagheMah <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "TajilTabagheMah=@TajilTabagheMah"

                    cls._lstParameterName.Add("@TajilTabagheMah")
                    cls._lstParameterValue.Add(CStr(._TajilTabagheMah))
                End If
                If ._TajilTabagheRooz <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "TajilTabagheRooz=@TajilTabagheRooz"

                    cls._lstParameterName.Add("@TajilTabagheRooz")
                    cls._lstParameterValue.Add(CStr(._TajilTabagheRooz))
                End If
                ' The TajilRotbe columns follow the same rule as the TajilTabaghe ones: each
                ' non-zero part is its own condition, and a zero part is not checked.
                If ._TajilRotbeSal <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "TajilRotbeSal=@TajilRotbeSal"

                    cls._lstParameterName.Add("@TajilRotbeSal")
                    cls._lstParameterValue.Add(CStr(._TajilRotbeSal))
                End If
                If ._TajilRotbeMah <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "TajilRotbeMah=@TajilRotbeMah"

                    cls._lstParameterName.Add("@TajilRotbeMah")
                    cls._lstParameterValue.Add(CStr(._TajilRotbeMah))
                End If
                ' This is the last condition block. A new field must be added before End With and
                ' must set IsAddAnd, or the WHERE clause below will leave it out.
                If ._TajilRotbeRooz <> 0 Then
                    If IsAddAnd = True Then
                        StrSqlCommandWhere &= " And "
                    End If
                    IsAddAnd = True
                    StrSqlCommandWhere &= "TajilRotbeRooz=@TajilRotbeRooz"

                    cls._lstParameterName.Add("@TajilRotbeRooz")
                    cls._lstParameterValue.Add(CStr(._TajilRotbeRooz))
                End If
            End With
            '---------- اختصاص کوئری به خاصیت کلاس خواندن اطلاعات ---------
            If IsAddAnd = True Then
                ' WHERE is added only when IsAddAnd shows at least one condition; otherwise
                ' StrSqlCommandWhere is empty, and appending " WHERE " alone would produce invalid
                ' SQL.
                StrSqlCommand &= " WHERE " & StrSqlCommandWhere
            End If

            '---------- خواندن اطلاعات ----------
            cls._StrSql = StrSqlCommand
            ' _ReadData receives the ClsDataBase that now holds the SQL text and both parameter
            ' lists, and it fills objResultData. The last three arguments are the same fixed
            ' values for every search.
            cls._ReadData(objResultData, ClsGlobal._TypeDataBase.Network_Read, "", False)
            ' The filled object is returned whenever no exception occurs, including a search whose
            ' conditions match no rows.
            Return objResultData
        Catch ex As Exception
            ' The error is shown to the user instead of being rethrown, so the caller learns of
            ' the failure only through the Nothing returned below.
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "خطا در خواندن اطلاعات")
            ' Only the Catch path returns Nothing, so a Nothing result tells the caller that the
            ' query or the read failed, not that no rows were found.
            Return Nothing
        End Try
    End Function


End Class
