' Fills a FrmHazineSafarTransfer either from a supplied ClsPrs or from the first row of a
' DataView, and in the second case it can also insert a new _Pish record. When a ClsPrs is passed,
' only the person ID, code, name and family are copied, and only if it holds exactly one row.
' Otherwise the status of the DataView row decides whether its ID becomes the form's current
' serial or its old serial, and person text is read from this form's objClsPrs. If the current
' serial is still -1 after that, a _Pish record is inserted and its returned ID stored. When an
' old serial is set, items are then copied from the old record onto the current serial.
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    Public Sub _Fill_HazineSafarTransfer(ByRef objFrmHazineSafar As FrmHazineSafarTransfer, ByVal ObjView As DataView, Optional ByVal _Var_Replaced As Boolean = False, Optional ByVal _var_ClsPrs As ClsPrs = Nothing)
        ' A passed ClsPrs takes priority, and ObjView is not indexed on this path, so it may be
        ' empty here.
        If IsNothing(_var_ClsPrs) = False Then
            ' With zero rows or several rows nothing is copied, and the form's fields keep their
            ' previous values.
            If _var_ClsPrs.Rows.Count = 1 Then
                objFrmHazineSafar._Nserial_Prs = _var_ClsPrs.Rows(0)("ID_TbPrs")
                objFrmHazineSafar.TxtCode.Text = IIf(IsDBNull(_var_ClsPrs.Rows(0)("Code")) = True, String.Empty, _var_ClsPrs.Rows(0)("Code"))
                objFrmHazineSafar.TxtName.Text = IIf(IsDBNull(_var_ClsPrs.Rows(0)("Name")) = True, String.Empty, _var_ClsPrs.Rows(0)("Name"))
                objFrmHazineSafar.TxtFamily.Text = IIf(IsDBNull(_var_ClsPrs.Rows(0)("Family")) = True, String.Empty, _var_ClsPrs.Rows(0)("Family"))
            End If
        Else
            If IsDBNull(ObjView(0)("ID_TbHHazineSafarTransfer")) = False Then
                ' A DBNull status counts as _Pish. A null or _Pish status sets the current serial.
                ' Any other status sets only the old serial, which leaves the current serial as it
                ' was for the -1 check below.
                If IIf(IsDBNull(ObjView(0)("Status_TbHHazineSafarTransfer")) = True, ClsGlobal._StateHokm._Pish, ObjView(0)("Status_TbHHazineSafarTransfer")) = ClsGlobal._StateHokm._Pish Then
                    objFrmHazineSafar._Nserial_TbHHazineSafarTransfer = ObjView(0)("ID_TbHHazineSafarTransfer")
                Else
                    objFrmHazineSafar._Nserial_TbHHazineSafarTransfer_Old = ObjView(0)("ID_TbHHazineSafarTransfer")
                End If
            End If
            ' Person text comes from this form's objClsPrs rather than from ObjView, and its first
            ' row is read without a row-count check.
            objFrmHazineSafar.TxtCode.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Code")) = True, String.Empty, objClsPrs.Rows(0)("Code"))
            objFrmHazineSafar.TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Name")) = True, String.Empty, objClsPrs.Rows(0)("Name"))
            objFrmHazineSafar.TxtFamily.Text = IIf(IsDBNull(objClsPrs.Rows(0)("Family")) = True, String.Empty, objClsPrs.Rows(0)("Family"))

            ' Numeric columns fall back to 0 on DBNull, while text columns fall back to an empty
            ' string.
            objFrmHazineSafar.NumTahtTakafol.Value = IIf(IsDBNull(ObjView(0)("TahtTakafol_TbHHazineSafarTransfer")) = True, 0, ObjView(0)("TahtTakafol_TbHHazineSafarTransfer"))
            objFrmHazineSafar.TxNameDestation.Text = IIf(IsDBNull(ObjView(0)("NameDestation_TbHHazineSafarTransfer")) = True, String.Empty, ObjView(0)("NameDestation_TbHHazineSafarTransfer"))
            objFrmHazineSafar.NumDistance.Value = IIf(IsDBNull(ObjView(0)("Distance_TbHHazineSafarTransfer")) = True, 0, ObjView(0)("Distance_TbHHazineSafarTransfer"))
            objFrmHazineSafar.TxtFi_Safar.Value = IIf(IsDBNull(ObjView(0)("Fi_Safar_TbHHazineSafarTransfer")) = True, 0, ObjView(0)("Fi_Safar_TbHHazineSafarTransfer"))
            objFrmHazineSafar.TxtFi_AppliancesHome.Value = IIf(IsDBNull(ObjView(0)("Fi_AppliancesHome_TbHHazineSafarTransfer")) = True, 0, ObjView(0)("Fi_AppliancesHome_TbHHazineSafarTransfer"))
            objFrmHazineSafar._Nserial_Prs = IIf(IsDBNull(ObjView(0)("ID_TbPrs")) = True, 0, ObjView(0)("ID_TbPrs"))

            ' The inserted record takes its date from txtDtEjra, the current user and date from
            ' ClsGlobal, the person ID from objClsPrs, and the status _Pish.
            If objFrmHazineSafar._Nserial_TbHHazineSafarTransfer = -1 Then
                Dim objClsTbHHazineSafarTransfer As New ClsTbHHazineSafarTransferData.InfoTable
                FrmHazineSafarTransfer._Fill_InfoClsTbHHazineSafarTransferData(objFrmHazineSafar)

                objClsTbHHazineSafarTransfer._DtEjra_TbHHazineSafarTransfer = txtDtEjra.Text
                objClsTbHHazineSafarTransfer._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")

                objClsTbHHazineSafarTransfer._ID_TbUser_TbHHazineSafarTransfer = ClsGlobal._CurrentUser
                objClsTbHHazineSafarTransfer._DtRegister_TbHHazineSafarTransfer = ClsGlobal._CurrentDate


                Dim objClsTbHHazineSafarTransferInfo As New ClsTbHHazineSafarTransferData.InfoTable
                objClsTbHHazineSafarTransferInfo._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")

                objClsTbHHazineSafarTransferInfo._Status_TbHHazineSafarTransfer = ClsGlobal._StateHokm._New
                Dim objClsTbHHazineSafarTransferData As ClsTbHHazineSafarTransferData = (New ClsTbHHazineSafarTransferAccess())._Search(objClsTbHHazineSafarTransferInfo, Nothing, Nothing, ClsGlobal._TypeDataBase.None, "")

                objClsTbHHazineSafarTransfer._Status_TbHHazineSafarTransfer = ClsGlobal._StateHokm._Pish

                ' Storing the returned ID means that the old-serial step below copies items onto
                ' this newly inserted record.
                objFrmHazineSafar._Nserial_TbHHazineSafarTransfer = (New ClsTbHHazineSafarTransferAccess())._Insert(objClsTbHHazineSafarTransfer, ClsGlobal._TypeDataBase.None, "")
            End If

            ' The source of the copy is the view row's ID, and the target is the current serial,
            ' tagged with _Form580.
            If objFrmHazineSafar._Nserial_TbHHazineSafarTransfer_Old <> -1 Then
                Dim _Nserial As Boolean = (New ClsTbItemHokmHazineSafarTransferAccess())._Insert_All(ObjView(0)("ID_TbHHazineSafarTransfer"), objFrmHazineSafar._Nserial_TbHHazineSafarTransfer, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_For_Form._Form580)
            End If
        End If
    End Sub
End Class
