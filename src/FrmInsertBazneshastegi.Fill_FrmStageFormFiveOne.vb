' Fills a FrmStageFormFiveOne from either a stored header row or a personnel record. The history
' path copies the header, person and type IDs from the first row of a DataView. When a replacement
' is requested or the current region is _Tehran_Shahr_Bazneshastegi, it also inserts a new header
' with the next serial and passes the old and new header IDs to three detail inserters. The
' personnel path sets the form type and, when connected and the user agrees, fills name boxes from
' a single matching employee row.
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    Public Sub _Fill_FrmStageFormFiveOne_History(ByRef ObjFrmStageFormFiveOne As FrmStageFormFiveOne, _
    ByVal ObjView As DataView, ByVal _Var_Replaced As Boolean, _
    ByVal _Var_Type_FormFiveOne As ClsGlobal._Type_FormFiveOne)
        ' The view must hold at least one row, because Item(0) is read here before the Count test
        ' further down. A DBNull ID is stored as -1.
        If Not IsDBNull(ObjView.Item(0).Item("ID_TbHeaderFormFiveOne")) Then
            ObjFrmStageFormFiveOne._NSerial_TbHeaderFormFiveOne = ObjView.Item(0).Item("ID_TbHeaderFormFiveOne")
        Else
            ObjFrmStageFormFiveOne._NSerial_TbHeaderFormFiveOne = -1
        End If
        If Not IsDBNull(ObjView.Item(0).Item("ID_TbPrs")) Then
            ObjFrmStageFormFiveOne._Nserial_TbPrs = ObjView.Item(0).Item("ID_TbPrs")
        Else
            ObjFrmStageFormFiveOne._Nserial_TbPrs = -1
        End If
        ' A null type column falls back to the type passed in by the caller.
        If Not IsDBNull(ObjView.Item(0).Item("Type_TbHeaderFormFiveOne")) Then
            ObjFrmStageFormFiveOne._Type_FormFiveOne = ObjView.Item(0).Item("Type_TbHeaderFormFiveOne")
        Else
            ObjFrmStageFormFiveOne._Type_FormFiveOne = _Var_Type_FormFiveOne
        End If

        ' Or evaluates both operands. A new header is built only for a replacement or for the
        ' _Tehran_Shahr_Bazneshastegi region.
        If _Var_Replaced = True Or _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Then


            Dim Objinfo_TbHeaderFormFiveOneData As New ClsTbHeaderFormFiveOneData.InfoTable()

            With Objinfo_TbHeaderFormFiveOneData

                ' Both dates are taken as raw text from this form's txtDtEjra and TxtDtEnd boxes.
                ._DtStart_TbHeaderFormFiveOne = txtDtEjra.Text


                If ObjView.Count <> 0 Then
                    ' Region precedence is the current region if it is the Tehran one, otherwise
                    ' the row's non-null region, otherwise the current region.
                    If _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Then
                        ._ID_TbRegion = _CurrentMantaghe

                    ElseIf Not IsDBNull(ObjView(0)("ID_TbRegion")) Then
                        ._ID_TbRegion = (ObjView(0)("ID_TbRegion"))
                    Else
                        ._ID_TbRegion = _CurrentMantaghe
                    End If
                Else
                    ._ID_TbRegion = _CurrentMantaghe
                End If

                ._DtEnd_TbHeaderFormFiveOne = TxtDtEnd.Text
                ._DtRegister_TbHeaderFormFiveOne = _CurrentDate
                ' Status is fixed at 5 and the type at _For_VaghfehKhedmati, whatever type was
                ' read from the view above.
                ._Status_TbHeaderFormFiveOne = 5
                ._Type_TbHeaderFormFiveOne = _Type_FormFiveOne._For_VaghfehKhedmati
                ._ID_TbUser_TbHeaderFormFiveOne = _CurrentUser
                Dim _Now As DateTime = Now
                ' Packs the time as HH MM SS mmmm digits, so 14:05:09.123 gives 1405090123. CLng
                ' is needed because 23 * 100000000 already exceeds the Integer range.
                ._TimeRegister_TbHeaderFormFiveOne = (CLng(_Now.Hour) * 100000000) + (_Now.Minute * 1000000) + (_Now.Second * 10000) + _Now.Millisecond


                ._Type_TbHeaderFormFiveOne = _Type_FormFiveOne._For_VaghfehKhedmati
                ._Update_DtEnd_TbHeaderFormFiveOne = _Updated._Yes
                ._Update_DtRegister_TbHeaderFormFiveOne = _Updated._Yes
                ._Update_DtSodor_TbHeaderFormFiveOne = _Updated._Yes
                ._Update_DtStart_TbHeaderFormFiveOne = _Updated._Yes
                ._Update_ID_TbRegion = _Updated._Yes
                ._Update_Status_TbHeaderFormFiveOne = _Updated._Yes
                ._Update_Serial_TbHeaderFormFiveOne = _Updated._Yes

            End With


            Dim ObjInfoTbHeaderFormFiveOneData_For_Max As New ClsTbHeaderFormFiveOneData.InfoTable

            ' A search with the _serial selection supplies the serial to build on. The new serial
            ' is that row's Serial_TbHeaderFormFiveOne plus one, but only when exactly one row
            ' comes back; otherwise the serial is left unset.
            ObjInfoTbHeaderFormFiveOneData_For_Max._Selection = ClsTbHeaderFormFiveOneData._Selection._serial

            Dim ObjClsTbHeaderFormFiveOneData As ClsTbHeaderFormFiveOneData = _
                New ClsTbHeaderFormFiveOneAccess().Search_ClsTbHeaderFormFiveOneData(ObjInfoTbHeaderFormFiveOneData_For_Max)
            If ObjClsTbHeaderFormFiveOneData.Rows.Count = 1 Then
                Objinfo_TbHeaderFormFiveOneData._Serial_TbHeaderFormFiveOne = ObjClsTbHeaderFormFiveOneData.Rows.Item(0)("Serial_TbHeaderFormFiveOne") + 1
            End If

            ' The value returned by _Insert replaces the header ID taken from the view. A result
            ' of -1 skips the detail inserts below.
            ObjFrmStageFormFiveOne._NSerial_TbHeaderFormFiveOne = New ClsTbHeaderFormFiveOneAccess()._Insert(Objinfo_TbHeaderFormFiveOneData)


            If ObjFrmStageFormFiveOne._NSerial_TbHeaderFormFiveOne <> -1 Then


                ' Each _Insert_All receives the source header ID from the view first and the newly
                ' inserted header ID second.
                Call (New ClsTbDetailFormFiveOneAccess)._Insert_All(ObjView.Item(0).Item("ID_TbHeaderFormFiveOne"), ObjFrmStageFormFiveOne._NSerial_TbHeaderFormFiveOne)

                Call (New ClsTbRizKosorAccess)._Insert_All(ObjView.Item(0).Item("ID_TbHeaderFormFiveOne"), ObjFrmStageFormFiveOne._NSerial_TbHeaderFormFiveOne)

                Call (New ClsTbConnect_HeaderFormFiveOne_HokmsAccess)._Insert_All(ObjView.Item(0).Item("ID_TbHeaderFormFiveOne"), ObjFrmStageFormFiveOne._NSerial_TbHeaderFormFiveOne)

            End If

        End If

    End Sub


    ''' <summary>
    ''' Sets the form type first, then optionally overwrites the code and name boxes from the
    ''' employees source.
    ''' </summary>
    Public Sub _Fill_FrmStageFormFiveOne_ClsPrs(ByRef ObjFrmStageFormFiveOne As FrmStageFormFiveOne, _
    ByVal objClsPrs As ClsPrs, ByVal _Var_Type_FormFiveOne As ClsGlobal._Type_FormFiveOne)
        ObjFrmStageFormFiveOne._Type_FormFiveOne = _Var_Type_FormFiveOne
        ' The prompt appears only when _IsConnectPajohesh is set. Answering No leaves the text
        ' boxes untouched.
        If _IsConnectPajohesh = True Then
            If MsgBox("آیا می خواهید اطلاعات را از پایگاه پرسنلی پژوهش دریافت نمایید؟", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then


                Dim ObjInfoEmployeesView As New EmployeesView.InfoTable
                ' The employee is looked up by the Code column of the first ClsPrs row, so
                ' objClsPrs must contain at least one row.
                ObjInfoEmployeesView._EmpID = objClsPrs.Rows(0)("Code")
                Dim ObjEmployeesAccess As New EmployeesAccess
                Dim ObjEmployeesView As EmployeesView = ObjEmployeesAccess.Search_EmployeesView(ObjInfoEmployeesView)

                ' Boxes are filled only when exactly one employee matches. Zero or several matches
                ' change nothing, and a null column clears its box to an empty string.
                If ObjEmployeesView.Rows.Count = 1 Then

                    If Not IsDBNull(ObjEmployeesView.Rows(0)("EmpID")) Then
                        ObjFrmStageFormFiveOne.TxtCode.Text = ObjEmployeesView.Rows(0)("EmpID")
                    Else
                        ObjFrmStageFormFiveOne.TxtCode.Text = String.Empty
                    End If

                    If Not IsDBNull(ObjEmployeesView.Rows(0)("Name")) Then
                        ObjFrmStageFormFiveOne.TxtName.Text = ObjEmployeesView.Rows(0)("Name")
                    Else
                        ObjFrmStageFormFiveOne.TxtName.Text = String.Empty
                    End If

                    If Not IsDBNull(ObjEmployeesView.Rows(0)("LastName")) Then
                        ObjFrmStageFormFiveOne.TxtFamily.Text = ObjEmployeesView.Rows(0)("LastName")
                    Else
                        ObjFrmStageFormFiveOne.TxtFamily.Text = String.Empty
                    End If

                    If Not IsDBNull(ObjEmployeesView.Rows(0)("FatherName")) Then
                        ObjFrmStageFormFiveOne.TxtNFather.Text = ObjEmployeesView.Rows(0)("FatherName")
                    Else
                        ObjFrmStageFormFiveOne.TxtNFather.Text = String.Empty
                    End If

                End If

            End If
        End If
    End Sub


End Class
