' Loads one person's details into a FrmBedhiOKosorAll instance and prepares the HBedehiKosor
' header record that form works on. _Fill_FormBedhiOKosorAll_History reads the person from
' objClsPrs. It then either reuses a draft header found in the given view or inserts a new draft.
' When the view's first header is not a draft, it also copies that header's rulings, their items,
' and their DBedehiKosor and FiBedehiKosor rows under the new header.
' _Fill_FormBedhiOKosorAll_ClsPrs fills the same text boxes from the EmployeesView lookup or from
' the passed ClsPrs row, then puts the form in insert state. Both methods read only row 0 of the
' person table, so that table must hold at least one row.
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first row of ObjView is examined. After the call, the form's _Nserial_HBedehiKosor
    ''' points at either the reused draft or a newly inserted one. _intialize is called only on the
    ''' insert path.
    ''' </summary>
    Public Sub _Fill_FormBedhiOKosorAll_History(ByRef ObjFrmBedhiOKosorAll As FrmBedhiOKosorAll, ByVal ObjView As DataView, Optional ByVal _Var_Replaced As Boolean = False, Optional ByVal _Var_TypeBazneshastegi As ClsGlobal._TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._None, Optional ByVal _var_ClsPrs As ClsPrs = Nothing)
        ' _ID_BHB_Pish holds the id of a non-draft header to copy from, and -1 means there is
        ' none. The same value later decides whether the new draft opens in insert or edit state.
        Dim _ID_BHB_Pish As Long
        _ID_BHB_Pish = -1
        If ObjView.Count > 0 AndAlso Not IsDBNull(ObjView(0)("ID_TbHBedehiKosor")) Then
            ' A null Status counts as a draft (_Pish). A draft id is handed straight to the form,
            ' and unless that id is -1 the insert-and-copy block below is then skipped. Any other
            ' status marks the row as the source to copy from.
            If IIf(IsDBNull(ObjView(0)("Status")), ClsGlobal._StateHokm._Pish, ObjView(0)("Status")) = ClsGlobal._StateHokm._Pish Then
                ObjFrmBedhiOKosorAll._Nserial_HBedehiKosor = CLng(ObjView(0)("ID_TbHBedehiKosor"))
            Else
                _ID_BHB_Pish = ObjView(0)("ID_TbHBedehiKosor")
            End If
        End If

        ' The Hokms, DBedehiKosor and FiBedehiKosor objects are used only by the copy block that
        ' runs when a non-draft source header exists.
        Dim objinfoTbHBedhiKosor As ClsTbHBedehiKosorData.infoTable
        Dim objinfoHokms As ClsTbHokms.InfoTable
        Dim objClsTbHokms As ClsTbHokms
        Dim objRowHokm As DataRow
        Dim objinfoTbDBedehiKosor As ClsTbDBedehiKosorData.infoTable
        Dim objClsTbDBedehiKosorData As ClsTbDBedehiKosorData
        Dim objRowDBedehiKosor As DataRow
        Dim objinfoTbFiBedehiKosor As ClsTbFiBedehiKosorData.infoTable
        Dim objClsTbFiBedehiKosorData As ClsTbFiBedehiKosorData
        Dim objRowFiBedehiKosor As DataRow

        Dim _Str_Fix As String
        Dim _Str_Frsi As String

        ' Every person field follows the same pattern. A null value clears the text box; otherwise
        ' the value is passed through _FixFarsi, _Str_Frsi is written back to the row, and the
        ' result of _FixFarsi is shown in the box.
        If IsDBNull(objClsPrs.Rows(0)("Name")) Then
            ObjFrmBedhiOKosorAll.TxtName.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("Name")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("Name") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtName.Text = _Str_Fix
        End If

        If IsDBNull(objClsPrs.Rows(0)("Family")) Then
            ObjFrmBedhiOKosorAll.TxtFamily.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("Family")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("Family") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtFamily.Text = _Str_Fix
        End If

        If IsDBNull(objClsPrs.Rows(0)("NFather")) Then
            ObjFrmBedhiOKosorAll.TxtNFather.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("NFather")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("NFather") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtNFather.Text = _Str_Fix
        End If

        If IsDBNull(objClsPrs.Rows(0)("Code")) Then
            ObjFrmBedhiOKosorAll.TxtCode.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("Code")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("Code") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtCode.Text = _Str_Fix
        End If

        If IsDBNull(objClsPrs.Rows(0)("DtBorn")) Then
            ObjFrmBedhiOKosorAll.TxtDtBorn.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("DtBorn")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("DtBorn") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtDtBorn.Text = _Str_Fix
        End If

        If IsDBNull(objClsPrs.Rows(0)("MSodor")) Then
            ObjFrmBedhiOKosorAll.TxtMSodor.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("MSodor")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("MSodor") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtMSodor.Text = _Str_Fix
        End If

        If IsDBNull(objClsPrs.Rows(0)("Mborn")) Then
            ObjFrmBedhiOKosorAll.TxtMborn.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("Mborn")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("Mborn") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtMborn.Text = _Str_Fix
        End If

        If IsDBNull(objClsPrs.Rows(0)("ShSh")) Then
            ObjFrmBedhiOKosorAll.TxtShSh.Text = String.Empty
        Else
            _Str_Frsi = objClsPrs.Rows(0)("ShSh")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("ShSh") = _Str_Frsi
            ObjFrmBedhiOKosorAll.TxtShSh.Text = _Str_Fix
        End If

        ' The person id goes through the same string-and-_FixFarsi path and is then assigned to
        ' the numeric _Nserial_Prs. A null id becomes -1.
        If IsDBNull(objClsPrs.Rows(0)("ID_TbPrs")) Then
            ObjFrmBedhiOKosorAll._Nserial_Prs = -1
        Else
            _Str_Frsi = objClsPrs.Rows(0)("ID_TbPrs")
            _Str_Fix = _FixFarsi(_Str_Frsi)
            objClsPrs.Rows(0)("ID_TbPrs") = _Str_Frsi
            ObjFrmBedhiOKosorAll._Nserial_Prs = _Str_Fix
        End If

        ' A missing hire date falls back to 1300/01/01, so _DtStart is set on both paths.
        If Not IsDBNull(objClsPrs.Rows(0)("dtEstekhdam")) Then
            ObjFrmBedhiOKosorAll._DtStart = objClsPrs.Rows(0)("dtEstekhdam")
        Else
            ObjFrmBedhiOKosorAll._DtStart = "1300/01/01"
        End If
        ' This block is reached only when no draft was reused, that is, when the form's header id
        ' is still -1.
        If ObjFrmBedhiOKosorAll._Nserial_HBedehiKosor = -1 Then
            objinfoTbHBedhiKosor = New ClsTbHBedehiKosorData.infoTable
            ' The execution date comes from this form's txtDtEjra, while the issue date below is
            ' _CurrentDate.
            objinfoTbHBedhiKosor._DtEjra_TbHBedehiKosor = txtDtEjra.Text
            If ObjView.Count <> 0 Then
                ' When the current region is _Tehran_Shahr_Bazneshastegi, it always wins.
                ' Elsewhere, the region stored on the view's first row is kept when present. An
                ' empty view or a null region falls back to the current region.
                If _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Then
                    objinfoTbHBedhiKosor._ID_Mantaghe_TbHBedhiKosor = _CurrentMantaghe
                ElseIf Not IsDBNull(ObjView(0)("ID_Mantaghe_TbHBedhiKosor")) Then
                    objinfoTbHBedhiKosor._ID_Mantaghe_TbHBedhiKosor = ObjView(0)("ID_Mantaghe_TbHBedhiKosor")
                Else
                    objinfoTbHBedhiKosor._ID_Mantaghe_TbHBedhiKosor = _CurrentMantaghe
                End If
            Else
                objinfoTbHBedhiKosor._ID_Mantaghe_TbHBedhiKosor = _CurrentMantaghe
            End If
            objinfoTbHBedhiKosor._ID_TBPrs = objClsPrs.Rows(0)("ID_TbPrs")
            objinfoTbHBedhiKosor._ID_TBUser = _CurrentUser
            objinfoTbHBedhiKosor._DtSodor_HBedehiKosor = _CurrentDate
            objinfoTbHBedhiKosor._Status = ClsGlobal._StateHokm._Pish
            ' _TypeBedehiKosor.None is stored as 0; any other type set on the form is stored
            ' unchanged.
            objinfoTbHBedhiKosor._Type_Bedhi = IIf(ObjFrmBedhiOKosorAll._Var_TypeBedehiKosor <> _TypeBedehiKosor.None, ObjFrmBedhiOKosorAll._Var_TypeBedehiKosor, 0)
            objinfoTbHBedhiKosor._Update_Type_Bedhi = _Updated._Yes

            ' _Insert returns the new header id. It becomes the form's id before _intialize runs,
            ' so the form initializes against the new draft.
            ObjFrmBedhiOKosorAll._Nserial_HBedehiKosor = (New ClsTbHBedehiKosorAccess)._Insert(objinfoTbHBedhiKosor, ClsGlobal._TypeDataBase.None, "")
            ' Edit state marks a draft seeded from an earlier header; without such a header the
            ' form opens in insert state.
            ObjFrmBedhiOKosorAll._Form_State = IIf(_ID_BHB_Pish = -1, _state._insert, _state._Edit)
            ObjFrmBedhiOKosorAll._intialize()
            ' Copies the source header's tree in three levels: rulings, then DBedehiKosor rows for
            ' each ruling, then FiBedehiKosor rows for each DBedehiKosor row. Each level searches
            ' by the old ids and writes the new parent ids, so each copied child hangs under its
            ' copied parent.
            If _ID_BHB_Pish <> -1 Then
                objinfoHokms = New ClsTbHokms.InfoTable
                objinfoHokms._ID_TbHBedehiKosor = ObjView(0)("ID_TbHBedehiKosor")
                ' The search finishes before the loop. Reusing objinfoHokms for the copies
                ' therefore does not change which rulings are read.
                objClsTbHokms = (New ClsTbHokmsAccess)._Search(objinfoHokms, ClsGlobal._TypeDataBase.None, "", Nothing)
                For Each objRowHokm In objClsTbHokms.Rows
                    If Not IsDBNull(objRowHokm("Id_TbHokms")) Then
                        objinfoHokms._ID_TbHBedehiKosor = ObjFrmBedhiOKosorAll._Nserial_HBedehiKosor
                        objinfoHokms._Id_TbUser = _CurrentUser
                        objinfoHokms._Id_TbHokms = objRowHokm("Id_TbHokms")
                        ' _Copy returns the new ruling id, and -1 means no copy was made. Ruling
                        ' items and detail lines are copied from the old ruling id to the new one
                        ' only when the copy succeeded.
                        objinfoHokms._Id_TbHokms = (New ClsTbHokmsAccess)._Copy(objinfoHokms, ClsGlobal._TypeDataBase.None, "")
                        If objinfoHokms._Id_TbHokms <> -1 Then
                            ' Copies the old ruling's items onto the new ruling id, passing
                            ' _Form580 as the form type.
                            If (New ClsTbItemHokmAccess)._Insert_All(objRowHokm("Id_TbHokms"), objinfoHokms._Id_TbHokms, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_For_Form._Form580) Then

                            End If

                            objinfoTbDBedehiKosor = New ClsTbDBedehiKosorData.infoTable
                            ' Detail rows are looked up by the old header id and the old ruling
                            ' id. Each copy is then given the new header id and the new ruling id.
                            objinfoTbDBedehiKosor._ID_TbHBedehiKosor = ObjView(0)("ID_TbHBedehiKosor")
                            objinfoTbDBedehiKosor._ID_TbHokms = objRowHokm("Id_TbHokms")
                            objClsTbDBedehiKosorData = (New ClsTbDBedehiKosorAccess)._Search(objinfoTbDBedehiKosor, Nothing, ClsGlobal._TypeDataBase.None, "")
                            For Each objRowDBedehiKosor In objClsTbDBedehiKosorData.Rows
                                If Not IsDBNull(objRowDBedehiKosor("ID_TbDBedehiKosor")) Then
                                    objinfoTbDBedehiKosor._ID_TbHBedehiKosor = ObjFrmBedhiOKosorAll._Nserial_HBedehiKosor
                                    objinfoTbDBedehiKosor._ID_TbUser = _CurrentUser
                                    objinfoTbDBedehiKosor._ID_TbHokms = objinfoHokms._Id_TbHokms
                                    objinfoTbDBedehiKosor._ID_TbDBedehiKosor = objRowDBedehiKosor("ID_TbDBedehiKosor")
                                    ' _Copy returns the new detail id. A result of -1 skips
                                    ' copying that row's FiBedehiKosor rows.
                                    objinfoTbDBedehiKosor._ID_TbDBedehiKosor = (New ClsTbDBedehiKosorAccess)._Copy(objinfoTbDBedehiKosor, ClsGlobal._TypeDataBase.None, "")
                                    If objinfoTbDBedehiKosor._ID_TbDBedehiKosor <> -1 Then
                                        objinfoTbFiBedehiKosor = New ClsTbFiBedehiKosorData.infoTable
                                        objinfoTbFiBedehiKosor._ID_TbHBedehiKosor = ObjView(0)("ID_TbHBedehiKosor")
                                        ' The search uses the old detail id taken from the row. By
                                        ' this point objinfoTbDBedehiKosor holds the new id, which
                                        ' serves as the parent for the copies.
                                        objinfoTbFiBedehiKosor._ID_TbDBedehiKosor = objRowDBedehiKosor("ID_TbDBedehiKosor")
                                        objClsTbFiBedehiKosorData = (New ClsTbFiBedehiKosorAccess)._Search(objinfoTbFiBedehiKosor, Nothing, ClsGlobal._TypeDataBase.None, "")
                                        For Each objRowFiBedehiKosor In objClsTbFiBedehiKosorData.Rows
                                            If Not IsDBNull(objRowFiBedehiKosor("ID_TbFiBedehiKosor")) Then
                                                ' Each FiBedehiKosor copy is moved under the new
                                                ' header id and the new detail id.
                                                objinfoTbFiBedehiKosor._ID_TbHBedehiKosor = ObjFrmBedhiOKosorAll._Nserial_HBedehiKosor
                                                objinfoTbFiBedehiKosor._ID_TbUser = _CurrentUser
                                                objinfoTbFiBedehiKosor._ID_TbDBedehiKosor = objinfoTbDBedehiKosor._ID_TbDBedehiKosor
                                                objinfoTbFiBedehiKosor._ID_TbFiBedehiKosor = objRowFiBedehiKosor("ID_TbFiBedehiKosor")
                                                objinfoTbFiBedehiKosor._ID_TbFiBedehiKosor = (New ClsTbFiBedehiKosorAccess)._Copy(objinfoTbFiBedehiKosor, ClsGlobal._TypeDataBase.None, "")
                                            End If
                                        Next objRowFiBedehiKosor
                                    End If

                                End If

                            Next objRowDBedehiKosor
                        End If
                    End If
                Next objRowHokm
            End If

        End If

    End Sub
    ''' <summary>
    ''' Fills the identity text boxes from one of two sources and always leaves the form in insert
    ''' state. Unlike the history method, it neither inserts a header nor touches
    ''' _Nserial_HBedehiKosor.
    ''' </summary>
    Public Sub _Fill_FormBedhiOKosorAll_ClsPrs(ByRef ObjFrmBedhiOKosorAll As FrmBedhiOKosorAll, ByVal objClsPrs As ClsPrs)

        ' The EmployeesView source is offered only when _IsConnectPajohesh is set. AndAlso
        ' short-circuits, so the Yes/No prompt appears only in that case. Any answer other than
        ' Yes uses the passed row instead.
        If _IsConnectPajohesh AndAlso MsgBox("آیا می خواهید اطلاعات را از پایگاه پرسنلی پژوهش دریافت نمایید؟" _
         , MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            Dim objinfoEmployeesView As New EmployeesView.InfoTable
            Dim objAccesinfoEmployeesView As EmployeesAccess
            Dim objEmployeesView As EmployeesView

            ' Employees are matched by EmpID against the person's Code.
            objinfoEmployeesView._EmpID = objClsPrs.Rows(0)("Code")

            objAccesinfoEmployeesView = New EmployeesAccess
            objEmployeesView = objAccesinfoEmployeesView.Search_EmployeesView(objinfoEmployeesView)
            ' Only a single exact match fills the boxes; zero or several matches leave them as
            ' they were. This branch sets neither _DtStart nor _Nserial_Prs.
            If objEmployeesView.Rows.Count = 1 Then
                If Not IsDBNull(objEmployeesView.Rows(0)("EmpID")) Then
                    ObjFrmBedhiOKosorAll.TxtCode.Text = objEmployeesView.Rows(0)("EmpID")
                Else
                    ObjFrmBedhiOKosorAll.TxtCode.Text = String.Empty
                End If
                If Not IsDBNull(objEmployeesView.Rows(0)("Name")) Then
                    ObjFrmBedhiOKosorAll.TxtName.Text = objEmployeesView.Rows(0)("Name")
                Else
                    ObjFrmBedhiOKosorAll.TxtName.Text = String.Empty
                End If
                If Not IsDBNull(objEmployeesView.Rows(0)("LastName")) Then
                    ObjFrmBedhiOKosorAll.TxtFamily.Text = objEmployeesView.Rows(0)("LastName")
                Else
                    ObjFrmBedhiOKosorAll.TxtFamily.Text = String.Empty
                End If
                If Not IsDBNull(objEmployeesView.Rows(0)("FatherName")) Then
                    ObjFrmBedhiOKosorAll.TxtNFather.Text = objEmployeesView.Rows(0)("FatherName")
                Else
                    ObjFrmBedhiOKosorAll.TxtNFather.Text = String.Empty
                End If
                If Not IsDBNull(objEmployeesView.Rows(0)("BirthDate")) Then
                    ' A six-character date is read as yyMMdd with the century prefix 13 added. For
                    ' example, 580312 becomes 1358, 03 and 12 joined by _Dt_Seplator. A length of
                    ' eight or more is read as yyyyMMdd; any other length leaves the field as it is.
                    If CStr(objEmployeesView.Rows(0)("BirthDate")).Length = 6 Then
                        ObjFrmBedhiOKosorAll.TxtDtBorn.Text = "13" + CStr(objEmployeesView.Rows(0)("BirthDate")).Substring(0, 2)
                        ObjFrmBedhiOKosorAll.TxtDtBorn.Text += _Dt_Seplator + CStr(objEmployeesView.Rows(0)("BirthDate")).Substring(2, 2)
                        ObjFrmBedhiOKosorAll.TxtDtBorn.Text += _Dt_Seplator + CStr(objEmployeesView.Rows(0)("BirthDate")).Substring(4, 2)
                    ElseIf CStr(objEmployeesView.Rows(0)("BirthDate")).Length >= 8 Then
                        ObjFrmBedhiOKosorAll.TxtDtBorn.Text = CStr(objEmployeesView.Rows(0)("BirthDate")).Substring(0, 4)
                        ObjFrmBedhiOKosorAll.TxtDtBorn.Text += _Dt_Seplator + CStr(objEmployeesView.Rows(0)("BirthDate")).Substring(4, 2)
                        ObjFrmBedhiOKosorAll.TxtDtBorn.Text += _Dt_Seplator + CStr(objEmployeesView.Rows(0)("BirthDate")).Substring(6, 2)
                    End If
                Else
                    ObjFrmBedhiOKosorAll.TxtDtBorn.Text = String.Empty
                End If
                If Not IsDBNull(objEmployeesView.Rows(0)("IssuePlace")) Then
                    ' Among the employee fields, only the issue place passes through
                    ' _FixFarsi_Hokm; the others are shown as read.
                    ObjFrmBedhiOKosorAll.TxtMSodor.Text = _FixFarsi_Hokm(objEmployeesView.Rows(0)("IssuePlace"))
                Else
                    ObjFrmBedhiOKosorAll.TxtMSodor.Text = String.Empty
                End If
                If Not IsDBNull(objEmployeesView.Rows(0)("Birthplace")) Then
                    ObjFrmBedhiOKosorAll.TxtMborn.Text = objEmployeesView.Rows(0)("Birthplace")
                Else
                    ObjFrmBedhiOKosorAll.TxtMborn.Text = String.Empty
                End If
            End If
        Else
            ' On this path, values are shown as stored, except MSodor, which passes through
            ' _FixFarsi_Hokm. The history method, by contrast, runs every field through _FixFarsi.
            If Not IsDBNull(objClsPrs.Rows(0)("Code")) Then
                ObjFrmBedhiOKosorAll.TxtCode.Text = objClsPrs.Rows(0)("Code")
            Else
                ObjFrmBedhiOKosorAll.TxtCode.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("Name")) Then
                ObjFrmBedhiOKosorAll.TxtName.Text = objClsPrs.Rows(0)("Name")
            Else
                ObjFrmBedhiOKosorAll.TxtName.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("Family")) Then
                ObjFrmBedhiOKosorAll.TxtFamily.Text = objClsPrs.Rows(0)("Family")
            Else
                ObjFrmBedhiOKosorAll.TxtFamily.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("NFather")) Then
                ObjFrmBedhiOKosorAll.TxtNFather.Text = objClsPrs.Rows(0)("NFather")
            Else
                ObjFrmBedhiOKosorAll.TxtNFather.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("DtBorn")) Then
                ObjFrmBedhiOKosorAll.TxtDtBorn.Text = objClsPrs.Rows(0)("DtBorn")
            Else
                ObjFrmBedhiOKosorAll.TxtDtBorn.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("MSodor")) Then
                ObjFrmBedhiOKosorAll.TxtMSodor.Text = _FixFarsi_Hokm(objClsPrs.Rows(0)("MSodor"))
            Else
                ObjFrmBedhiOKosorAll.TxtMSodor.Text = String.Empty
            End If
            If Not IsDBNull(objClsPrs.Rows(0)("Mborn")) Then
                ObjFrmBedhiOKosorAll.TxtMborn.Text = objClsPrs.Rows(0)("Mborn")
            Else
                ObjFrmBedhiOKosorAll.TxtMborn.Text = String.Empty
            End If

            ' Uses the same 1300/01/01 fallback for a missing hire date as the history method.
            If Not IsDBNull(objClsPrs.Rows(0)("dtEstekhdam")) Then
                ObjFrmBedhiOKosorAll._DtStart = objClsPrs.Rows(0)("dtEstekhdam")
            Else
                ObjFrmBedhiOKosorAll._DtStart = "1300/01/01"
            End If

            ' A null person id gives -1, matching the history method.
            If Not IsDBNull(objClsPrs.Rows(0)("ID_TbPrs")) Then
                ObjFrmBedhiOKosorAll._Nserial_Prs = objClsPrs.Rows(0)("ID_TbPrs")
            Else
                ObjFrmBedhiOKosorAll._Nserial_Prs = -1
            End If

        End If
        ' Runs after both branches, so the form ends in insert state whichever source was used and
        ' whether or not the lookup found a row.
        ObjFrmBedhiOKosorAll._Form_State = _state._insert
    End Sub

End Class
