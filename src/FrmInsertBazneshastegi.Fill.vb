' Looks up the employee whose code is typed in TxtCode and makes sure a matching local ClsPrs
' record exists, creating one when needed. The employee row comes from EmployeesAccess only when
' ClsGlobal._IsConnectPajohesh is set. Each non-null column of that row is copied into a
' ClsPrs.InfoTable, and the local post ID is resolved through ClsTbPostAccess. The local records
' are then searched by that code. A new record is inserted only when none exists and the employee
' row was found. Either way, the record's ID ends up in _Nserial_Prs, and the optional DataView is
' pointed at the local rows.
Imports System.Data.SqlClient

Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    '#Region " خواندن کارمندی بر اساس کد استخدامی ایجاد سریع پرسنل "
    Public Sub _Fill(Optional ByVal objDataView As DataView = Nothing)

        ' The whole method does nothing unless the text is numeric and is not the single excluded
        ' code. In that case _Nserial_Prs and objDataView are left exactly as they were.
        If IsNumeric(TxtCode.Text) AndAlso TxtCode.Text <> "33160601" Then

            Dim arg As New EmployeesView.InfoTable
            ' The same text is kept as a string in obj._Code below, so the numeric and string
            ' forms of the code start out identical.
            arg._EmpID = CLng(TxtCode.Text)
            Dim DTEmployees As EmployeesView
            If ClsGlobal._IsConnectPajohesh Then
                Dim objapp As New EmployeesAccess
                DTEmployees = objapp.Search_EmployeesView(arg)
            Else
                ' Without the connection flag the view is empty, so the With block below copies
                ' nothing. The method can then only find an existing local record; it never
                ' inserts one.
                DTEmployees = New EmployeesView
            End If

            Dim obj As ClsPrs.InfoTable
            obj = New ClsPrs.InfoTable
            ' This initial code is what gets searched for if no employee row is found. Otherwise
            ' it is replaced by the row's EmpID.
            obj._Code = TxtCode.Text
            With obj
                ' Only the first returned row is read, even if several come back.
                If DTEmployees.Rows.Count <> 0 Then
                    ' A non-numeric document code is skipped rather than converted, so _madrak
                    ' keeps its default instead of throwing on CInt.
                    If Not IsDBNull(DTEmployees.Rows(0)("EducationDocCode")) AndAlso IsNumeric(DTEmployees.Rows(0)("EducationDocCode")) Then _
                       ._madrak = CInt(DTEmployees.Rows(0)("EducationDocCode"))
                    If Not IsDBNull(DTEmployees.Rows(0)("MajorCode")) Then _
                        ._ReshteMadrak = CStr(DTEmployees.Rows(0)("MajorCode"))
                    If Not IsDBNull(DTEmployees.Rows(0)("Date")) Then _
                        ._DtMadrak = CStr(DTEmployees.Rows(0)("Date"))

                    If Not IsDBNull(DTEmployees.Rows(0)("EmpID")) Then _
                        ._Code = CStr(DTEmployees.Rows(0)("EmpID"))
                    If Not IsDBNull(DTEmployees.Rows(0)("Name")) Then _
                        ._Name = CStr(DTEmployees.Rows(0)("Name"))
                    If Not IsDBNull(DTEmployees.Rows(0)("LastName")) Then _
                        ._Family = CStr(DTEmployees.Rows(0)("LastName"))
                    If Not IsDBNull(DTEmployees.Rows(0)("FatherName")) Then _
                        ._NFather = CStr(DTEmployees.Rows(0)("FatherName"))
                    If Not IsDBNull(DTEmployees.Rows(0)("NationalCode")) Then _
                        ._CMeli = CStr(DTEmployees.Rows(0)("NationalCode"))

                    If Not IsDBNull(DTEmployees.Rows(0)("BirthDate")) Then _
                        ._DtBorn = CStr(DTEmployees.Rows(0)("BirthDate"))
                    If Not IsDBNull(DTEmployees.Rows(0)("IssuePlace")) Then _
                        ._MSodor = CStr(DTEmployees.Rows(0)("IssuePlace"))
                    If Not IsDBNull(DTEmployees.Rows(0)("Birthplace")) Then _
                        ._MBorn = CStr(DTEmployees.Rows(0)("Birthplace"))

                    If Not IsDBNull(DTEmployees.Rows(0)("IdNo")) Then _
                        ._ShSh = CStr(DTEmployees.Rows(0)("IdNo"))
                    If Not IsDBNull(DTEmployees.Rows(0)("Seri")) Then _
                        ._SeriHarf = CStr(DTEmployees.Rows(0)("Seri"))
                    If Not IsDBNull(DTEmployees.Rows(0)("SerialId")) Then _
                        ._SerialSh = CStr(DTEmployees.Rows(0)("SerialId"))

                    If Not IsDBNull(DTEmployees.Rows(0)("Gender")) Then _
                        ._Jensiat = CStr(DTEmployees.Rows(0)("Gender"))
                    If Not IsDBNull(DTEmployees.Rows(0)("SeriID")) Then _
                        ._SeriNumber = CStr(DTEmployees.Rows(0)("SeriID"))
                    If Not IsDBNull(DTEmployees.Rows(0)("MostakhdemNo")) Then _
                      ._ShMostakhdem = CStr(DTEmployees.Rows(0)("MostakhdemNo"))

                    If Not IsDBNull(DTEmployees.Rows(0)("Tabageh")) AndAlso IsNumeric(DTEmployees.Rows(0)("Tabageh")) Then _
                        ._Tabaghe = CInt(DTEmployees.Rows(0)("Tabageh"))
                    ' The remaining values are assigned as raw cell objects, so the declared type
                    ' of each InfoTable property decides the conversion.
                    If Not IsDBNull(DTEmployees.Rows(0)("RotbehShoghli")) Then _
                        ._Rotbe = DTEmployees.Rows(0)("RotbehShoghli")
                    If Not IsDBNull(DTEmployees.Rows(0)("ExpertPersonel")) Then _
                        ._PerfectTalent = DTEmployees.Rows(0)("ExpertPersonel")
                    If Not IsDBNull(DTEmployees.Rows(0)("Rank")) Then
                        ._Rank = DTEmployees.Rows(0)("Rank")
                    End If
                    If Not IsDBNull(DTEmployees.Rows(0)("Rotbe")) Then
                        ._GradeRotbe = DTEmployees.Rows(0)("Rotbe")
                    End If

                    ' The central post code is looked up among the local posts, and the post name
                    ' when there is no code or it finds no single post. The local post ID is set
                    ' only when exactly one post matches; zero or several leave _ID_TbPost unset.
                    Dim OBjetemp_TbPost As New ClsTbPostData.InfoTable
                    Dim DtTempTbPost As ClsTbPostData
                    ' A null SazPostCode goes straight to the name search. A non-null one is tried
                    ' as a code first.
                    If IsDBNull(DTEmployees.Rows(0)("SazPostCode")) Then
                        If Not IsDBNull(DTEmployees.Rows(0)("SazPostDescription")) Then
                            OBjetemp_TbPost._Name_TbPost = ClsGlobal._FixFarsi_Hokm(CStr(DTEmployees.Rows(0)("SazPostDescription")))
                            DtTempTbPost = New ClsTbPostAccess()._Search_ClsTbPostData(OBjetemp_TbPost, ClsGlobal._TypeDataBase.None, "")
                            If DtTempTbPost.Rows.Count = 1 Then
                                If Not IsDBNull(DtTempTbPost.Rows(0)("ID_TbPost")) Then
                                    ._ID_TbPost = DtTempTbPost.Rows(0)("ID_TbPost")
                                End If
                            End If
                        End If
                    Else
                        ' A post code of 0 counts as no code. For example, SazPostCode = 0 skips
                        ' the code search and goes to the name search in the Else branch.
                        If DTEmployees.Rows(0)("SazPostCode") <> 0 Then
                            OBjetemp_TbPost._Code_TbPost = CInt(DTEmployees.Rows(0)("SazPostCode"))
                            DtTempTbPost = New ClsTbPostAccess()._Search_ClsTbPostData(OBjetemp_TbPost, ClsGlobal._TypeDataBase.None, "")
                            If DtTempTbPost.Rows.Count = 1 Then
                                If Not IsDBNull(DtTempTbPost.Rows(0)("ID_TbPost")) Then
                                    ._ID_TbPost = DtTempTbPost.Rows(0)("ID_TbPost")
                                End If
                            Else
                                ' Reached when the code search returns zero or several posts, so
                                ' the description is tried next. The code set on OBjetemp_TbPost
                                ' is still present for this second search.
                                OBjetemp_TbPost._Name_TbPost = ClsGlobal._FixFarsi_Hokm(CStr(DTEmployees.Rows(0)("SazPostDescription")))
                                DtTempTbPost = New ClsTbPostAccess()._Search_ClsTbPostData(OBjetemp_TbPost, ClsGlobal._TypeDataBase.None, "")
                                If DtTempTbPost.Rows.Count = 1 Then
                                    If Not IsDBNull(DtTempTbPost.Rows(0)("ID_TbPost")) Then
                                        ._ID_TbPost = DtTempTbPost.Rows(0)("ID_TbPost")
                                    End If

                                End If

                            End If
                        Else
                            OBjetemp_TbPost._Name_TbPost = ClsGlobal._FixFarsi_Hokm(CStr(DTEmployees.Rows(0)("SazPostDescription")))
                            DtTempTbPost = New ClsTbPostAccess()._Search_ClsTbPostData(OBjetemp_TbPost, ClsGlobal._TypeDataBase.None, "")
                            If DtTempTbPost.Rows.Count = 1 Then
                                If Not IsDBNull(DtTempTbPost.Rows(0)("ID_TbPost")) Then
                                    ._ID_TbPost = DtTempTbPost.Rows(0)("ID_TbPost")
                                End If
                            End If
                        End If
                    End If

                    ' _Post keeps the description exactly as stored, while the post lookups above
                    ' used the text after _FixFarsi_Hokm.
                    If Not IsDBNull(DTEmployees.Rows(0)("SazPostDescription")) Then _
                        ._Post = CStr(DTEmployees.Rows(0)("SazPostDescription"))
                    If Not IsDBNull(DTEmployees.Rows(0)("RasteType")) Then _
                       ._Raste = CStr(DTEmployees.Rows(0)("RasteType"))
                    If Not IsDBNull(DTEmployees.Rows(0)("RasmiDate")) Then _
                        ._dtEstekhdam = CStr(DTEmployees.Rows(0)("RasmiDate"))
                    ' As with the other numeric-guarded columns, non-numeric text leaves the field
                    ' at its default.
                    If Not IsDBNull(DTEmployees.Rows(0)("TabagheTashvigi")) AndAlso IsNumeric(DTEmployees.Rows(0)("TabagheTashvigi")) Then _
                       ._TabagheTashvighi = CStr(DTEmployees.Rows(0)("TabagheTashvigi"))
                    If Not IsDBNull(DTEmployees.Rows(0)("IsargarType")) AndAlso IsNumeric(DTEmployees.Rows(0)("IsargarType")) Then
                        ' An IsargarType of 0 is treated as none, so _Isar is only set for nonzero
                        ' values.
                        If DTEmployees.Rows(0)("IsargarType") <> 0 Then _
                        ._Isar = CStr(DTEmployees.Rows(0)("IsargarType"))
                    End If
                    If Not IsDBNull(DTEmployees.Rows(0)("EmployeeServiceType")) Then _
                       ._TypeEstekhdam = CStr(DTEmployees.Rows(0)("EmployeeServiceType"))

                    If Not IsDBNull(DTEmployees.Rows(0)("MarriageStatus")) AndAlso IsNumeric(DTEmployees.Rows(0)("MarriageStatus")) Then _
                       ._Status_Taahol = CStr(DTEmployees.Rows(0)("MarriageStatus"))
                    If Not IsDBNull(DTEmployees.Rows(0)("ChildNo")) Then _
                       ._ChildNo = CStr(DTEmployees.Rows(0)("ChildNo"))

                    If Not IsDBNull(DTEmployees.Rows(0)("PhoneNumber")) Then _
                       ._Tel = CStr(DTEmployees.Rows(0)("PhoneNumber"))
                    If Not IsDBNull(DTEmployees.Rows(0)("MobileNumber")) Then _
                       ._Mob = CStr(DTEmployees.Rows(0)("MobileNumber"))
                    If Not IsDBNull(DTEmployees.Rows(0)("AddressHome")) Then _
                       ._Adress = CStr(DTEmployees.Rows(0)("AddressHome")).Trim()
                    If Not IsDBNull(DTEmployees.Rows(0)("PostCode")) Then _
                       ._kPosti = CStr(DTEmployees.Rows(0)("PostCode"))

                    If Not IsDBNull(DTEmployees.Rows(0)("BankBranchCode")) Then _
                       ._Cshobe = CStr(DTEmployees.Rows(0)("BankBranchCode"))
                    If Not IsDBNull(DTEmployees.Rows(0)("BankBranchName")) Then _
                      ._Nshobe = CStr(DTEmployees.Rows(0)("BankBranchName"))

                    ' The current region is attached only when an employee row was found, which is
                    ' also the only case that can lead to an insert.
                    ._ID_Mantaghe = CInt(ClsGlobal._CurrentMantaghe)
                End If
            End With
            Dim ObjPrs As ClsPrs.InfoTable
            ObjPrs = New ClsPrs.InfoTable
            ObjPrs._Code = obj._Code
            Dim DTPrs As ClsPrs
            ' Existing local records are searched by code only.
            DTPrs = New ClsPrsAccess()._Search(ObjPrs, ClsGlobal._TypeDataBase.None, "")
            ' Insert happens only when both conditions hold. For example, code 1234 with a central
            ' row and no local row is inserted. If both are missing, neither branch runs and
            ' _Nserial_Prs is not changed.
            If DTPrs.Rows.Count = 0 And DTEmployees.Rows.Count <> 0 Then

                ' The value returned by _Insert becomes the form's current record ID in
                ' _Nserial_Prs.
                _Nserial_Prs = New ClsPrsAccess()._Insert(obj, ClsGlobal._TypeDataBase.None, "")
                ObjPrs._ID_TbPrs = _Nserial_Prs

                If Not IsNothing(objDataView) Then
                    ObjPrs = New ClsPrs.InfoTable
                    ObjPrs._Code = obj._Code
                    ' The local records are searched again after the insert, so the DataView
                    ' receives the newly inserted record through the same _Search query used for
                    ' existing ones.
                    objDataView.Table = New ClsPrsAccess()._Search(ObjPrs, ClsGlobal._TypeDataBase.None, "")
                End If
            ElseIf DTPrs.Rows.Count <> 0 Then
                If Not IsNothing(objDataView) Then
                    ' An existing record is reused as is. The freshly read employee data is not
                    ' written back to it.
                    objDataView.Table = DTPrs
                End If
                ' If several local records share the code, the first row's ID is taken.
                _Nserial_Prs = DTPrs.Rows(0)("ID_TbPrs")
            End If

        End If

    End Sub

End Class
