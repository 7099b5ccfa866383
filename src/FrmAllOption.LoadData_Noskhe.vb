Imports Janus.Windows.GridEX

Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

#Region "LoadData"
    ''' <summary>
    ''' Binds a grid to the stored parameter rows of one type for the current region, as
    ''' FrmDefineNoskhe does. The New, Edit and Delete buttons call the loaders below after a change.
    ''' </summary>
    Private Sub _LoadData_Parameter(ByVal _Var_Grid As GridEX, ByVal _Var_Type As Parameter)
        Dim _Info As New ClsParameter.InfoTable
        _Info._Type_TbPara = _Var_Type
        _Info._Id_TbMantaghe = _CurrentMantaghe
        _Var_Grid.DataSource = New ClsParameterAccess()._Search(_Info, _TypeDataBase.None, "")
    End Sub

    Public Sub _LoadData_BedehiKosor_Noskhe()
        _LoadData_Parameter(GrdInfo_NoskheBedehi, Parameter._BedehiOKosor_Noskhe)
    End Sub

    Public Sub _LoadData_Form580_Noskhe()
        _LoadData_Parameter(GrdInfo_NoskheForm580, Parameter._Form580_Noskhe)
    End Sub

    Public Sub _LoadData_MoafiatAzKosor_Noskhe()
        _LoadData_Parameter(GrdInfo_NoskheMoafiatAzKosor, Parameter._MoafiatAzKosor_Noskhe)
    End Sub

    Public Sub _LoadData_PadashPaianKhedmat_Noskhe()
        _LoadData_Parameter(GrdInfo_NoskhePadashPaianKhedmat, Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Noskhe)
    End Sub

    Public Sub _LoadData_HazineSafar_Noskhe()
        _LoadData_Parameter(GrdInfo_NoskheHazineSafar, Parameter._HazineSafar_Noskhe)
    End Sub

    Public Sub _LoadData_Form_Five_One_Noskhe()
        _LoadData_Parameter(GrdInfo_Noskheform_Five_One, Parameter._Form_Five_One_Noskhe)
    End Sub

    Public Sub _LoadData_FormAzKarOftadegi_Noskhe()
        _LoadData_Parameter(GrdInfo_NoskheFormAzKarOftadegi, Parameter._FormAzKarOftadegi_Noskhe)
    End Sub

    Public Sub _LoadData_FormAzKarOftadegi_TypeBimari()
        _LoadData_Parameter(GrdInfo_TypeBimari, Parameter._FormAzKarOftadegi_TypeBimari)
    End Sub

    Public Sub _LoadData_FormAzKarOftadegi_NazarShora()
        _LoadData_Parameter(GrdInfo_NazarShora, Parameter._FormAzKarOftadegi_NazarShora)
    End Sub

    Public Sub _LoadData_FormAzKarOftadegi_NazarMahalKhedmat()
        _LoadData_Parameter(GrdInfo_NazarMahalKhedmat, Parameter._FormAzKarOftadegi_NazarMahalKhedmat)
    End Sub

    ''' <summary>
    ''' Lists every debt and deduction official, as FrmMasolOkBedehiOKosor does.
    ''' </summary>
    Public Sub _loadData_MasolOkBedehiOKosor()
        GrdInfoMasolOkBedehiOKosor.DataSource = New ClsTbMasolOkBedehiOKosorAccess()._Search(New ClsTbMasolOkBedehiOKosorData.infoTable)
    End Sub

    ''' <summary>
    ''' Binds one of the four check lists (service-history types or payment codes) built by
    ''' _Search_View_PadashPaianKhedmatVaZakhireMorkhasi and returns to the row kept in _Var_Current.
    ''' </summary>
    Private Sub _LoadData_Options(ByVal _Var_Grid As GridEX, ByVal _Var_Select As _Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi, ByVal _Var_Current As Integer)
        Dim _Info As New ClsParameter.InfoTable
        _Info._Id_TbMantaghe = _CurrentMantaghe
        _Var_Grid.DataSource = New ClsParameterAccess()._Search_View_PadashPaianKhedmatVaZakhireMorkhasi(_Info, _TypeDataBase.None, "", _Var_Select)
        If _Var_Current >= 0 AndAlso _Var_Current < _Var_Grid.RowCount Then _Var_Grid.Row = _Var_Current
    End Sub

    Public Sub _LoadData_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh()
        _LoadData_Options(GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh, _Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._Savabegh, _current_Savabegh)
    End Sub

    Public Sub _LoadData_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht()
        _LoadData_Options(GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht, _Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtPadashPaianKhedmat, _current_CodePardakht)
    End Sub

    Public Sub _LoadData_HazineSafar_CodePardakht()
        _LoadData_Options(GrdInfo_HazineSafar_CodePardakht, _Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtHazineSafar, _current_HazineSafar)
    End Sub

    Public Sub _LoadData_BedehiKosor_CodePardakht()
        _LoadData_Options(GrdInfo_BedehiKosor_CodePardakht, _Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtBedehiKosor, _current_BedehiKosor)
    End Sub
#End Region

    ''' <summary>
    ''' Ticking Col_Options in one of the four check lists stores the row's Id_Domain as a parameter
    ''' row of the list's type (210, 211, 217 or 218, the numbers _Search_View_... joins on);
    ''' unticking deletes that parameter row. A failed save cancels the edit, so the box keeps its
    ''' old state. The current row is kept for the reload that CellUpdated runs.
    ''' </summary>
    Private Sub Updatting_Cell(ByVal e As UpdatingCellEventArgs, ByVal _Var_Grid As GridEX)
        If e.Column.Key <> ClsTbPadashPaianKhedmatVaZakhireMorkhasiView._Col_Options OrElse IsNothing(_Var_Grid.CurrentRow) Then Exit Sub

        Dim _Type As Parameter
        If _Var_Grid Is GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh Then
            _Type = Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh
            _current_Savabegh = _Var_Grid.Row
        ElseIf _Var_Grid Is GrdInfo_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht Then
            _Type = Parameter._PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht
            _current_CodePardakht = _Var_Grid.Row
        ElseIf _Var_Grid Is GrdInfo_HazineSafar_CodePardakht Then
            _Type = Parameter._HazineSafar_CodePardakht
            _current_HazineSafar = _Var_Grid.Row
        Else
            _Type = Parameter._BedehiKosor_CodePardakht
            _current_BedehiKosor = _Var_Grid.Row
        End If

        Dim _Access As New ClsParameterAccess
        If IIf(IsDBNull(e.Value) OrElse IsNothing(e.Value), False, e.Value) Then
            Dim _Info As New ClsParameter.InfoTable
            _Info._Type_TbPara = _Type
            _Info._Value_TbPara = CStr(_Var_Grid.CurrentRow.Cells("Id_Domain").Value)
            _Info._Id_TbMantaghe = _CurrentMantaghe
            If _Access._Insert(_Info, _TypeDataBase.None, "") = -1 Then
                MsgBox("خطا در درج اطلاعات", MsgBoxStyle.Critical, "")
                e.Cancel = True
            End If
        ElseIf Not IsDBNull(_Var_Grid.CurrentRow.Cells(ClsTbPadashPaianKhedmatVaZakhireMorkhasiView._Id_TbPara).Value) _
            AndAlso Not IsNothing(_Var_Grid.CurrentRow.Cells(ClsTbPadashPaianKhedmatVaZakhireMorkhasiView._Id_TbPara).Value) Then
            If _Access._Delete(CLng(_Var_Grid.CurrentRow.Cells(ClsTbPadashPaianKhedmatVaZakhireMorkhasiView._Id_TbPara).Value), _TypeDataBase.None, "") = False Then
                MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                e.Cancel = True
            End If
        End If
    End Sub

End Class
