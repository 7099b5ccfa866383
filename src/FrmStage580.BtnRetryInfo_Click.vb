' Fills this form's personnel entry controls from one employee record when the BtnRetryInfo
' command is clicked. The record comes from one of two searches: by the numeric code in TxtCode
' when _IsConnectPajohesh is set, otherwise by _Nserial through a match view. Only the first row
' is read. Each column overwrites its control only when it holds a usable value, so null or empty
' columns leave the existing entries in place. The issue place and post columns also trigger
' lookups in the city and post tables to pick a combo item, and they fall back to free text when
' the lookup does not give exactly one match.
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls

Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler ignores sender and e and works only from the form's fields and controls, so the
    ''' same fill runs whichever command item raised it.
    ''' </summary>
    Private Sub BtnRetryInfo_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRetryInfo.Click
        ' A code equal to this literal ends the handler before any search runs, so every control
        ' keeps its current value.
        If TxtCode.Text = "33160601" Then Exit Sub

        Dim Dt_Send As EmployeesView
        ' IsNumeric guards the CLng below. A code such as "12a" therefore falls through to the
        ' _Nserial search even when connected, and what TxtCode holds plays no part in that
        ' branch.
        If _IsConnectPajohesh = True And IsNumeric(TxtCode.Text) = True Then
            ' The info table carries only the employee ID as the search criterion, taken from
            ' TxtCode.
            Dim clsEmployeesView_Info As New EmployeesView.InfoTable
            clsEmployeesView_Info._EmpID = CLng(TxtCode.Text)
            Dim clsEmployeesView As New EmployeesAccess
            Dt_Send = clsEmployeesView.Search_EmployeesView(clsEmployeesView_Info)
        Else
            ' This branch searches the match view by the form's _Nserial field instead of the
            ' typed code.
            Dim clstb_PrsMatchByEmployeesView_Info As New ClstbPrs_MatchBy_EmployeesView.InfoTable
            clstb_PrsMatchByEmployeesView_Info._ID_TbPrs = _Nserial
            Dim Clstb_PrsMatchByEmployeesView As New ClsPrsAccess
            Dt_Send = Clstb_PrsMatchByEmployeesView.Search_ClstbPrs_MatchBy_EmployeesView(clstb_PrsMatchByEmployeesView_Info)
        End If
        ' When no row is found nothing is filled. When several rows match, only Rows(0) is used
        ' below and the rest are ignored.
        If Dt_Send.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim Cls_Prs_Info As New ClsPrs.InfoTable
        With Me
            ' Every block below tests IsDBNull first, because CStr or IsNumeric work on the value
            ' only after that test, and CStr of DBNull.Value throws InvalidCastException. Code
            ' columns go to a combo's SelectedValue and text columns go to a control's Text.
            If IsDBNull(Dt_Send.Rows(0)("EducationDocCode")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("EducationDocCode")) = True Then
                    .CmbMadrak.SelectedValue = Dt_Send.Rows(0)("EducationDocCode")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("MajorDescription")) = False Then
                If CStr(Dt_Send.Rows(0)("MajorDescription")) <> String.Empty Then
                    ' _FixFarsi_Hokm is applied to the descriptive columns (major, issue place,
                    ' birthplace, post description) but not to names, numbers or dates, which are
                    ' copied as stored.
                    .TxtReshteMadrak.Text = _FixFarsi_Hokm(Dt_Send.Rows(0)("MajorDescription"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Date")) = False Then
                If CStr(Dt_Send.Rows(0)("Date")) <> String.Empty Then
                    ' Unlike BirthDate, this date is copied without any reformatting, so it shows
                    ' in whatever form the source stored it.
                    .txtDtMadrak.Text = Dt_Send.Rows(0)("Date")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Name")) = False Then
                If CStr(Dt_Send.Rows(0)("Name")) <> String.Empty Then
                    .TxtName.Text = Dt_Send.Rows(0)("Name")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("LastName")) = False Then
                If CStr(Dt_Send.Rows(0)("LastName")) <> String.Empty Then
                    .TxtFamily.Text = Dt_Send.Rows(0)("LastName")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("FatherName")) = False Then
                If CStr(Dt_Send.Rows(0)("FatherName")) <> String.Empty Then
                    .TxtNFather.Text = Dt_Send.Rows(0)("FatherName")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("NationalCode")) = False Then
                If CStr(Dt_Send.Rows(0)("NationalCode")) <> String.Empty Then
                    .TxtCmeli.Text = Dt_Send.Rows(0)("NationalCode")
                End If
            End If
            ' A numeric six-digit value gets "13" put in front and is split in pairs. With "/" as
            ' the separator, "650312" becomes "1365/03/12". A numeric value of eight or more digits
            ' is split as four, two and two digits from its start, so "13650312" becomes "1365/03/12".
            ' Any other numeric value leaves the field as it is.
            If IsDBNull(Dt_Send.Rows(0)("BirthDate")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("BirthDate")) = True Then
                    If CStr(Dt_Send.Rows(0)("BirthDate")).Length = 6 Then
                        .txtDtBorn.Text = "13" + CStr(Dt_Send.Rows(0)("BirthDate")).Substring(0, 2) + _Dt_Seplator.ToString
                        .txtDtBorn.Text &= CStr(Dt_Send.Rows(0)("BirthDate")).Substring(2, 2) + _Dt_Seplator.ToString
                        .txtDtBorn.Text &= CStr(Dt_Send.Rows(0)("BirthDate")).Substring(4, 2)
                    ElseIf CStr(Dt_Send.Rows(0)("BirthDate")).Length >= 8 Then
                        .txtDtBorn.Text = CStr(Dt_Send.Rows(0)("BirthDate")).Substring(0, 4) + _Dt_Seplator.ToString
                        .txtDtBorn.Text &= CStr(Dt_Send.Rows(0)("BirthDate")).Substring(4, 2) + _Dt_Seplator.ToString
                        .txtDtBorn.Text &= CStr(Dt_Send.Rows(0)("BirthDate")).Substring(6, 2)
                    End If
                Else
                    ' A non-numeric value is kept as text only when splitting on the first
                    ' character of _Dt_Seplator gives exactly three parts. With "/" as separator,
                    ' "1365/03/12" is kept, while "1365-03" gives one part and sets the fixed
                    ' default text below.
                    If CStr(Dt_Send.Rows(0)("BirthDate")).Split(CChar(_Dt_Seplator)).Length = 3 Then
                        .txtDtBorn.Text = CStr(Dt_Send.Rows(0)("BirthDate"))
                    Else
                        .txtDtBorn.Text = "1311/11/11"
                    End If
                End If
            End If

            If IsDBNull(Dt_Send.Rows(0)("IssuePlace")) = False Then
                If CStr(Dt_Send.Rows(0)("IssuePlace")) <> String.Empty Then
                    .TxtMsodor.Text = _FixFarsi_Hokm(Dt_Send.Rows(0)("IssuePlace"))

                    ' The issue place text, after _FixFarsi_Hokm, is the search key in the city
                    ' table. Exactly one match selects its ID_TbXCity in CmbCodeMsodorCalrorio.
                    ' Zero or several matches leave that combo alone and type the text into
                    ' CmbMsodorCalrorio instead.
                    Dim objInfoTableTbXCity As New ClsTbXCityData.InfoTable
                    objInfoTableTbXCity._Text_TbXCity = .TxtMsodor.Text
                    Dim TbXCityAccess As New ClsTbXCityAccess
                    Dim Dt_TbXCity As ClsTbXCityData = TbXCityAccess._Search_ClsTbXCityData(objInfoTableTbXCity, _TypeDataBase.None, "")
                    If Dt_TbXCity.Rows.Count = 1 Then
                        .CmbCodeMsodorCalrorio.SelectedValue = Dt_TbXCity.Rows(0)("ID_TbXCity")
                    Else
                        If IsDBNull(Dt_Send.Rows(0)("IssuePlace")) = False Then
                            If CStr(Dt_Send.Rows(0)("IssuePlace")) <> String.Empty Then
                                .CmbMsodorCalrorio.Text = _FixFarsi_Hokm(Dt_Send.Rows(0)("IssuePlace"))
                            End If
                        End If
                    End If

                End If
            End If
            ' Birthplace only fills the text box. Unlike the issue place, it does no city lookup.
            If IsDBNull(Dt_Send.Rows(0)("Birthplace")) = False Then
                If CStr(Dt_Send.Rows(0)("Birthplace")) <> String.Empty Then
                    .TxtMborn.Text = _FixFarsi_Hokm(Dt_Send.Rows(0)("Birthplace"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("IdNo")) = False Then
                If CStr(Dt_Send.Rows(0)("IdNo")) <> String.Empty Then
                    .TxtShShenasname.Text = Dt_Send.Rows(0)("IdNo")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Seri")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("Seri")) = True Then
                    ' The raw numeric object is passed as SelectedValue. Whether an item is
                    ' selected depends on the values bound to CmbSeriHarf.
                    .CmbSeriHarf.SelectedValue = Dt_Send.Rows(0)("Seri")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("SerialId")) = False Then
                If CStr(Dt_Send.Rows(0)("SerialId")) <> String.Empty Then
                    .TxtSerial.Text = Dt_Send.Rows(0)("SerialId")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Gender")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("Gender")) = True Then
                    .CmbJensiat.SelectedValue = Dt_Send.Rows(0)("Gender")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("SeriID")) = False Then
                If CStr(Dt_Send.Rows(0)("SeriID")) <> String.Empty Then
                    .TxtSeriNumber.Text = Dt_Send.Rows(0)("SeriID")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("MostakhdemNo")) = False Then
                If CStr(Dt_Send.Rows(0)("MostakhdemNo")) <> String.Empty Then
                    .TxtShMostakhdem.Text = Dt_Send.Rows(0)("MostakhdemNo")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Tabageh")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("Tabageh")) = True Then
                    ' CInt rounds fractional values to the nearest even integer at .5, so "3.5"
                    ' becomes 4 and "2.5" becomes 2 before reaching numTabagheh.
                    .numTabagheh.Value = CInt(Dt_Send.Rows(0)("Tabageh"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("RotbehShoghli")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("RotbehShoghli")) = True Then
                    .CmbRotbe.SelectedValue = Dt_Send.Rows(0)("RotbehShoghli")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Rank")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("Rank")) = True Then
                    .cmbRank.SelectedValue = Dt_Send.Rows(0)("Rank")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("RasteType")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("RasteType")) = True Then
                    .CmbRaste.SelectedValue = Dt_Send.Rows(0)("RasteType")
                End If
            End If
            ' The post is resolved along three paths. If a code is present and the form is
            ' connected, the code is searched in the post table. If a code is present and the form
            ' is not connected, the raw code becomes CmbCodePost's SelectedValue with no lookup.
            ' If no code is present, the description is searched by name. In both searched paths,
            ' anything other than exactly one match falls back to the description text in
            ' CmbNamePost.
            If IsDBNull(Dt_Send.Rows(0)("SazPostCode")) = False Then
                Dim InfoTable_Clstb_Post_Search As New ClsTbPostData.InfoTable
                If _IsConnectPajohesh = True Then
                    ' CInt here is not preceded by an IsNumeric test as other columns are, so the
                    ' column must convert to an integer. For example, 12.5 becomes 12 and 13.5
                    ' becomes 14.
                    InfoTable_Clstb_Post_Search._Code_TbPost = CInt(Dt_Send.Rows(0)("SazPostCode"))
                    Dim Clstb_PostAccess As New ClsTbPostAccess
                    Dim Dtclstb_PostAccess As ClsTbPostData = Clstb_PostAccess._Search_ClsTbPostData(InfoTable_Clstb_Post_Search, _TypeDataBase.None, "")
                    If Dtclstb_PostAccess.Rows.Count = 1 Then
                        ' Only a unique match selects the post's ID_TbPost. The stored code itself
                        ' is never placed in the combo on this path.
                        .CmbCodePost.SelectedValue = Dtclstb_PostAccess.Rows(0)("ID_TbPost")
                    Else
                        If IsDBNull(Dt_Send.Rows(0)("SazPostDescription")) = False Then
                            If CStr(Dt_Send.Rows(0)("SazPostDescription")) <> String.Empty Then
                                .CmbNamePost.Text = _FixFarsi_Hokm(Dt_Send.Rows(0)("SazPostDescription"))
                            End If
                        End If
                    End If
                Else
                    .CmbCodePost.SelectedValue = Dt_Send.Rows(0)("SazPostCode")
                End If
            Else
                If IsDBNull(Dt_Send.Rows(0)("SazPostDescription")) = False Then
                    Dim InfoTable_Clstb_Post_Search As New ClsTbPostData.InfoTable
                    ' The name search uses the raw description, while the fallback text below goes
                    ' through _FixFarsi_Hokm. The same column can therefore differ between the
                    ' search key and the displayed text.
                    InfoTable_Clstb_Post_Search._Name_TbPost = CStr(Dt_Send.Rows(0)("SazPostDescription"))
                    Dim Clstb_PostAccess As New ClsTbPostAccess
                    Dim Dtclstb_PostAccess As ClsTbPostData = Clstb_PostAccess._Search_ClsTbPostData(InfoTable_Clstb_Post_Search, _TypeDataBase.None, "")
                    If Dtclstb_PostAccess.Rows.Count = 1 Then
                        .CmbCodePost.SelectedValue = Dtclstb_PostAccess.Rows(0)("ID_TbPost")
                    Else

                        If IsDBNull(Dt_Send.Rows(0)("SazPostDescription")) = False Then
                            If CStr(Dt_Send.Rows(0)("SazPostDescription")) <> String.Empty Then
                                .CmbNamePost.Text = _FixFarsi_Hokm(Dt_Send.Rows(0)("SazPostDescription"))
                            End If
                        End If
                    End If
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("RasmiDate")) = False Then
                If CStr(Dt_Send.Rows(0)("RasmiDate")) <> String.Empty Then
                    ' The employment date is copied as stored, with no six- or eight-digit
                    ' reshaping like BirthDate gets.
                    .txtDtEstekhdam.Text = Dt_Send.Rows(0)("RasmiDate")
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("TabagheTashvigi")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("TabagheTashvigi")) = True Then
                    ' The value is passed as a string and converted implicitly on assignment to
                    ' Value. This relies on the late binding that this file also uses in the bank
                    ' comparison below.
                    .NumTabagheTashvighi.Value = CStr(Dt_Send.Rows(0)("TabagheTashvigi"))
                End If
            End If
            ' From here on, numeric code columns are handed to SelectedValue as strings rather
            ' than as the raw column object used for the earlier combos.
            If IsDBNull(Dt_Send.Rows(0)("IsargarType")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("IsargarType")) = True Then
                    .CmbIsar.SelectedValue = CStr(Dt_Send.Rows(0)("IsargarType"))
                End If
            End If

            If IsDBNull(Dt_Send.Rows(0)("EmployeeServiceType")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("EmployeeServiceType")) = True Then
                    .CmbTypeEstekhdam.SelectedValue = CStr(Dt_Send.Rows(0)("EmployeeServiceType"))
                End If
            End If

            If IsDBNull(Dt_Send.Rows(0)("MarriageStatus")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("MarriageStatus")) = True Then
                    .CmbTaahol.SelectedValue = CStr(Dt_Send.Rows(0)("MarriageStatus"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("ChildNo")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("ChildNo")) = True Then
                    .NumChildNo.Value = CStr(Dt_Send.Rows(0)("ChildNo"))
                End If
            End If


            ' The contact and bank columns are copied through CStr unchanged whenever they are
            ' non-empty. No normalisation or lookup is applied, so spaces or separators in the
            ' source stay as they are.
            If IsDBNull(Dt_Send.Rows(0)("PhoneNumber")) = False Then
                If CStr(Dt_Send.Rows(0)("PhoneNumber")) <> String.Empty Then
                    .TxtTel.Text = CStr(Dt_Send.Rows(0)("PhoneNumber"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("MobileNumber")) = False Then
                If CStr(Dt_Send.Rows(0)("MobileNumber")) <> String.Empty Then
                    .Txtmob.Text = CStr(Dt_Send.Rows(0)("MobileNumber"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("AddressHome")) = False Then
                If CStr(Dt_Send.Rows(0)("AddressHome")) <> String.Empty Then
                    .TxtAddress.Text = CStr(Dt_Send.Rows(0)("AddressHome"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("PostCode")) = False Then
                If CStr(Dt_Send.Rows(0)("PostCode")) <> String.Empty Then
                    .TxtKPosti.Text = CStr(Dt_Send.Rows(0)("PostCode"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("BankBranchCode")) = False Then
                If CStr(Dt_Send.Rows(0)("BankBranchCode")) <> String.Empty Then
                    .TxtCshobe.Text = CStr(Dt_Send.Rows(0)("BankBranchCode"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("BankBranchName")) = False Then
                If CStr(Dt_Send.Rows(0)("BankBranchName")) <> String.Empty Then
                    .TxtNshobe.Text = CStr(Dt_Send.Rows(0)("BankBranchName"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("ShHesab")) = False Then
                If CStr(Dt_Send.Rows(0)("ShHesab")) <> String.Empty Then
                    .txtShHesab.Text = CStr(Dt_Send.Rows(0)("ShHesab"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Nbank")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("Nbank")) = True Then
                    ' The comparison with 0 is late-bound, so both a numeric 0 and the text "0"
                    ' select item 2. Any other number selects itself as a string, and non-numeric
                    ' text is typed into the combo without selecting an item.
                    If Dt_Send.Rows(0)("Nbank") = 0 Then
                        .CmbNbank.SelectedValue = 2

                    Else
                        .CmbNbank.SelectedValue = CStr(Dt_Send.Rows(0)("Nbank"))
                    End If
                Else
                    If CStr(Dt_Send.Rows(0)("Nbank")) <> String.Empty Then
                        .CmbNbank.Text = CStr(Dt_Send.Rows(0)("Nbank"))
                    End If
                End If
            End If
            ' Rank was already applied above as the raw object. This second assignment runs later,
            ' so its string form decides the final selection in cmbRank.
            If IsDBNull(Dt_Send.Rows(0)("Rank")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("Rank")) = True Then
                    .cmbRank.SelectedValue = CStr(Dt_Send.Rows(0)("Rank"))
                End If
            End If
            If IsDBNull(Dt_Send.Rows(0)("Rotbe")) = False Then
                If IsNumeric(Dt_Send.Rows(0)("Rotbe")) = True Then
                    ' Rotbe fills the numeric grade control, which is separate from the CmbRotbe
                    ' combo filled from RotbehShoghli. The string is converted implicitly to the
                    ' control's Value type.
                    .NumGradeRotbe.Value = CStr(Dt_Send.Rows(0)("Rotbe"))
                End If
            End If
        End With
    End Sub

End Class
