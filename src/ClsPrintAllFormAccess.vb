''' <summary>
''' Reads the issued forms of every kind as one list, ClsPrintAllFormView: each form table gives
''' the same 17 columns through ClsPrintAllFormView._GetSqlCommand(kind, True), the tables are
''' joined with union all into Tab, and Tab is joined to the person (Tb22) under the person
''' columns of ClsPrintAllFormView._GetSqlCommand(_Test). Network and Local_SqlExperss read every
''' column through DecryptByPassPhrase (the lists of the view do it), other databases read them as
''' stored. The filters are written on the output names of Tb22 and Tab, so they are the same text
''' on both.
''' </summary>
Public Class ClsPrintAllFormAccess

    ''' <summary>
    ''' Every kind of form, one union part each: the 580 forms (Tb69, all three types through
    ''' Col799), the debts and deductions (Tb32, one part per Type_Bedhi and one for any other),
    ''' exemption (Tb116), bonus and leave (Tb117), disability (Tb122), travel cost (Tb120),
    ''' management history (Tb81) and the three 5-1 forms (Tb73 with Tb76).
    ''' </summary>
    Friend Shared ReadOnly _Kinds_All() As ClsGlobal._AllTypeHokm = {
        ClsGlobal._AllTypeHokm._Bazneshastegi,
        ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi,
        ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris,
        ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii,
        ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande,
        ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan,
        ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501,
        ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402,
        ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat,
        ClsGlobal._AllTypeHokm._BedehiKosor_All,
        ClsGlobal._AllTypeHokm._MoafiatAzKosor,
        ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi,
        ClsGlobal._AllTypeHokm._FormAzKarOftadegi,
        ClsGlobal._AllTypeHokm._HazineSafar,
        ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat,
        ClsGlobal._AllTypeHokm._Register_History_Gangzadeh,
        ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati,
        ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm,
        ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor}

    ''' <summary>
    ''' The forms chosen by _info._Selection (see _Get_Kinds), each with its person. _Status,
    ''' _ID_TbPrs, _Code, _CMeli, _Type_Event, _Serial and _ID_ClsPrintAllForm filter when set;
    ''' _YearEjra (0: every year) keeps the forms executed in that year; _Start and _End (yyyymmdd,
    ''' 0: open) bound the execution date (_Dt_Ejra) or the register date (_Dt_Sodor) named by
    ''' _Type_Selected; _lst keeps only those form ids. The print selections of one kind list the
    ''' latest form (highest serial) of that kind of each person. On an error the message is shown
    ''' and the list is empty.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsPrintAllFormView.InfoTable, ByVal _lst As List(Of Long)) As ClsPrintAllFormView
        Try
            Dim _db As New ClsDataBase
            Dim _Encrypt As Boolean = ClsDataBase._Is_Encrypt(ClsGlobal._TypeDataBase.None)
            Dim _Forms As String = _Get_Forms(_Get_Kinds(_info._Selection), _Encrypt, _info._Selection = ClsPrintAllFormView.Selection.RegisterToCalrorio)
            Dim _Where As New List(Of String)

            With _info
                If ._ID_TbPrs <> 0 Then
                    _Where.Add("Tb22.ID_TbPrs=@ID_TbPrs")
                    _db._lstParameterName.Add("@ID_TbPrs")
                    _db._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._Code <> String.Empty Then
                    _Where.Add("Tb22.Code=@Code")
                    _db._lstParameterName.Add("@Code")
                    _db._lstParameterValue.Add(._Code)
                End If
                If ._CMeli <> String.Empty Then
                    _Where.Add("Tb22.CMeli=@CMeli")
                    _db._lstParameterName.Add("@CMeli")
                    _db._lstParameterValue.Add(._CMeli)
                End If
                If ._Status <> 0 Then
                    _Where.Add("Tab.Status=@Status")
                    _db._lstParameterName.Add("@Status")
                    _db._lstParameterValue.Add(._Status)
                End If
                If ._Type_Event <> 0 Then
                    _Where.Add("Tab.Type_Event=@Type_Event")
                    _db._lstParameterName.Add("@Type_Event")
                    _db._lstParameterValue.Add(._Type_Event)
                End If
                If ._Serial <> 0 Then
                    _Where.Add("Tab.Serial=@Serial")
                    _db._lstParameterName.Add("@Serial")
                    _db._lstParameterValue.Add(._Serial)
                End If
                If ._ID_ClsPrintAllForm <> 0 Then
                    _Where.Add("Tab.ID_ClsPrintAllForm=@ID_ClsPrintAllForm")
                    _db._lstParameterName.Add("@ID_ClsPrintAllForm")
                    _db._lstParameterValue.Add(._ID_ClsPrintAllForm)
                End If
                ' The dates are text yyyy/mm/dd; they are compared as the number yyyymmdd, so
                ' "1402/05/17" is 14020517 and the year 1402 runs from 14020000 to 14029999.
                If ._YearEjra <> 0 Then
                    _Where.Add(_Get_Date_Number("Tab.dtEjra") & " between @YearEjra_Start and @YearEjra_End")
                    _db._lstParameterName.Add("@YearEjra_Start")
                    _db._lstParameterValue.Add(._YearEjra * 10000)
                    _db._lstParameterName.Add("@YearEjra_End")
                    _db._lstParameterValue.Add(._YearEjra * 10000 + 9999)
                End If
                If ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Or ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                    Dim _Col As String = _Get_Date_Number(IIf(._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra, "Tab.dtEjra", "Tab.DtRegister"))
                    If ._Start <> 0 Then
                        _Where.Add(_Col & ">=@Start")
                        _db._lstParameterName.Add("@Start")
                        _db._lstParameterValue.Add(._Start)
                    End If
                    If ._End <> 0 Then
                        _Where.Add(_Col & "<=@End")
                        _db._lstParameterName.Add("@End")
                        _db._lstParameterValue.Add(._End)
                    End If
                End If

                ' The kind inside Tb69 (Col799): 1 retirement, 2 death, 3 change of heirs. A death
                ' in service has the decrees of the form in Tb21 (Col813); a death after retirement
                ' has none.
                Select Case ._Selection
                    Case ClsPrintAllFormView.Selection.Bazneshastegi, ClsPrintAllFormView.Selection.RegisterToCalrorio
                        _Where.Add("Tab.Type_Event=" & CInt(ClsGlobal._AllTypeHokm._Bazneshastegi))
                    Case ClsPrintAllFormView.Selection.ChangeVares
                        _Where.Add("Tab.Type_Event=" & CInt(ClsGlobal._AllTypeHokm._Change))
                    Case ClsPrintAllFormView.Selection.Fot_Shaghel, ClsPrintAllFormView.Selection.Fot_Bazneshasteh
                        _Where.Add("Tab.Type_Event=" & CInt(ClsGlobal._AllTypeHokm._Fot))
                        _Where.Add("Tab.ID_ClsPrintAllForm" & IIf(._Selection = ClsPrintAllFormView.Selection.Fot_Shaghel, " in ", " not in ") &
                                   "( Select " & ClsDataBase._Get_Column("Tb21.Col813", _Encrypt) & " From Tb21 Where Tb21.Col813 is not null )")
                End Select
            End With
            If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then _Where.Add(_db._Get_Where_In("Tab.ID_ClsPrintAllForm", _lst))

            _db._StrSql = " Select " & ClsPrintAllFormView._GetSqlCommand(ClsGlobal._AllTypeHokm._Test)
            If _info._Selection = ClsPrintAllFormView.Selection.RegisterToCalrorio Then
                _db._StrSql &= ",Tab.Registered_Calrorio,Tab.Type_Event as Type_TbH580,Tab.Status as Status_TbH580"
            ElseIf _info._Selection = ClsPrintAllFormView.Selection.MorkhasiBedoneHoghoghKhishFarmaei_Export Then
                _db._StrSql &= ",Tb21.Dtstart,Tb21.DtEnd,Tb21.Per,Tb21.Type"
            ElseIf _info._Selection = ClsPrintAllFormView.Selection.ReportVige_1400_1401 Then
                _db._StrSql &= ",Tb21.Vige_1400,Tb21.Vige_1401"
            End If
            _db._StrSql &= " From ( Select " & ClsPrs._GetSqlCommand(IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption), ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22 ) as Tb22"
            _db._StrSql &= " inner join ( " & _Forms & " ) as Tab on Tb22.ID_TbPrs=Tab.ID_TbPrs"
            _db._StrSql &= _Get_Form580_Rows(_info._Selection, _Encrypt, _db)
            If _Is_Last(_info._Selection) Then
                ' The latest form of each kind of each person: the highest serial among the forms
                ' of the same status (a form without serial counts as 0).
                _db._StrSql &= " inner join ( Select ID_TbPrs as ID_TbPrs_Last,Type_Event as Type_Event_Last,max(convert(numeric(18,0),coalesce(Serial,0))) as Serial_Last"
                _db._StrSql &= " From ( " & _Forms & " ) as Tab_All"
                If _info._Status <> 0 Then _db._StrSql &= " Where Status=@Status"
                _db._StrSql &= " Group By ID_TbPrs,Type_Event ) as Tab_Last on Tab_Last.ID_TbPrs_Last=Tab.ID_TbPrs and Tab_Last.Type_Event_Last=Tab.Type_Event"
                _db._StrSql &= " and Tab_Last.Serial_Last=convert(numeric(18,0),coalesce(Tab.Serial,0))"
            End If
            If _Where.Count <> 0 Then _db._StrSql &= " Where " & String.Join(" and ", _Where)
            _db._StrSql &= " order by Tb22.ID_TbPrs"

            Return _db._ReadData(New ClsPrintAllFormView, ClsGlobal._TypeDataBase.None, "", False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
        End Try
        Return New ClsPrintAllFormView
    End Function

    ''' <summary>
    ''' The kinds of form a selection lists. The 580 selections read Tb69 alone, each debt
    ''' selection its Type_Bedhi, the other print selections their own table, Hokm the decrees
    ''' (Tb34); None, History, ExistAllTypeHokm, ExistAllTypeHokm_For_Yearly, All_Forms and the rest
    ''' every form (_Kinds_All, without the decrees).
    ''' </summary>
    Private Shared Function _Get_Kinds(ByVal _Selection As ClsPrintAllFormView.Selection) As ClsGlobal._AllTypeHokm()
        Select Case _Selection
            Case ClsPrintAllFormView.Selection.Bazneshastegi, ClsPrintAllFormView.Selection.Fot_Shaghel, ClsPrintAllFormView.Selection.Fot_Bazneshasteh,
                 ClsPrintAllFormView.Selection.ChangeVares, ClsPrintAllFormView.Selection.RegisterToCalrorio, ClsPrintAllFormView.Selection._ALLForm580,
                 ClsPrintAllFormView.Selection.SendToSite, ClsPrintAllFormView.Selection.Form580_Export, ClsPrintAllFormView.Selection.ReportVige_1400_1401,
                 ClsPrintAllFormView.Selection.MorkhasiBedoneHoghoghKhishFarmaei_Export
                Return {ClsGlobal._AllTypeHokm._Bazneshastegi}
            Case ClsPrintAllFormView.Selection.BedehiKosor_All
                Return Array.FindAll(_Kinds_All, Function(_Kind) _Kind = ClsGlobal._AllTypeHokm._BedehiKosor_All OrElse _Get_Type_Bedhi(_Kind) <> ClsGlobal._TypeBedehiKosor.None)
            Case ClsPrintAllFormView.Selection.BedehiKosor_GhirRasmi
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi}
            Case ClsPrintAllFormView.Selection.BedehiKosor_HaghOltadris
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris}
            Case ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Estesnaii
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii}
            Case ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Razmande
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande}
            Case ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Janbazan_FarzandShahid
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan}
            Case ClsPrintAllFormView.Selection.BedehiKosor_Sarbazi_14030501
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501}
            Case ClsPrintAllFormView.Selection.BedehiKosor_Nehzat_After_1402
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402}
            Case ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Esarat
                Return {ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat}
            Case ClsPrintAllFormView.Selection.History_FogholadeModiriat
                Return {ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat}
            Case ClsPrintAllFormView.Selection.History_Gangzade
                Return {ClsGlobal._AllTypeHokm._Register_History_Gangzadeh}
            Case ClsPrintAllFormView.Selection.FormFiveOne_VaghfeKhedmati
                Return {ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati}
            Case ClsPrintAllFormView.Selection.FormFiveOne_CurrentHokm
                Return {ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm}
            Case ClsPrintAllFormView.Selection.FormFiveOne_BedehiKosor
                Return {ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor}
            Case ClsPrintAllFormView.Selection.MoafiatAzKosor
                Return {ClsGlobal._AllTypeHokm._MoafiatAzKosor}
            Case ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi, ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi_Export
                Return {ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi}
            Case ClsPrintAllFormView.Selection.FormAzKarOftadegi
                Return {ClsGlobal._AllTypeHokm._FormAzKarOftadegi}
            Case ClsPrintAllFormView.Selection.HazineSafar
                Return {ClsGlobal._AllTypeHokm._HazineSafar}
            Case ClsPrintAllFormView.Selection.Hokm
                Return {ClsGlobal._AllTypeHokm._Sodor_Hokm}
        End Select
        Return _Kinds_All
    End Function

    ''' <summary>
    ''' True for the batch prints of one kind ("the latest forms of ..."), which list only the
    ''' latest form of each person; every other selection lists all forms.
    ''' </summary>
    Private Shared Function _Is_Last(ByVal _Selection As ClsPrintAllFormView.Selection) As Boolean
        Select Case _Selection
            Case ClsPrintAllFormView.Selection.None, ClsPrintAllFormView.Selection.History, ClsPrintAllFormView.Selection.ExistAllTypeHokm,
                 ClsPrintAllFormView.Selection.ExistAllTypeHokm_For_Yearly, ClsPrintAllFormView.Selection.All_Forms, ClsPrintAllFormView.Selection._ALLForm580,
                 ClsPrintAllFormView.Selection.SendToSite, ClsPrintAllFormView.Selection.Form580_Export, ClsPrintAllFormView.Selection.ReportVige_1400_1401,
                 ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi_Export, ClsPrintAllFormView.Selection.MorkhasiBedoneHoghoghKhishFarmaei_Export,
                 ClsPrintAllFormView.Selection.Hokm
                Return False
        End Select
        Return _Get_Kinds(_Selection) IsNot _Kinds_All
    End Function

    ''' <summary>
    ''' The union all of the forms of _Kinds, each part giving the 17 columns of the view's
    ''' document lists (ID_TbPrs, dtEjra, DtRegister, ..., CodeReshtehMadrak_Calrorio);
    ''' _Registered_Calrorio adds Col2306 of the 580 forms as Registered_Calrorio.
    ''' </summary>
    Friend Shared Function _Get_Forms(ByVal _Kinds() As ClsGlobal._AllTypeHokm, ByVal _Encrypt As Boolean, Optional ByVal _Registered_Calrorio As Boolean = False) As String
        Dim _Parts As New List(Of String)
        For Each _Kind As ClsGlobal._AllTypeHokm In _Kinds
            _Parts.Add(_Get_Form(_Kind, _Encrypt, _Registered_Calrorio))
        Next
        Return String.Join(" union all ", _Parts)
    End Function

    ''' <summary>
    ''' One part of the union: the view's list for _Kind over its table. Where the list reads
    ''' names rather than columns (Tb32 on the server, Tb73 everywhere) the table is first read
    ''' under those names; Type_Event is then the kind itself.
    ''' </summary>
    Private Shared Function _Get_Form(ByVal _Kind As ClsGlobal._AllTypeHokm, ByVal _Encrypt As Boolean, ByVal _Registered_Calrorio As Boolean) As String
        Dim _Sql As String = " Select " & ClsPrintAllFormView._GetSqlCommand(_Kind, True)
        Select Case _Kind
            Case ClsGlobal._AllTypeHokm._Bazneshastegi
                If _Registered_Calrorio Then _Sql &= "," & ClsDataBase._Get_Column("Tb69.Col2306", _Encrypt) & " as Registered_Calrorio"
                _Sql &= " From Tb69"
            Case ClsGlobal._AllTypeHokm._MoafiatAzKosor
                _Sql &= " From Tb116"
            Case ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                _Sql &= " From Tb117"
            Case ClsGlobal._AllTypeHokm._FormAzKarOftadegi
                _Sql &= " From Tb122"
            Case ClsGlobal._AllTypeHokm._HazineSafar
                _Sql &= " From Tb120"
            Case ClsGlobal._AllTypeHokm._Sodor_Hokm, ClsGlobal._AllTypeHokm._Sodor_HokmVaghfeKhedmati
                _Sql &= " From Tb34"
            Case ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat, ClsGlobal._AllTypeHokm._Register_History_Gangzadeh
                ' Col1100: 1 the management history, 2 the Gangzadeh history.
                _Sql &= " From Tb81 Where " & ClsDataBase._Get_Column("Tb81.Col1100", _Encrypt) & "=" & IIf(_Kind = ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat, 1, 2)
            Case ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                ' A 5-1 form (Tb73) belongs to the people of its rows in Tb76 (Col1031 the form,
                ' Col1039 the person) and, for a draft saved before its rows are worked out, to the
                ' people of its decrees (Tb74: Col1010 the form, Col1011 the decree, Tb34.Col364,
                ' whose person is Col365); Col1005 is its type: 1 service break, 2 current decree,
                ' 3 debts.
                Dim _Type As ClsGlobal._Type_FormFiveOne = ClsGlobal._Type_FormFiveOne._For_VaghfehKhedmati
                If _Kind = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm Then _Type = ClsGlobal._Type_FormFiveOne._For_CurrentHokm
                If _Kind = ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor Then _Type = ClsGlobal._Type_FormFiveOne._For_BedehiKosor
                _Sql &= " From ( Select " & ClsTbHeaderFormFiveOneData.GetSqlCommand(IIf(_Encrypt, ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._Type_Value_Return._Select_Source_By_Caption))
                _Sql &= ",Tb76.ID_TbPrs," & CInt(_Kind) & " as Type_Event From Tb73 inner join"
                _Sql &= " ( Select " & ClsDataBase._Get_Column("Col1031", _Encrypt) & " as ID_TbHeaderFormFiveOne_Tb76," & ClsDataBase._Get_Column("Col1039", _Encrypt) & " as ID_TbPrs From Tb76"
                _Sql &= " union Select " & ClsDataBase._Get_Column("Tb74.Col1010", _Encrypt) & "," & ClsDataBase._Get_Column("Tb34.Col365", _Encrypt) & " From Tb74 inner join Tb34"
                _Sql &= " on " & ClsDataBase._Get_Column("Tb74.Col1011", _Encrypt) & "=" & ClsDataBase._Get_Column("Tb34.Col364", _Encrypt) & " ) as Tb76"
                _Sql &= " on Tb76.ID_TbHeaderFormFiveOne_Tb76=Tb73.Col991"
                _Sql &= " Where " & ClsDataBase._Get_Column("Tb73.Col1005", _Encrypt) & "=" & CInt(_Type) & " ) as Tb73"
            Case Else
                ' Tb32 (Col316 Type_Bedhi): one kind of debt each, _BedehiKosor_All for any
                ' Type_Bedhi that no other kind takes.
                Dim _Col As String = ClsDataBase._Get_Column("Tb32.Col316", _Encrypt)
                Dim _Where As String
                If _Kind = ClsGlobal._AllTypeHokm._BedehiKosor_All Then
                    Dim _Others As New List(Of String)
                    For Each _Other As ClsGlobal._AllTypeHokm In _Kinds_All
                        If _Get_Type_Bedhi(_Other) <> ClsGlobal._TypeBedehiKosor.None Then _Others.Add(CInt(_Get_Type_Bedhi(_Other)))
                    Next
                    _Where = "( " & _Col & " is null or " & _Col & " not in (" & String.Join(",", _Others) & ") )"
                Else
                    _Where = _Col & "=" & CInt(_Get_Type_Bedhi(_Kind))
                End If
                If _Encrypt Then
                    _Sql &= " From ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False)
                    _Sql &= "," & CInt(_Kind) & " as Type_Event From Tb32 Where " & _Where & " ) as Tb32"
                Else
                    _Sql &= " From Tb32 Where " & _Where
                End If
        End Select
        Return _Sql
    End Function

    ''' <summary>
    ''' The decree periods of a 580 form (Tb21, Col813 the form) that the two 580 reports list with it:
    ''' its unpaid leave periods (Col723 one of the three unpaid kinds: start Col111, end Col112, days
    ''' Col113) for the unpaid self-requested leave report, the special allowance (Col129) of its years
    ''' (Col133) 1400 and 1401 for the special allowance report; nothing for other selections.
    ''' </summary>
    Private Shared Function _Get_Form580_Rows(ByVal _Selection As ClsPrintAllFormView.Selection, ByVal _Encrypt As Boolean, ByVal _db As ClsDataBase) As String
        Dim _Form As String = ClsDataBase._Get_Column("Col813", _Encrypt)
        Dim _Sql As String
        Select Case _Selection
            Case ClsPrintAllFormView.Selection.MorkhasiBedoneHoghoghKhishFarmaei_Export
                _Sql = " Select " & _Form & " as ID_TbH580_Tb21," & ClsDataBase._Get_Column("Col111", _Encrypt) & " as Dtstart," & ClsDataBase._Get_Column("Col112", _Encrypt) & " as DtEnd,"
                _Sql &= ClsDataBase._Get_Column("Col113", _Encrypt) & " as Per," & ClsDataBase._Get_Column("Col723", _Encrypt) & " as Type From Tb21 Where "
                _Sql &= _db._Get_Where_In(ClsDataBase._Get_Column("Col723", _Encrypt), New List(Of Long) From {ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi,
                    ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No, ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_By_View_Fi})
            Case ClsPrintAllFormView.Selection.ReportVige_1400_1401
                Dim _Sal As String = ClsDataBase._Get_Column("Col133", _Encrypt)
                Dim _Vige As String = "convert(numeric(18,0),coalesce(" & ClsDataBase._Get_Column("Col129", _Encrypt) & ",'0'))"
                _Sql = " Select " & _Form & " as ID_TbH580_Tb21,Sum(case when " & _Sal & "=@Sal_1400 then " & _Vige & " else 0 end) as Vige_1400,"
                _Sql &= "Sum(case when " & _Sal & "=@Sal_1401 then " & _Vige & " else 0 end) as Vige_1401 From Tb21 Where " & _Sal & " in (@Sal_1400,@Sal_1401) Group By " & _Form
                _db._lstParameterName.Add("@Sal_1400") : _db._lstParameterValue.Add(1400)
                _db._lstParameterName.Add("@Sal_1401") : _db._lstParameterValue.Add(1401)
            Case Else
                Return String.Empty
        End Select
        Return " inner join ( " & _Sql & " ) as Tb21 on Tb21.ID_TbH580_Tb21=Tab.ID_ClsPrintAllForm"
    End Function

    ''' <summary>
    ''' The Type_Bedhi (Tb32.Col316) of a kind of debt form; None for every other kind.
    ''' </summary>
    Private Shared Function _Get_Type_Bedhi(ByVal _Kind As ClsGlobal._AllTypeHokm) As ClsGlobal._TypeBedehiKosor
        Select Case _Kind
            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi : Return ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris : Return ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii : Return ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande : Return ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande
            Case ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan : Return ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501 : Return ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402 : Return ClsGlobal._TypeBedehiKosor.GhirRasmi_Nehzat_After_1402
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat : Return ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
        End Select
        Return ClsGlobal._TypeBedehiKosor.None
    End Function

    ''' <summary>
    ''' The date text yyyy/mm/dd of _Col as the number yyyymmdd.
    ''' </summary>
    Private Shared Function _Get_Date_Number(ByVal _Col As String) As String
        Return "(substring(" & _Col & ",1,4)*10000+substring(" & _Col & ",6,2)*100+substring(" & _Col & ",9,2))"
    End Function
End Class
