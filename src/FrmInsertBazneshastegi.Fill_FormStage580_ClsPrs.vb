' Fills the controls of a FrmStage580 form with one person's data, taken from one of two sources.
' If ClsGlobal._IsConnectPajohesh is set and the user answers Yes to a prompt, the Code in the
' first ClsPrs row is used as an EmpID to search EmployeesView, and the single matching row is
' copied into the form. Otherwise the first ClsPrs row itself is copied. Each field follows the
' same pattern: a non-null column is converted and assigned, and a null column clears the text box
' or resets the combo or number box to a default. In both branches the post fields go through a
' second ClsTbPostAccess lookup that selects CmbCodePost or falls back to free text in
' CmbNamePost, and because the two branches fill different sets of controls, the form's final
' state depends on the source used.
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only row 0 of objClsPrs is read, so the table must hold at least one row. ObjFrmStage580
    ''' itself is never reassigned; only its controls and _ID_Mantaghe are written, and any control
    ''' a branch does not assign keeps its current value.
    ''' </summary>
    Public Sub _Fill_FormStage580_ClsPrs(ByRef ObjFrmStage580 As FrmStage580, ByVal objClsPrs As ClsPrs)
        ' AndAlso keeps the Yes/No prompt from appearing when _IsConnectPajohesh is False. Either
        ' no connection or a No answer takes the ClsPrs branch at the outer Else.
        If ClsGlobal._IsConnectPajohesh AndAlso MsgBox("آیا می خواهید اطلاعات را از پایگاه پرسنلی پژوهش دریافت نمایید؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

            Dim objInfo As New EmployeesView.InfoTable
            ' CLng of the Code column throws if the value is DBNull or not numeric, before any
            ' search runs.
            objInfo._EmpID = CLng(objClsPrs.Rows(0)("Code"))

            Dim objAccess As New EmployeesAccess
            Dim objdata As EmployeesView
            objdata = objAccess.Search_EmployeesView(objInfo)

            ' Only an exact single match is copied. Zero or several matches leave the whole form
            ' untouched, and the ClsPrs data is not used as a fallback, because that path sits in
            ' the outer Else.
            If objdata.Rows.Count = 1 Then


                ' A value is passed through _FixFarsi_Hokm before it is matched against the
                ' combo's values; a null clears the selection with index -1.
                If Not IsDBNull(objdata.Rows(0)("EducationDocCode")) Then ObjFrmStage580.CmbMadrak.SelectedValue = _FixFarsi_Hokm(CStr(objdata.Rows(0)("EducationDocCode"))) Else ObjFrmStage580.CmbMadrak.SelectedIndex = -1
                If Not IsDBNull(objdata.Rows(0)("MajorCode")) Then ObjFrmStage580.TxtReshteMadrak.Text = _FixFarsi_Hokm(CStr(objdata.Rows(0)("MajorCode"))) Else ObjFrmStage580.TxtReshteMadrak.Text = String.Empty
                ' A six-character date gets "13" prepended, so "690215" becomes "13690215"; any
                ' other length is copied unchanged, with no separators added. RasmiDate, DtMadrak
                ' and dtEstekhdam below follow the same rule.
                If Not IsDBNull(objdata.Rows(0)("Date")) Then
                    If CStr(objdata(0)("Date")).Length = 6 Then
                        ObjFrmStage580.txtDtMadrak.Text = CStr("13" + objdata(0)("Date"))
                    Else
                        ObjFrmStage580.txtDtMadrak.Text = CStr(objdata(0)("Date"))
                    End If
                Else
                    ObjFrmStage580.txtDtMadrak.Text = String.Empty
                End If
                If Not IsDBNull(objdata.Rows(0)("EmpID")) Then ObjFrmStage580.TxtCode.Text = CStr(objdata.Rows(0)("EmpID")) Else ObjFrmStage580.TxtCode.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("Name")) Then
                    ObjFrmStage580.TxtName.Text = CStr(objdata.Rows(0)("Name"))
                Else
                    ObjFrmStage580.TxtName.Text = String.Empty
                End If
                If Not IsDBNull(objdata.Rows(0)("LastName")) Then ObjFrmStage580.TxtFamily.Text = CStr(objdata.Rows(0)("LastName")) Else ObjFrmStage580.TxtFamily.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("FatherName")) Then ObjFrmStage580.TxtNFather.Text = CStr(objdata.Rows(0)("FatherName")) Else ObjFrmStage580.TxtNFather.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("NationalCode")) Then ObjFrmStage580.TxtCmeli.Text = CStr(objdata.Rows(0)("NationalCode")) Else ObjFrmStage580.TxtCmeli.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("BirthDate")) Then
                    ' Unlike the other dates, BirthDate is split into parts joined by
                    ' ClsGlobal._Dt_Seplator. A six-character value "690215" yields "1369", "02"
                    ' and "15" with the separator between them.
                    If CStr(objdata.Rows(0)("BirthDate")).Length = 6 Then
                        ObjFrmStage580.txtDtBorn.Text = "13" + CStr(objdata.Rows(0)("BirthDate")).Substring(0, 2)
                        ObjFrmStage580.txtDtBorn.Text &= ClsGlobal._Dt_Seplator & CStr(objdata.Rows(0)("BirthDate")).Substring(2, 2)
                        ObjFrmStage580.txtDtBorn.Text &= ClsGlobal._Dt_Seplator & CStr(objdata.Rows(0)("BirthDate")).Substring(4, 2)
                    ElseIf CStr(objdata.Rows(0)("BirthDate")).Length >= 8 Then
                        ' A length of eight or more is read as yyyymmdd; characters after the
                        ' eighth are dropped. Any other length leaves the field as it is.
                        ObjFrmStage580.txtDtBorn.Text = CStr(objdata.Rows(0)("BirthDate")).Substring(0, 4)
                        ObjFrmStage580.txtDtBorn.Text &= ClsGlobal._Dt_Seplator & CStr(objdata.Rows(0)("BirthDate")).Substring(4, 2)
                        ObjFrmStage580.txtDtBorn.Text &= ClsGlobal._Dt_Seplator & CStr(objdata.Rows(0)("BirthDate")).Substring(6, 2)
                    End If
                Else
                    ObjFrmStage580.txtDtBorn.Text = String.Empty
                End If
                ' IssuePlace goes through _FixFarsi_Hokm, while Birthplace, IdNo and the other
                ' personal text fields are copied as stored.
                If Not IsDBNull(objdata.Rows(0)("IssuePlace")) Then ObjFrmStage580.TxtMsodor.Text = _FixFarsi_Hokm(CStr(objdata.Rows(0)("IssuePlace"))) Else ObjFrmStage580.TxtMsodor.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("Birthplace")) Then ObjFrmStage580.TxtMborn.Text = CStr(objdata.Rows(0)("Birthplace")) Else ObjFrmStage580.TxtMborn.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("IdNo")) Then ObjFrmStage580.TxtShShenasname.Text = CStr(objdata.Rows(0)("IdNo")) Else ObjFrmStage580.TxtShShenasname.Text = String.Empty
                ' Seri, Gender, RotbehShoghli and RasteType go to SelectedValue as raw objects,
                ' whereas IsargarType and EmployeeServiceType below are converted with CStr first.
                If Not IsDBNull(objdata.Rows(0)("Seri")) Then ObjFrmStage580.CmbSeriHarf.SelectedValue = objdata.Rows(0)("Seri") Else ObjFrmStage580.CmbSeriHarf.SelectedIndex = -1
                If Not IsDBNull(objdata.Rows(0)("SerialId")) Then ObjFrmStage580.TxtSerial.Text = CStr(objdata.Rows(0)("SerialId")) Else ObjFrmStage580.TxtSerial.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("Gender")) Then ObjFrmStage580.CmbJensiat.SelectedValue = objdata.Rows(0)("Gender") Else ObjFrmStage580.CmbJensiat.SelectedIndex = -1
                If Not IsDBNull(objdata.Rows(0)("SeriID")) Then ObjFrmStage580.TxtSeriNumber.Text = CStr(objdata.Rows(0)("SeriID")) Else ObjFrmStage580.TxtSeriNumber.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("MostakhdemNo")) Then ObjFrmStage580.TxtShMostakhdem.Text = CStr(objdata.Rows(0)("MostakhdemNo")) Else ObjFrmStage580.TxtShMostakhdem.Text = String.Empty
                ' NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside
                ' Minimum..Maximum; a null falls back to Minimum.
                If Not IsDBNull(objdata.Rows(0)("Tabageh")) Then ObjFrmStage580.numTabagheh.Value = CInt(objdata.Rows(0)("Tabageh")) Else ObjFrmStage580.numTabagheh.Value = ObjFrmStage580.numTabagheh.Minimum
                ' The TabagheTashvigi block further down overwrites this value, and there a null
                ' gives 0 instead of Minimum.
                If Not IsDBNull(objdata.Rows(0)("TabagheTashvigi")) Then ObjFrmStage580.NumTabagheTashvighi.Value = CInt(objdata.Rows(0)("TabagheTashvigi")) Else ObjFrmStage580.NumTabagheTashvighi.Value = ObjFrmStage580.NumTabagheTashvighi.Minimum
                If Not IsDBNull(objdata.Rows(0)("RotbehShoghli")) Then ObjFrmStage580.CmbRotbe.SelectedValue = objdata.Rows(0)("RotbehShoghli") Else ObjFrmStage580.CmbRotbe.SelectedIndex = -1
                If Not IsDBNull(objdata.Rows(0)("RasteType")) Then ObjFrmStage580.CmbRaste.SelectedValue = objdata.Rows(0)("RasteType") Else ObjFrmStage580.CmbRaste.SelectedIndex = -1
                ' A post code is resolved through ClsTbPostAccess, and exactly one row selects
                ' CmbCodePost by its ID_TbPost. Otherwise a non-empty description, after
                ' _FixFarsi_Hokm, is shown as text in CmbNamePost and CmbCodePost keeps its
                ' current selection.
                If Not IsDBNull(objdata.Rows(0)("SazPostCode")) Then
                    Dim objClsTbPostData As New ClsTbPostData.InfoTable
                    objClsTbPostData._Code_TbPost = CInt(objdata.Rows(0)("SazPostCode"))
                    Dim objTbPostAccess As New ClsTbPostAccess
                    Dim objTbPostData As ClsTbPostData
                    objTbPostData = objTbPostAccess._Search_ClsTbPostData(objClsTbPostData, ClsGlobal._TypeDataBase.None, "")
                    If objTbPostData.Rows.Count = 1 Then
                        ObjFrmStage580.CmbCodePost.SelectedValue = objTbPostData.Rows(0).Item("ID_TbPost")
                    Else
                        If Not IsDBNull(objdata.Rows(0)("SazPostDescription")) Then
                            If CStr(objdata.Rows(0)("SazPostDescription")) <> String.Empty Then
                                ObjFrmStage580.CmbNamePost.Text = _FixFarsi_Hokm(CStr(objdata.Rows(0)("SazPostDescription")))
                            End If
                        End If
                    End If
                Else
                    ' Without a post code the post is looked up by its description. Here the
                    ' description is run through _FixFarsi_Hokm for the lookup, as in the code
                    ' branch above.
                    If Not IsDBNull(objdata.Rows(0)("SazPostDescription")) Then
                        Dim objClsTbPostData As New ClsTbPostData.InfoTable
                        objClsTbPostData._Name_TbPost = _FixFarsi_Hokm(CStr(objdata.Rows(0)("SazPostDescription")))
                        Dim objTbPostAccess As New ClsTbPostAccess
                        Dim objTbPostData As ClsTbPostData
                        objTbPostData = objTbPostAccess._Search_ClsTbPostData(objClsTbPostData, ClsGlobal._TypeDataBase.None, "")
                        If objTbPostData.Rows.Count = 1 Then
                            ObjFrmStage580.CmbCodePost.SelectedValue = objTbPostData.Rows(0).Item("ID_TbPost")
                        Else
                            If Not IsDBNull(objdata.Rows(0)("SazPostDescription")) Then
                                If CStr(objdata.Rows(0)("SazPostDescription")) <> String.Empty Then
                                    ' In this fallback the raw description is displayed, not the
                                    ' _FixFarsi_Hokm form used for the lookup. When both
                                    ' SazPostCode and SazPostDescription are null, neither post
                                    ' control is touched.
                                    ObjFrmStage580.CmbNamePost.Text = CStr(objdata.Rows(0)("SazPostDescription"))
                                End If
                            End If
                        End If
                    End If
                End If


                ' A null Rank selects the item whose value is 0 instead of clearing the selection;
                ' the ClsPrs branch does the same.
                If Not IsDBNull(objdata.Rows(0)("Rank")) Then
                    ObjFrmStage580.cmbRank.SelectedValue = objdata.Rows(0)("Rank")
                Else
                    ObjFrmStage580.cmbRank.SelectedValue = 0
                End If
                If Not IsDBNull(objdata.Rows(0)("Rotbe")) Then ObjFrmStage580.NumGradeRotbe.Value = CInt(objdata.Rows(0)("Rotbe")) Else ObjFrmStage580.NumGradeRotbe.Value = 0
                If Not IsDBNull(objdata.Rows(0)("RasmiDate")) Then
                    If CStr(objdata.Rows(0)("RasmiDate")).Length = 6 Then
                        ObjFrmStage580.txtDtEstekhdam.Text = "13" + CStr(objdata.Rows(0)("RasmiDate"))
                    Else
                        ObjFrmStage580.txtDtEstekhdam.Text = CStr(objdata.Rows(0)("RasmiDate"))
                    End If
                Else
                    ObjFrmStage580.txtDtEstekhdam.Text = String.Empty
                End If
                ' This runs after the earlier TabagheTashvigi assignment, so it decides the final
                ' value. The column goes through CStr and then CInt, and a null gives 0, which
                ' must lie within the control's range.
                If Not IsDBNull(objdata.Rows(0)("TabagheTashvigi")) Then
                    ObjFrmStage580.NumTabagheTashvighi.Value = CInt(CStr(objdata.Rows(0)("TabagheTashvigi")))
                Else
                    ObjFrmStage580.NumTabagheTashvighi.Value = 0
                End If
                If Not IsDBNull(objdata.Rows(0)("IsargarType")) Then ObjFrmStage580.CmbIsar.SelectedValue = CStr(objdata.Rows(0)("IsargarType")) Else ObjFrmStage580.CmbIsar.SelectedIndex = -1
                If Not IsDBNull(objdata.Rows(0)("EmployeeServiceType")) Then ObjFrmStage580.CmbTypeEstekhdam.SelectedValue = CStr(objdata.Rows(0)("EmployeeServiceType")) Else ObjFrmStage580.CmbTypeEstekhdam.SelectedIndex = -1
                ' A null InsuranceType selects the item with value 1, the same default the ClsPrs
                ' branch uses for TypeSandoughBazneshastegi.
                If Not IsDBNull(objdata.Rows(0)("InsuranceType")) Then ObjFrmStage580.CmbBimebAZNESHASTEGI.SelectedValue = CInt(objdata.Rows(0)("InsuranceType")) Else ObjFrmStage580.CmbBimebAZNESHASTEGI.SelectedValue = 1
                If Not IsDBNull(objdata.Rows(0)("ChildNo")) Then ObjFrmStage580.NumChildNo.Value = CInt(objdata.Rows(0)("ChildNo")) Else ObjFrmStage580.NumChildNo.Value = 0

                If Not IsDBNull(objdata.Rows(0)("PhoneNumber")) Then ObjFrmStage580.TxtTel.Text = CStr(objdata.Rows(0)("PhoneNumber")) Else ObjFrmStage580.TxtTel.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("MobileNumber")) Then ObjFrmStage580.Txtmob.Text = CStr(objdata.Rows(0)("MobileNumber")) Else ObjFrmStage580.Txtmob.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("AddressHome")) Then ObjFrmStage580.TxtAddress.Text = CStr(objdata.Rows(0)("AddressHome")) Else ObjFrmStage580.TxtAddress.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("PostCode")) Then ObjFrmStage580.TxtKPosti.Text = CStr(objdata.Rows(0)("PostCode")) Else ObjFrmStage580.TxtKPosti.Text = String.Empty

                If Not IsDBNull(objdata.Rows(0)("BankBranchCode")) Then ObjFrmStage580.TxtCshobe.Text = CStr(objdata.Rows(0)("BankBranchCode")) Else ObjFrmStage580.TxtCshobe.Text = String.Empty
                If Not IsDBNull(objdata.Rows(0)("BankBranchName")) Then ObjFrmStage580.TxtNshobe.Text = CStr(objdata.Rows(0)("BankBranchName")) Else ObjFrmStage580.TxtNshobe.Text = String.Empty
                ' A null MarriageStatus selects the second list item (index 1), not the empty
                ' selection used for most other combos.
                If Not IsDBNull(objdata.Rows(0)("MarriageStatus")) Then ObjFrmStage580.CmbTaahol.SelectedValue = CStr(objdata.Rows(0)("MarriageStatus")) Else ObjFrmStage580.CmbTaahol.SelectedIndex = 1
            End If
        Else
            ' The ClsPrs branch first sets the form's _ID_Mantaghe, falling back to
            ' ClsGlobal._CurrentMantaghe when the row has none. The external branch never sets
            ' this value.
            If Not IsDBNull(objClsPrs.Rows(0)("ID_Mantaghe")) Then
                ObjFrmStage580._ID_Mantaghe = CInt(objClsPrs.Rows(0)("ID_Mantaghe"))
            Else
                ObjFrmStage580._ID_Mantaghe = ClsGlobal._CurrentMantaghe
            End If
            ' madrak is matched as stored, while ReshteMadrak below goes through _FixFarsi_Hokm.
            If Not IsDBNull(objClsPrs.Rows(0)("madrak")) Then ObjFrmStage580.CmbMadrak.SelectedValue = objClsPrs.Rows(0)("madrak") Else ObjFrmStage580.CmbMadrak.SelectedIndex = -1
            If Not IsDBNull(objClsPrs.Rows(0)("DtMadrak")) Then
                If CStr(objClsPrs.Rows(0)("DtMadrak")).Length = 6 Then
                    ObjFrmStage580.txtDtMadrak.Text = "13" + CStr(objClsPrs.Rows(0)("DtMadrak"))
                Else
                    ObjFrmStage580.txtDtMadrak.Text = CStr(objClsPrs.Rows(0)("DtMadrak"))
                End If
            Else
                ObjFrmStage580.txtDtMadrak.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("ReshteMadrak")) Then
                ObjFrmStage580.TxtReshteMadrak.Text = _FixFarsi_Hokm(CStr(objClsPrs.Rows(0)("ReshteMadrak")))
            Else
                ObjFrmStage580.TxtReshteMadrak.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("Address")) Then ObjFrmStage580.TxtAddress.Text = CStr(objClsPrs.Rows(0)("Address")) Else ObjFrmStage580.TxtAddress.Text = String.Empty
            If Not IsDBNull(objClsPrs.Rows(0)("kPosti")) Then ObjFrmStage580.TxtKPosti.Text = CStr(objClsPrs.Rows(0)("kPosti")) Else ObjFrmStage580.TxtKPosti.Text = String.Empty
            If Not IsDBNull(objClsPrs.Rows(0)("Tel")) Then ObjFrmStage580.TxtTel.Text = CStr(objClsPrs.Rows(0)("Tel")) Else ObjFrmStage580.TxtTel.Text = String.Empty
            If Not IsDBNull(objClsPrs.Rows(0)("Mob")) Then ObjFrmStage580.Txtmob.Text = CStr(objClsPrs.Rows(0)("Mob")) Else ObjFrmStage580.Txtmob.Text = String.Empty
            If Not IsDBNull(objClsPrs.Rows(0)("serialSh")) Then ObjFrmStage580.TxtSerial.Text = CStr(objClsPrs.Rows(0)("serialSh")) Else ObjFrmStage580.TxtSerial.Text = String.Empty
            ' A numeric SeriHarf is matched against the combo's values, and any other value is
            ' written into the combo's Text instead.
            If Not IsDBNull(objClsPrs.Rows(0)("SeriHarf")) Then
                If IsNumeric(objClsPrs.Rows(0)("SeriHarf")) Then

                    ObjFrmStage580.CmbSeriHarf.SelectedValue = objClsPrs.Rows(0)("SeriHarf")
                Else

                    ObjFrmStage580.CmbSeriHarf.Text = CStr(objClsPrs.Rows(0)("SeriHarf"))

                End If
            Else
                ObjFrmStage580.CmbSeriHarf.SelectedIndex = -1
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("SeriNumber")) Then ObjFrmStage580.TxtSeriNumber.Text = CStr(objClsPrs.Rows(0)("SeriNumber")) Else ObjFrmStage580.TxtSeriNumber.Text = String.Empty
            ' A null bank selects the item with value 2. The account number, bank and the fields
            ' after the post lookup are filled only in this branch.
            If Not IsDBNull(objClsPrs.Rows(0)("Nbank")) Then ObjFrmStage580.CmbNbank.SelectedValue = objClsPrs.Rows(0)("Nbank") Else ObjFrmStage580.CmbNbank.SelectedValue = 2
            If Not IsDBNull(objClsPrs.Rows(0)("Cshobe")) Then ObjFrmStage580.TxtCshobe.Text = CStr(objClsPrs.Rows(0)("Cshobe")) Else ObjFrmStage580.TxtCshobe.Text = String.Empty
            If Not IsDBNull(objClsPrs.Rows(0)("Nshobe")) Then ObjFrmStage580.TxtNshobe.Text = CStr(objClsPrs.Rows(0)("Nshobe")) Else ObjFrmStage580.TxtNshobe.Text = String.Empty
            If Not IsDBNull(objClsPrs.Rows(0)("ShHesab")) Then ObjFrmStage580.txtShHesab.Text = CStr(objClsPrs.Rows(0)("ShHesab")) Else ObjFrmStage580.txtShHesab.Text = String.Empty
            ' Tabaghe is compared late-bound with the control's Minimum. A value equal to or below
            ' Minimum, or a null, leaves numTabagheh as it was, and a value above Maximum makes
            ' the assignment throw.
            If Not IsDBNull(objClsPrs.Rows(0)("Tabaghe")) Then

                If objClsPrs.Rows(0)("Tabaghe") > ObjFrmStage580.numTabagheh.Minimum Then
                    ObjFrmStage580.numTabagheh.Value = CInt(objClsPrs.Rows(0)("Tabaghe"))
                End If
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("RotbeShoghli")) Then ObjFrmStage580.CmbRotbe.SelectedValue = objClsPrs.Rows(0)("RotbeShoghli") Else ObjFrmStage580.CmbRotbe.SelectedIndex = -1
            If Not IsDBNull(objClsPrs.Rows(0)("Rank")) Then
                ObjFrmStage580.cmbRank.SelectedValue = objClsPrs.Rows(0)("Rank")
            Else
                ObjFrmStage580.cmbRank.SelectedValue = 0
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("GradeRotbe")) Then
                ' Grades above 5 are capped, so 7 sets 5 while 3 stays 3; a null sets 0.
                If objClsPrs.Rows(0)("GradeRotbe") > 5 Then

                    ObjFrmStage580.NumGradeRotbe.Value = 5
                Else
                    ObjFrmStage580.NumGradeRotbe.Value = CInt(objClsPrs.Rows(0)("GradeRotbe"))
                End If
            Else
                ObjFrmStage580.NumGradeRotbe.Value = 0
            End If
            'معاهده استخدام
            If Not IsDBNull(objClsPrs.Rows(0)("TypeEstekhdam")) Then ObjFrmStage580.CmbTypeEstekhdam.SelectedValue = objClsPrs.Rows(0)("TypeEstekhdam") Else ObjFrmStage580.CmbTypeEstekhdam.SelectedIndex = -1
            If Not IsDBNull(objClsPrs.Rows(0)("TypeSandoughBazneshastegi")) Then ObjFrmStage580.CmbBimebAZNESHASTEGI.SelectedValue = objClsPrs.Rows(0)("TypeSandoughBazneshastegi") Else ObjFrmStage580.CmbBimebAZNESHASTEGI.SelectedValue = 1
            If Not IsDBNull(objClsPrs.Rows(0)("Raste")) Then ObjFrmStage580.CmbRaste.SelectedValue = objClsPrs.Rows(0)("Raste") Else ObjFrmStage580.CmbRaste.SelectedIndex = -1
            ' CmbTaahol is set again from the same column further down, where a null selects index
            ' 1, and that later assignment determines the final state.
            If Not IsDBNull(objClsPrs.Rows(0)("Status_Taahol")) Then ObjFrmStage580.CmbTaahol.SelectedValue = objClsPrs.Rows(0)("Status_Taahol") Else ObjFrmStage580.CmbTaahol.SelectedIndex = -1
            If Not IsDBNull(objClsPrs.Rows(0)("ChildNo")) Then ObjFrmStage580.NumChildNo.Value = CInt(objClsPrs.Rows(0)("ChildNo")) Else ObjFrmStage580.NumChildNo.Value = 0
            If Not IsDBNull(objClsPrs.Rows(0)("dtEstekhdam")) Then
                If CStr(objClsPrs.Rows(0)("dtEstekhdam")).Length = 6 Then
                    ObjFrmStage580.txtDtEstekhdam.Text = "13" + CStr(objClsPrs.Rows(0)("dtEstekhdam"))
                Else
                    ObjFrmStage580.txtDtEstekhdam.Text = CStr(objClsPrs.Rows(0)("dtEstekhdam"))
                End If
            Else
                ObjFrmStage580.txtDtEstekhdam.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("Isar")) Then ObjFrmStage580.CmbIsar.SelectedValue = objClsPrs.Rows(0)("Isar") Else ObjFrmStage580.CmbIsar.SelectedIndex = -1
            'پست سازماني
            If Not IsDBNull(objClsPrs.Rows(0)("Post")) Then
                ' The post is looked up by its name after _FixFarsi_Hokm. A single hit selects
                ' CmbCodePost, and anything else shows that same converted name in CmbNamePost.
                Dim objClsTbPostData As New ClsTbPostData.InfoTable

                objClsTbPostData._Name_TbPost = _FixFarsi_Hokm(CStr(objClsPrs.Rows(0)("Post")))
                Dim objTbPostAccess As New ClsTbPostAccess
                Dim objTbPostData As ClsTbPostData
                objTbPostData = objTbPostAccess._Search_ClsTbPostData(objClsTbPostData, ClsGlobal._TypeDataBase.None, "")
                If objTbPostData.Rows.Count = 1 Then
                    ObjFrmStage580.CmbCodePost.SelectedValue = objTbPostData.Rows(0).Item("ID_TbPost")
                Else
                    ObjFrmStage580.CmbNamePost.Text = _FixFarsi_Hokm(CStr(objClsPrs.Rows(0)("Post")))
                End If
            Else
                ' A null Post clears only the name text; any existing CmbCodePost selection stays.
                ObjFrmStage580.CmbNamePost.Text = String.Empty
            End If
            'وضعیت تاهل
            If Not IsDBNull(objClsPrs.Rows(0)("Status_Taahol")) Then ObjFrmStage580.CmbTaahol.SelectedValue = objClsPrs.Rows(0)("Status_Taahol") Else ObjFrmStage580.CmbTaahol.SelectedIndex = 1

            ' StatusWife, the municipal region and the insurance checkbox are filled only from
            ' ClsPrs; the external branch leaves them as they were.
            If Not IsDBNull(objClsPrs.Rows(0)("StatusWife_TbPrs")) Then ObjFrmStage580.CmbStatusWife.SelectedValue = objClsPrs.Rows(0)("StatusWife_TbPrs") Else ObjFrmStage580.CmbStatusWife.SelectedIndex = -1
            ' Suppose ClsGlobal._CurrentMantaghe lies strictly between 1100 and 1199 and the
            ' stored region is 0. Then the region comes from the third and fourth digits of that
            ' code: 1105 gives "1105".Substring(2, 2) = "05", which selects 5. Any other non-null
            ' region is used as stored.
            If Not IsDBNull(objClsPrs.Rows(0)("RegionShahrdari_TbPrs")) Then
                If (ClsGlobal._CurrentMantaghe > 1100 And ClsGlobal._CurrentMantaghe < 1199) And IIf(IsDBNull(objClsPrs.Rows(0)("RegionShahrdari_TbPrs")), 0, objClsPrs.Rows(0)("RegionShahrdari_TbPrs")) = 0 Then
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedValue = CInt(CInt(ClsGlobal._CurrentMantaghe).ToString.Substring(2, 2))
                Else
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedValue = objClsPrs.Rows(0)("RegionShahrdari_TbPrs")
                End If
            Else
                ' With no stored region, the same digit derivation applies inside that range, and
                ' outside it the selection is cleared.
                If ClsGlobal._CurrentMantaghe > 1100 And ClsGlobal._CurrentMantaghe < 1199 Then
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedValue = CInt(CInt(ClsGlobal._CurrentMantaghe).ToString.Substring(2, 2))
                Else
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedIndex = -1
                End If
            End If
            ' CBool turns a non-zero or True value into a checked box, and a null unchecks it.
            If Not IsDBNull(objClsPrs.Rows(0)("InsuranceOmr_TbPrs")) Then ObjFrmStage580.CkbInsuranceOmr_TbPrs.Checked = CBool(objClsPrs.Rows(0)("InsuranceOmr_TbPrs")) Else ObjFrmStage580.CkbInsuranceOmr_TbPrs.Checked = False
        End If


    End Sub

End Class
