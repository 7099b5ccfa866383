' Loads one disability-retirement record into a FrmFormAzKarOftadegi instance, either from the
' personnel table held in objClsPrs or from the first row of a DataView of saved form headers.
' When the data comes from the view, the header's status picks which of the target form's two
' serial fields receives the record id. The two serials then drive a follow-up step. If no current
' serial was set, a new draft header is inserted and its id becomes the current serial. If an old
' serial was set, the old header's item rows and service-history rows are copied onto the current
' serial. Every control value substitutes a default for DBNull, so a partly empty row still fills
' the form.
Imports Janus.Windows.GridEX
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

#Region "Fill_FormAzKarOftadegi"
    ''' <summary>
    ''' Fills the controls and serial fields of objFrmFormAzKarOftadegi, and can write to the
    ''' database in the view branch. A non-Nothing _var_ClsPrs selects the personnel branch, but
    ''' that branch reads this class's objClsPrs, not the argument. Otherwise ObjView must hold at
    ''' least one row, because only row 0 is read. _Var_Replaced is not read here.
    ''' </summary>
    Public Sub _Fill_FormAzKarOftadegi(ByRef objFrmFormAzKarOftadegi As FrmFormAzKarOftadegi,
                                       ByVal ObjView As DataView,
                                       Optional ByVal _Var_Replaced As Boolean = False,
                                       Optional ByVal _var_ClsPrs As ClsPrs = Nothing)
        ' Personnel branch: nothing is filled unless objClsPrs holds exactly one row. With zero
        ' rows or several rows the target form keeps whatever it already showed.
        If Not IsNothing(_var_ClsPrs) Then
            'اگر پرسنل از منو وارد شده باشد و فرم 580 نداشته باشد فقط اطلاعات فردی پرسنل را نمایش میدهد
            If objClsPrs.Rows.Count = 1 Then
                ' CLng is applied without a DBNull check here, so this row must carry a personnel
                ' id before any of the later fields are set.
                objFrmFormAzKarOftadegi._Nserial_Prs = CLng(objClsPrs.Rows(0).Item(ClsPrs._ID_TbPrs))
                ' IIf always evaluates both branches, so the column is read twice. Reading DBNull
                ' is harmless, and the IsDBNull test only chooses which value is assigned.
                objFrmFormAzKarOftadegi.TxtCode.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Code)),
                                                           System.String.Empty,
                                                           objClsPrs.Rows(0).Item(ClsPrs._Code))
                objFrmFormAzKarOftadegi.TxtName.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Name)),
                                                           System.String.Empty,
                                                           objClsPrs.Rows(0).Item(ClsPrs._Name))
                ' From Family onward the null fallback is the number 0, not an empty string. A
                ' null family name therefore shows as the text "0", unlike Code and Name above.
                objFrmFormAzKarOftadegi.TxtFamily.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Family)),
                                                            0,
                                                            objClsPrs.Rows(0).Item(ClsPrs._Family))
                objFrmFormAzKarOftadegi.TxtNFather.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._NFather)),
                                                           0,
                                                              objClsPrs.Rows(0).Item(ClsPrs._NFather))
                objFrmFormAzKarOftadegi.TxtCmeli.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._CMeli)),
                                                           0,
                                                            objClsPrs.Rows(0).Item(ClsPrs._CMeli))
                objFrmFormAzKarOftadegi.TxtDtBorn.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._DtBorn)),
                                                            0,
                                                             objClsPrs.Rows(0).Item(ClsPrs._DtBorn))
                objFrmFormAzKarOftadegi.TxtMBorn.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Mborn)),
                                                            0,
                                                            objClsPrs.Rows(0).Item(ClsPrs._Mborn))
                objFrmFormAzKarOftadegi.TxtShSh.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._ShSh)),
                                                           0,
                                                           objClsPrs.Rows(0).Item(ClsPrs._ShSh))
                'وضعیت_تاهل
                If IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Status_Taahol)),
                       0,
                       objClsPrs.Rows(0).Item(ClsPrs._Status_Taahol)) = _Taahol.Moteaahel Or
                       IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Status_Taahol)),
                       0,
                       objClsPrs.Rows(0).Item(ClsPrs._Status_Taahol)) = _Taahol.Motakafel Then
                    ' A null marital status is compared as 0. Only the two enum values Moteaahel
                    ' and Motakafel select RdoMotahel, and every other value, including the null
                    ' case, selects RdoMojarrad.
                    objFrmFormAzKarOftadegi.RdoMotahel.Checked = True
                Else
                    objFrmFormAzKarOftadegi.RdoMojarrad.Checked = True
                End If
                ' CInt of the fallback gives 0 children for a null column. A value outside the
                ' NumericUpDown's Minimum/Maximum range would make the assignment throw.
                objFrmFormAzKarOftadegi.NumTedadOlad.Value = CInt(IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._ChildNo)),
                           0,
                           objClsPrs.Rows(0).Item(ClsPrs._ChildNo)))
                objFrmFormAzKarOftadegi._Nserial_Prs = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._ID_TbPrs)),
                                                             0,
                                                           objClsPrs.Rows(0).Item(ClsPrs._ID_TbPrs))
                ' Selects the post by value. A null gives 0, which leaves nothing selected unless
                ' the combo's data source contains the value 0.
                objFrmFormAzKarOftadegi.CmbCodePost.SelectedValue = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._ID_TbPost)),
                                                                        0,
                                                                        objClsPrs.Rows(0).Item(ClsPrs._ID_TbPost))
                objFrmFormAzKarOftadegi.TxtAddress.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Adress)),
                                                                       0,
                                                              objClsPrs.Rows(0).Item(ClsPrs._Adress))
            End If

        Else
            'اگر پرسنل از فرم 580 به فرم آن پس از کارافتادگی ورود وجود دارد
            If Not IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbHFormAzKarOftadegi)) Then
                ' A null status is treated as _StateHokm._Pish. Both a draft header and one with
                ' no status are therefore reopened as the current form rather than as an old one.
                If IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Status_TbHFormAzKarOftadegi)), _StateHokm._Pish,
                                ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Status_TbHFormAzKarOftadegi)) = _StateHokm._Pish Then

                    ' Draft header: its id becomes the current serial. This makes the -1 check
                    ' further down false, so no new header is inserted and the existing draft is
                    ' edited in place.
                    objFrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi = CLng(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbHFormAzKarOftadegi))

                Else
                    ' Any non-draft header is kept as the old serial. The current serial is left
                    ' as it was, so with -1 a new draft is inserted below and the old record's
                    ' rows are copied into it.
                    objFrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi_Old = CLng(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbHFormAzKarOftadegi))
                End If
            End If

            ' From here the header fields come from row 0 of the view. Text fields fall back to an
            ' empty string, not the 0 used in the personnel branch.
            objFrmFormAzKarOftadegi.TxtCode.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Code_TbHFormAzKarOftadegi)),
                              System.String.Empty, ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Code_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtName.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TbHFormAzKarOftadegi)),
                                                           System.String.Empty,
                                                           ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtFamily.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Family_TbHFormAzKarOftadegi)),
                                                                 System.String.Empty,
                                                                  ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Family_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtCmeli.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Cmeli_TbHFormAzKarOftadegi)),
                                                                  System.String.Empty,
                                                                  ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Cmeli_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtShSh.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ShSh_TbHFormAzKarOftadegi)),
                                                                  System.String.Empty,
                                                                  ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ShSh_TbHFormAzKarOftadegi))

            objFrmFormAzKarOftadegi.TxtDtBorn.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._DtBorn_TbHFormAzKarOftadegi)),
                                                                 System.String.Empty,
                           ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._DtBorn_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtNFather.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._NFather_TbHFormAzKarOftadegi)),
                         System.String.Empty,
                         ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._NFather_TbHFormAzKarOftadegi))
            ' Birthplace is the one text field read from objClsPrs instead of the view, so this
            ' branch also requires objClsPrs to have at least one row.
            objFrmFormAzKarOftadegi.TxtMBorn.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item(ClsPrs._Mborn)),
            System.String.Empty,
            objClsPrs.Rows(0).Item(ClsPrs._Mborn))
            ' Here the marital status is compared with the raw values 2 and 4 rather than with
            ' _Taahol members. A null is read as 0 and selects RdoMojarrad.
            If IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._StatusTaahol_TbHFormAzKarOftadegi)), 0,
                   ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._StatusTaahol_TbHFormAzKarOftadegi)) = 2 Or
                   IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._StatusTaahol_TbHFormAzKarOftadegi)), 0,
                   ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._StatusTaahol_TbHFormAzKarOftadegi)) = 4 Then
                objFrmFormAzKarOftadegi.RdoMotahel.Checked = True
            Else
                objFrmFormAzKarOftadegi.RdoMojarrad.Checked = True
            End If
            ' The numeric controls below all use CInt with a 0 fallback. A stored value outside a
            ' control's Minimum/Maximum range raises an exception and leaves the rest of the form
            ' unfilled.
            objFrmFormAzKarOftadegi.NumTedadOlad.Value = CInt(IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TedadOlad_TbHFormAzKarOftadegi)),
                                                             0,
                           ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TedadOlad_TbHFormAzKarOftadegi)))
            objFrmFormAzKarOftadegi.TxtNazarMahalKhedmat.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)),
                                                                    System.String.Empty,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtNazarShora.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi)),
                                                                    System.String.Empty,
                         ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtTypeBimari.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TypeBimari_TbHFormAzKarOftadegi)),
                                                             System.String.Empty,
                         ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Name_TypeBimari_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtDtBimari.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._DtBimari_TbHFormAzKarOftadegi)),
                                                           System.String.Empty,
                         ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._DtBimari_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.TxtAddress.Text = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Address_TbHFormAzKarOftadegi)),
                                                          System.String.Empty,
                         ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Address_TbHFormAzKarOftadegi))
            ' A null post falls back to 0, while the three type combos below fall back to -1.
            objFrmFormAzKarOftadegi.CmbCodePost.SelectedValue = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbPost)),
                                                                                     0,
                           ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbPost))
            ' SelectedValue -1 is used for "no choice" on the opinion and illness combos, so a
            ' null column leaves them with no selection unless -1 is among their values.
            objFrmFormAzKarOftadegi.CmbNazarMahalKhedmat.SelectedValue = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi)),
                                                                     -1,
                           ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeNazarMahalKhedmat_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.CmbNazarShora.SelectedValue = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeNazarShoraieOstan_TbHFormAzKarOftadegi)),
                                                                     -1,
                           ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeNazarShoraieOstan_TbHFormAzKarOftadegi))
            objFrmFormAzKarOftadegi.CmbTypeBimari.SelectedValue = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeBimari_TbHFormAzKarOftadegi)),
                                                                     -1,
                           ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeBimari_TbHFormAzKarOftadegi))
            ' Days without pay, service days, entitlement, leave days, and service months and
            ' years are each copied into their own NumericUpDown with the same null-to-0 rule.
            objFrmFormAzKarOftadegi.NumBedonHoghogh.Value = CInt(IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._BedonHoghogh_TbHFormAzKarOftadegi)),
                                                                    0,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._BedonHoghogh_TbHFormAzKarOftadegi)))
            objFrmFormAzKarOftadegi.NumDay.Value = CInt(IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._DayKhedmat_TbHFormAzKarOftadegi)),
                                                                0,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._DayKhedmat_TbHFormAzKarOftadegi)))
            objFrmFormAzKarOftadegi.NumEstehghaghi.Value = CInt(IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Estehghaghi_TbHFormAzKarOftadegi)),
                                                                       0,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Estehghaghi_TbHFormAzKarOftadegi)))
            objFrmFormAzKarOftadegi.NumEstelagi.Value = CInt(IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Estelagi_TbHFormAzKarOftadegi)),
                                                                0,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._Estelagi_TbHFormAzKarOftadegi)))

            objFrmFormAzKarOftadegi.NumMonth.Value = CInt(IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._MonthKhedmat_TbHFormAzKarOftadegi)),
                                                                0,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._MonthKhedmat_TbHFormAzKarOftadegi)))
            objFrmFormAzKarOftadegi.NumYear.Value = CInt(IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._YearKhedmat_TbHFormAzKarOftadegi)),
                                                                0,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._YearKhedmat_TbHFormAzKarOftadegi)))
            'نوع فرم
            If IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeMade_TbHFormAzKarOftadegi)),
                    0,
                    ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._TypeMade_TbHFormAzKarOftadegi)) = 79 Then
                ' Only a stored form type of exactly 79 checks Rdo79. A null, which is read as 0,
                ' and any other value check Rdo80.
                objFrmFormAzKarOftadegi.Rdo79.Checked = True
            Else
                objFrmFormAzKarOftadegi.Rdo80.Checked = True
            End If
            ' The personnel id is taken from the header row, with 0 for a null. This replaces any
            ' value the form held before the insert step below.
            objFrmFormAzKarOftadegi._Nserial_Prs = IIf(IsDBNull(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbPrs)),
                                                            0,
                          ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbPrs))
            '-----------------
            'اگر گام فرم اول باشد که ردیفی در جدول نباشد اضافه میشود

            'اگر گام فرم اول باشد که ردیفی در جدول نباشد اضافه میشود

            If objFrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi = -1 Then

                ' This block runs only while the current serial is still -1, meaning no draft
                ' header was found above. It creates the draft header that later edits and the row
                ' copy will attach to.
                Dim UpdateInfo As New ClsTbHFormAzKarOftadegiData.InfoTable
                Dim _New_ClsTbHFormAzKarOftadegi As ClsTbHFormAzKarOftadegiData.InfoTable
                ' A shared method is called with the target form. Its return value is not
                ' captured, and UpdateInfo is filled separately below.
                Call FrmFormAzKarOftadegi._Fill_infoClsTbHFormAzKarOftadegiData(objFrmFormAzKarOftadegi)


                ' The execution date comes from this form's own txtDtEjra, not from the target
                ' form.
                UpdateInfo._DtEjra_TbHFormAzKarOftadegi = txtDtEjra.Text
                ' The new header's personnel id comes from objClsPrs rather than the view, so that
                ' table must hold the person's row at index 0.
                UpdateInfo._ID_TbPrs = objClsPrs.Rows(0).Item(ClsPrs._ID_TbPrs)
                UpdateInfo._ID_TbUser_TbHFormAzKarOftadegi = _CurrentUser
                UpdateInfo._DtRegister_TbHFormAzKarOftadegi = _CurrentDate

                _New_ClsTbHFormAzKarOftadegi = New ClsTbHFormAzKarOftadegiData.InfoTable
                _New_ClsTbHFormAzKarOftadegi._ID_TbPrs = objClsPrs.Rows(0).Item(ClsPrs._ID_TbPrs)
                _New_ClsTbHFormAzKarOftadegi._Status_TbHFormAzKarOftadegi = _StateHokm._New

                Dim _New_ObjClsTbHFormAzKarOftadegi As ClsTbHFormAzKarOftadegiData = New ClsTbHFormAzKarOftadegiAccess()._Search(_New_ClsTbHFormAzKarOftadegi, Nothing, Nothing, _TypeDataBase.None, "")

                ' The new header is stored as a draft (_Pish). If this method runs again on the
                ' same record, the status check above reopens this draft instead of inserting
                ' another one.
                UpdateInfo._Status_TbHFormAzKarOftadegi = _StateHokm._Pish
                ' The id returned by _Insert becomes the current serial. When an old serial was
                ' set, the following step copies the old header's item rows (tagged _Form580) and
                ' its service-history rows from the view row's id onto this new id. The result of
                ' that item copy is ignored.
                objFrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi = New ClsTbHFormAzKarOftadegiAccess()._Insert(UpdateInfo, _TypeDataBase.None, "")

            End If
            '-----------------------------------
            'اگر پرسنل از فرم 580 به فرم آن پس از کارافتادگی ورود وجود دارد و ادامه 
            If objFrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi_Old <> -1 Then

                ''   مازاد را در جدول جدید میریزد
                If New ClsTbItemHokmFormAzKarOftadegiAccess()._Insert_All(CLng(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbHFormAzKarOftadegi)),
                                                                 objFrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi,
                                                                 _TypeDataBase.None, "", _Type_For_Form._Form580) Then


                End If
                '   معادله را در جدول جدید میریزد
                Call New ClsTbSavabeghForCalcPadashPaianKhedmatAccess()._Insert_All(CLng(ObjView.Item(0).Item(ClsTbHFormAzKarOftadegiData._ID_TbHFormAzKarOftadegi)),
                                                                            objFrmFormAzKarOftadegi._Nserial_TbHFormAzKarOftadegi)


            End If


        End If

    End Sub
#End Region


End Class
