''' <summary>
''' Shows the records of one person, keyed by _Nserial, in several grids and computes two amounts
''' from the first grid. On Load, LoadData binds every grid and calls Calc_Hoghogh before _intialize
''' fills the combo boxes and the grid value lists. The caller must set _Nserial before the form
''' loads, because each search filters on it and it starts at -1. Double-clicking a row of
''' GrdInfoBedehioKosor opens FrmOKBedhiOKosor, filled from a view query and locked so it can only
''' be read and closed.
''' </summary>
Public Class FrmPrsBazneshastegi
  Public _Nserial As Int64 = -1
  ''' <summary>
  ''' Holds the name of the GrdVares column that LoadData sets to True or False from Danesh_TbVares.
  ''' </summary>
  Private _Col_ColDanesh_TbVares As String = "ColDanesh_TbVares"
  ''' <summary>
  ''' Holds the name of the GrdVares column that LoadData sets to True or False from Bandg_TbVares.
  ''' </summary>
  Private _Col_ColBandG_TbVares As String = "ColBandG_TbVares"
  ''' <summary>
  ''' Binds each combo to the ClsDomain list for its category, using Id_Domain as the value and
  ''' Name_Domain as the text, and fills grid value lists so those columns show names instead of
  ''' ids.
  ''' </summary>
  Public Sub _intialize()
    Dim _Dom As ClsDomain
    'Jensiat
    _Dom = New ClsDomain(ClsGlobal._Enum._Jensiat, False)
    CmbJensiat.DataSource = _Dom
    CmbJensiat.DisplayMember = "Name_Domain"
    CmbJensiat.ValueMember = "Id_Domain"

    'rotbe
    _Dom = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
    CmbRotbe.DataSource = _Dom
    CmbRotbe.DisplayMember = "Name_Domain"
    CmbRotbe.ValueMember = "Id_Domain"
    'raste
    _Dom = New ClsDomain(ClsGlobal._Enum._Rasteh, False)
    CmbRaste.DataSource = _Dom
    CmbRaste.DisplayMember = "Name_Domain"
    CmbRaste.ValueMember = "Id_Domain"
    'bimeh
    _Dom = New ClsDomain(ClsGlobal._Enum._TypeGhanonoBazneshtehi, False)
    CmbBimebAZNESHASTEGI.DataSource = _Dom
    CmbBimebAZNESHASTEGI.DisplayMember = "Name_Domain"
    CmbBimebAZNESHASTEGI.ValueMember = "Id_Domain"

    'isarGari
    _Dom = New ClsDomain(ClsGlobal._Enum._Isargari, False)
    CmbIsar.DataSource = _Dom
    CmbIsar.DisplayMember = "Name_Domain"
    CmbIsar.ValueMember = "Id_Domain"

    'madrak
    _Dom = New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
    CmbMadrak.DataSource = _Dom
    CmbMadrak.DisplayMember = "Name_Domain"
    CmbMadrak.ValueMember = "Id_Domain"
    'Nbank
    _Dom = New ClsDomain(ClsGlobal._Enum._Bank, False)
    CmbNbank.DataSource = _Dom
    CmbNbank.DisplayMember = "Name_Domain"
    CmbNbank.ValueMember = "Id_Domain"

    'VALUELIST GRDVARES
    _Dom = New ClsDomain(ClsGlobal._Enum._Bank, False)
    ' The value lists turn the stored ids in GrdVares and GrdInfoBedehioKosor into names from the
    ' matching domain.
    GrdVares.RootTable.Columns.Item("Nbank_TbVares").ValueList.PopulateValueList(_Dom.DefaultView, "Id_Domain", "Name_Domain")

    _Dom = New ClsDomain(ClsGlobal._Enum._Jensiat, False)
    GrdVares.RootTable.Columns.Item("Jens_TbVares").ValueList.PopulateValueList(_Dom.DefaultView, "Id_Domain", "Name_Domain")

    _Dom = New ClsDomain(ClsGlobal._Enum._Nesbat, False)
    GrdVares.RootTable.Columns.Item("Nesbat_TbVares").ValueList.PopulateValueList(_Dom.DefaultView, "Id_Domain", "Name_Domain")

    _Dom = New ClsDomain(ClsGlobal._Enum._StateHokm, False)
    GrdInfoBedehioKosor.RootTable.Columns.Item("Status").ValueList.PopulateValueList(_Dom.DefaultView, "Id_Domain", "Name_Domain")
  End Sub

  ''' <summary>
  ''' Reads grdinfo, so it must run after grdinfo is bound. It writes its two results to TxtAveHogh
  ''' and TxtHoghogh.
  ''' </summary>
  Public Function Calc_Hoghogh() As Int64

    Dim _Hoghogh As Int64 = 0

    ' Adds up MSum times Per over every row of grdinfo.
    For I As Integer = 0 To grdinfo.RecordCount - 1
      _Hoghogh += CLng(grdinfo.GetRow(I).Cells("MSum").Value) * CLng(grdinfo.GetRow(I).Cells("Per").Value)
    Next

    ' Divides the weighted sum by 720 and rounds with CLng. A sum of 7,200,000 gives 10000.
    TxtAveHogh.Text = CLng(_Hoghogh / 720)

    ' Converts service to days using 30-day months and 360-day years. Up to exactly 30 years 0
    ' months 0 days, the result is the average scaled by days/10800, where 10800 is 30×360. For
    ' example, an average of 1,000,000 with 20 years 6 months gives 7380 days, and
    ' 1,000,000×7380/10800 rounds to 683333.
    If NumSanavat.Value < 30 Or (NumSanavat.Value = 30 And NumMah.Value = 0 And NumRoz.Value = 0) Then
      TxtHoghogh.Text = Convert.ToInt64(CLng(TxtAveHogh.Text) * ((NumSanavat.Value * 360) + (NumMah.Value * 30) + NumRoz.Value) / 10800)
    Else
      TxtHoghogh.Text = CLng(TxtAveHogh.Text) + CLng((Convert.ToDouble(CLng(TxtAveHogh.Text) * ((((NumSanavat.Value - 30) * 360) + (NumMah.Value * 30) + NumRoz.Value))) * 0.025) / 360)
    End If
  End Function

  ''' <summary>
  ''' Runs one search per grid, each with a fresh InfoTable whose person id is _Nserial, and binds
  ''' each result to its grid.
  ''' </summary>
  Public Sub LoadData()
    Dim _Info As New ClsHokm.InfoTable
    _Info._Id_TbPrs = _Nserial
    Dim _InfoOne As ClsTbOne.InfoTable
    Dim _InfoTwo As ClsTbTwo.InfoTable
    Dim _InfoThree As ClsTbThree.InfoTable
    Dim _InfoFour As ClsTbFour.InfoTable
    Dim _InfoVares As ClsTbVares.InfoTable


    grdinfo.DataSource = New ClsHokmAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
    ' Called right after grdinfo is bound so the amounts reflect the rows just loaded.
    Calc_Hoghogh()

    'Info One
    _InfoOne = New ClsTbOne.InfoTable
    _InfoOne._Id_TbPrs = _Nserial
    grdInfoOne.DataSource = New ClsTbOneAccess()._Search(_InfoOne, Nothing, ClsGlobal._TypeDataBase.None, "")

    'Info Two
    _InfoTwo = New ClsTbTwo.InfoTable
    _InfoTwo._Id_TbPrs = _Nserial
    GrdinfoTwo.DataSource = New ClsTbTwoAccess()._Search(_InfoTwo, Nothing, ClsGlobal._TypeDataBase.None, "")

    'Info Three
    _InfoThree = New ClsTbThree.InfoTable
    _InfoThree._Id_TbPrs = _Nserial
    GrdinfoThree.DataSource = New ClsTbThreeAccess()._Search(_InfoThree, Nothing, ClsGlobal._TypeDataBase.None, "")

    'Info Four
    _InfoFour = New ClsTbFour.InfoTable
    _InfoFour._Id_TbPrs = _Nserial
    GrdinfoFour.DataSource = New ClsTbFourAccess()._Search(_InfoFour, Nothing, ClsGlobal._TypeDataBase.None, "")


    'Info Vares
    _InfoVares = New ClsTbVares.InfoTable
    _InfoVares._Id_TbPrs = _Nserial
    GrdVares.DataSource = New ClsTbVaresAccess()._Search(_InfoVares, Nothing, ClsGlobal._TypeDataBase.None, "")
    Dim I As Integer = 0


    ' Converts the numeric flags into the checkbox columns. A stored 1 becomes True, and any other
    ' value or DBNull becomes False.
    For I = 0 To GrdVares.RecordCount - 1 Step 1
      ' BeginEdit and EndEdit wrap the cell writes so each row's changes are committed together.
      GrdVares.GetRow(I).BeginEdit()
      If IsDBNull(GrdVares.GetRow(I).Cells("Bandg_TbVares").Value) = False Then
        ' Compared without a type conversion, so this relies on late-bound comparison of whatever
        ' the cell holds.
        If GrdVares.GetRow(I).Cells("Bandg_TbVares").Value = 1 Then
          GrdVares.GetRow(I).Cells(_Col_ColBandG_TbVares).Value = True
        Else
          GrdVares.GetRow(I).Cells(_Col_ColBandG_TbVares).Value = False
        End If
      Else
        GrdVares.GetRow(I).Cells(_Col_ColBandG_TbVares).Value = False
      End If

      If IsDBNull(GrdVares.GetRow(I).Cells("Danesh_TbVares").Value) = False Then
        If GrdVares.GetRow(I).Cells("Danesh_TbVares").Value = 1 Then
          GrdVares.GetRow(I).Cells(_Col_ColDanesh_TbVares).Value = True
        Else
          GrdVares.GetRow(I).Cells(_Col_ColDanesh_TbVares).Value = False
        End If
      Else
        GrdVares.GetRow(I).Cells(_Col_ColDanesh_TbVares).Value = False
      End If
      GrdVares.GetRow(I).EndEdit()

    Next

    Dim _Info_TbHBedehiKosor As ClsTbHBedehiKosorData.infoTable
    _Info_TbHBedehiKosor = New ClsTbHBedehiKosorData.infoTable
    _Info_TbHBedehiKosor._ID_TBPrs = _Nserial
    ' This search takes one argument fewer than the others, with no Nothing before the database
    ' type.
    GrdInfoBedehioKosor.DataSource = New ClsTbHBedehiKosorAccess()._Search(_Info_TbHBedehiKosor, ClsGlobal._TypeDataBase.None, "")

  End Sub




  Private Sub Frm580_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Call LoadData()
    Call _intialize()
  End Sub

  ''' <summary>
  ''' Splits the form width, minus 40 pixels, equally between two grids and places GrdinfoTwo 25
  ''' pixels to the right of GrdinfoThree. A width of 1040 gives each grid 500 pixels.
  ''' </summary>
  Private Sub FrmPrsBazneshastegi_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    GrdinfoTwo.Width = ((Me.Size.Width - 40) / 2)
    GrdinfoThree.Width = ((Me.Size.Width - 40) / 2)

    GrdinfoTwo.Location = New System.Drawing.Point(GrdinfoThree.Location.X + GrdinfoThree.Width + 25, GrdinfoTwo.Location.Y)
  End Sub

  Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
    Me.Close()
  End Sub

  Private Sub GrdInfoBedehioKosor_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GrdInfoBedehioKosor.DoubleClick
    ' Proceeds only when a current row exists and its ID_TbHBedehiKosor is neither DBNull nor
    ' Nothing.
    If IsDBNull(GrdInfoBedehioKosor.CurrentRow) = False And IsNothing(GrdInfoBedehioKosor.CurrentRow) = False Then


      If IsDBNull(GrdInfoBedehioKosor.CurrentRow.Cells("ID_TbHBedehiKosor").Value) = False And IsNothing(GrdInfoBedehioKosor.CurrentRow.Cells("ID_TbHBedehiKosor").Value) = False Then
        Dim _Info As New ClsTbHBedehiKosorView.infoTable
        _Info._ID_TbHBedehiKosor = GrdInfoBedehioKosor.CurrentRow.Cells("ID_TbHBedehiKosor").Value
        Dim _Class = New ClsTbHBedehiKosorAccess()
        ' Takes its data from the first row of the view result for the chosen id. Each field below
        ' is copied only when it is not DBNull, so the form's defaults remain for missing values.
        Dim _Table = _Class._SearchView(_Info, Nothing, Nothing, False)
        Dim _Found As Boolean = True
        Dim I As Integer = 0
        Dim _Frm = New FrmOKBedhiOKosor

        If IsDBNull(_Table.Rows(0).Item("Code")) = False Then
          _Frm.TxtCode.Text = _Table.Rows(0).Item("Code")
        End If

        If IsDBNull(_Table.Rows(0).Item("DtEjra")) = False Then
          _Frm.TxtDtEjra.Text = _Table.Rows(0).Item("DtEjra")
        End If
        If IsDBNull(_Table.Rows(0).Item("DtSodor")) = False Then
          _Frm.TxtDtSodor.Text = _Table.Rows(0).Item("DtSodor")
        End If
        If IsDBNull(_Table.Rows(0).Item("Family")) = False Then
          _Frm.TxtFamily.Text = _Table.Rows(0).Item("Family")
        End If

        If IsDBNull(_Table.Rows(0).Item("Madrak")) = False Then
          ' A numeric Madrak is turned into display text through ClsGlobal.GetString_Madrak_View.
          ' Any other value is shown as stored.
          If IsNumeric(_Table.Rows(0).Item("Madrak")) Then
            _Frm.TxtMadrak.Text = ClsGlobal.GetString_Madrak_View(CType(CInt(_Table.Rows(0).Item("Madrak")), ClsGlobal._Madrak_View))
          Else
            _Frm.TxtMadrak.Text = _Table.Rows(0).Item("Madrak")
          End If
        End If

        If IsDBNull(_Table.Rows(0).Item("Name")) = False Then
          _Frm.TxtName.Text = _Table.Rows(0).Item("Name")
        End If

        If IsDBNull(_Table.Rows(0).Item("NFather")) = False Then
          _Frm.TxtNFather.Text = _Table.Rows(0).Item("NFather")
        End If

        If IsDBNull(_Table.Rows(0).Item("Reshte_Madrak")) = False Then
          _Frm.TxtReshteh_Madrak.Text = _Table.Rows(0).Item("Reshte_Madrak")
        End If

        If IsDBNull(_Table.Rows(0).Item("SnHokm")) = False Then
          _Frm.TxtSnHokm.Text = _Table.Rows(0).Item("SnHokm")
        End If

        If IsDBNull(_Table.Rows(0).Item("ID_TbHBedehiKosor")) = False Then
          ' Passes the record id to the child form through its _Nserial field, just as this form
          ' receives its own.
          _Frm._Nserial = _Table.Rows(0).Item("ID_TbHBedehiKosor")
        End If

        If IsDBNull(_Table.Rows(0).Item("DtEjra")) = False Then
          _Frm.TxtDtEjra.Text = _Table.Rows(0).Item("DtEjra")
        End If

        If IsDBNull(_Table.Rows(0).Item("DtSodor")) = False Then
          _Frm.TxtDtSodor.Text = _Table.Rows(0).Item("DtSodor")
        End If

        If IsDBNull(_Table.Rows(0).Item("SnHokm")) = False Then
          _Frm.TxtSnHokm.Text = _Table.Rows(0).Item("SnHokm")
        End If

        If IsDBNull(_Table.Rows(0).Item("Goroh")) = False Then
          _Frm.NumGoroh.Value = CInt(_Table.Rows(0).Item("Goroh"))
        End If

        If IsDBNull(_Table.Rows(0).Item("Sahm_Mostakhdem")) = False Then
          _Frm.TxtSahm_Mostakhdem.Text = _Table.Rows(0).Item("Sahm_Mostakhdem")
        End If

        If IsDBNull(_Table.Rows(0).Item("Goroh")) = False Then
          _Frm.NumGoroh.Value = CInt(_Table.Rows(0).Item("Goroh"))
        End If

        If IsDBNull(_Table.Rows(0).Item("Mabna")) = False Then
          _Frm._Mabna = _Table.Rows(0).Item("Mabna")
        End If


        _Frm.WindowState = FormWindowState.Normal
        ' Sn and DtSodor come from the grid row rather than from the view table.
        If IsDBNull(GrdInfoBedehioKosor.CurrentRow.Cells("Sn_HBedehiKosor").Value) = False Then
          _Frm.TxtSn.Text = GrdInfoBedehioKosor.CurrentRow.Cells("Sn_HBedehiKosor").Value
        End If
        If IsDBNull(GrdInfoBedehioKosor.CurrentRow.Cells("DtSodor_HBedehiKosor").Value) = False Then
          _Frm.TxtDtSodor_BedehiOKosor.Text = GrdInfoBedehioKosor.CurrentRow.Cells("DtSodor_HBedehiKosor").Value
        End If
        ' Disables the grids and group, hides BtnOk and makes the two text boxes read-only, so the
        ' child form serves only for viewing. The cancel button is relabelled to close it.
        _Frm.GrdInfo.Enabled = False

        _Frm.GrdBedhi.Enabled = False
        _Frm.GrpHokm.Enabled = False
        _Frm.BtnOk.Visible = False
        _Frm.BtnCancel.Text = "بستن پنجره"

        _Frm.TxtDtSodor_BedehiOKosor.ReadOnly = True
        _Frm.TxtSn.ReadOnly = True

        ' ShowDialog blocks until the child closes. Dispose then releases it, since a form shown
        ' modally is not disposed when it closes.
        _Frm.ShowDialog()
        _Frm.Dispose()
      End If
    End If
  End Sub

End Class
