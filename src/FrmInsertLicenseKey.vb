''' <summary>
''' Collects licence and configuration parameters and turns each one into a ClsParameter.InfoTable
''' for the caller to save. These parameters are the region, database type, date limits, computer
''' name and IP, software version and caption, download addresses, and the names and posts of
''' several signatories. The public _NSerial fields hold the existing row id for each parameter and
''' start at -1. _Intialize binds the combo boxes and must run before the form is used, because Load
''' does not bind them. BtnOk runs _Validation, which flags each faulty control and lists the
''' problems in a FrmKhata grid, and closes the form with OK only when _Validation returns True.
''' After that, _Fill_Info can be called once per ClsGlobal.Parameter value to build each record
''' from the matching control.
''' </summary>
Public Class FrmInsertLicenseKey
    ''' <summary>
    ''' Row id of the stored region parameter. -1 means none is known, and then the Load handler
    ''' leaves CmbMantaghe editable. Any other value locks it.
    ''' </summary>
    Public _Nserial_Region As Long = -1
    ''' <summary>
    ''' Like the fields below it, this is the row id that _Fill_Info copies into _Id_TbPara for its
    ''' matching parameter. -1 is the default when the caller has assigned no id.
    ''' </summary>
    Public _Nserial_EndDateLicense As Long = -1
    Public _NSerial_Date_Max As Long = -1
    Public _NSerial_Date_Max_For_Edition As Long = -1
    Public _NSerial_Relation As Long = -1
    Public _NSerial_IP As Long = -1
    Public _NSerial_IS_Main As Long = -1
    Public _NSerial_MaxValue As Long = -1
    Public _NSerial_NameComputer As Long = -1
    Public _NSerial_TypeDataBase As Long = -1
    Public _NSerial_VersionSoftware As Long = -1
    Public _NSerial_AddressDownloadReportOne As Long = -1
    Public _NSerial_AddressDownloadSoftwareOne As Long = -1
    Public _NSerial_AddressDownloadReportTwo As Long = -1
    Public _NSerial_AddressDownloadSoftwareTwo As Long = -1
    Public _NSerial_DirectFromAddressDownload As Long = -1
    Public _NSerial_CaptionVersionSoftware As Long = -1
    Public _NSerial_Form580_NameOne As Long = -1
    Public _NSerial_Form580_FamilyOne As Long = -1
    Public _NSerial_Form580_PostOne As Long = -1
    Public _NSerial_Form580_NameTwo As Long = -1
    Public _NSerial_Form580_FamilyTwo As Long = -1
    Public _NSerial_Form580_PostTwo As Long = -1
    Public _NSerial_NameMisarel As Long = -1
    Public _NSerial_FamilyMisarel As Long = -1
    Public _NSerial_PostMisarel As Long = -1
    Public _NSerial_NameRiasat As Long = -1
    Public _NSerial_FamilyRiasat As Long = -1
    Public _NSerial_PostRiasat As Long = -1
    Public _Mantaghe As Long = -1
    ''' <summary>
    ''' Fills the three combo boxes. Each region combo gets its own ClsDomain instance, so their
    ''' positions are not tied through a shared binding. CmbRegion is read-only and follows
    ''' CmbMantaghe only through the SelectedValueChanged handler.
    ''' </summary>
    Public Sub _Intialize()
        CmbMantaghe.DataSource = New ClsDomain(ClsGlobal._Enum._Manategh, False)
        CmbMantaghe.ValueMember = "Id_Domain"
        CmbMantaghe.DisplayMember = "Name_Domain"
        CmbRegion.DataSource = New ClsDomain(ClsGlobal._Enum._Manategh, False)
        CmbRegion.ValueMember = "Id_Domain"
        CmbRegion.DisplayMember = "Name_Domain"
        CmbRegion.ReadOnly = True
        ' The database-type list is built in memory. Its columns are added without a type, so they
        ' are String columns, and SelectedValue returns the id as text, such as "11", "1" or "2".
        ' _Fill_Info stores that text unchanged.
        Dim _Tb As New DataTable("TbTypeDataBase")
        _Tb.Columns.Add("Id_Domain")
        _Tb.Columns.Add("Name_Domain")
        Dim _Row As DataRow
        _Row = _Tb.NewRow
        _Row("Id_Domain") = 11
        _Row("Name_Domain") = "نامحدود تک رایانه"
        _Tb.Rows.Add(_Row)
        _Row = _Tb.NewRow
        _Row("Id_Domain") = 1
        _Row("Name_Domain") = "نامحدود چند رایانه ای"
        _Tb.Rows.Add(_Row)
        _Row = _Tb.NewRow
        _Row("Id_Domain") = 2
        _Row("Name_Domain") = "محدود تک رایانه"
        _Tb.Rows.Add(_Row)

        ' The data source is set before ValueMember and DisplayMember, so the combo picks up both
        ' member names from a table that already has rows.
        CmbTypeDataBase.DataSource = _Tb
        CmbTypeDataBase.ValueMember = "Id_Domain"
        CmbTypeDataBase.DisplayMember = "Name_Domain"

    End Sub
    ''' <summary>
    ''' Builds one parameter record. The type, user, relation and region fields are filled the same
    ''' way for every kind. The Select Case then chooses which serial field becomes _Id_TbPara and
    ''' which control supplies _Value_TbPara. A Parameter value with no Case here gets only the
    ''' common fields.
    ''' </summary>
    Public Function _Fill_Info(ByVal _Var_Parameter As ClsGlobal.Parameter) As ClsParameter.InfoTable
        Dim _Table As New ClsParameter.InfoTable
        _Table._Type_TbPara = _Var_Parameter
        _Table._Id_TbUser = ClsGlobal._CurrentUser
        ' The relation comes from NumRelation for every parameter, not just one, so all records
        ' built in one session share the same relation text.
        _Table._Relation_TbPara = CStr(NumRelation.Value)
        _Table._Update_Relation_TbPara = ClsGlobal._Updated._Yes
        ' When no region is selected, the record carries -1 as its region id instead of failing on
        ' CLng of Nothing.
        If Not IsNothing(CmbMantaghe.SelectedValue) Then
            _Table._Id_TbMantaghe = CLng(CmbMantaghe.SelectedValue)
        Else
            _Table._Id_TbMantaghe = -1
        End If
        Select Case _Var_Parameter
            Case ClsGlobal.Parameter._CurrentMantaghe
                _Table._Id_TbPara = _Nserial_Region
                ' The region value is the combo's Id_Domain converted to text, the same id that
                ' sets _Id_TbMantaghe above.
                _Table._Value_TbPara = CStr(CmbMantaghe.SelectedValue)
            Case ClsGlobal.Parameter._TypeDataBase
                _Table._Id_TbPara = _NSerial_TypeDataBase
                _Table._Value_TbPara = CStr(CmbTypeDataBase.SelectedValue)
            Case ClsGlobal.Parameter._IS_Main
                _Table._Id_TbPara = _NSerial_IS_Main
                ' Numeric up-down values are stored as their text form. For example, a value of 1
                ' becomes "1".
                _Table._Value_TbPara = CStr(NumIS_Main.Value)
            Case ClsGlobal.Parameter._MaxValue_For_Sodor_Form
                _Table._Id_TbPara = _NSerial_MaxValue
                _Table._Value_TbPara = CStr(NumMaxValue.Value)
            Case ClsGlobal.Parameter._Date_Max
                _Table._Id_TbPara = _NSerial_Date_Max
                ' Date fields pass their raw text. _Validation has already required it to be blank
                ' or exactly eight numeric characters.
                _Table._Value_TbPara = TxtDate_Max.Text
            Case ClsGlobal.Parameter._Date_Max_For_Edition
                _Table._Id_TbPara = _NSerial_Date_Max_For_Edition
                _Table._Value_TbPara = TxtDate_Max_For_Edition.Text
            Case ClsGlobal.Parameter._EndDateLicense
                _Table._Id_TbPara = _Nserial_EndDateLicense
                _Table._Value_TbPara = TxtEndDateLicense.Text
            Case ClsGlobal.Parameter._Computer_IP
                _Table._Id_TbPara = _NSerial_IP
                _Table._Value_TbPara = TxtIP.Text
            Case ClsGlobal.Parameter._Form580_NameOne
                _Table._Id_TbPara = _NSerial_Form580_NameOne
                _Table._Value_TbPara = TxtNameOne.Text
            Case ClsGlobal.Parameter._Form580_FamilyOne
                _Table._Id_TbPara = _NSerial_Form580_FamilyOne
                _Table._Value_TbPara = TxtFamilyOne.Text
            Case ClsGlobal.Parameter._Form580_PostOne
                _Table._Id_TbPara = _NSerial_Form580_PostOne
                _Table._Value_TbPara = TxtPostOne.Text
            Case ClsGlobal.Parameter._Form580_NameTwo
                _Table._Id_TbPara = _NSerial_Form580_NameTwo
                _Table._Value_TbPara = TxtNameTwo.Text
            Case ClsGlobal.Parameter._Form580_FamilyTwo
                _Table._Id_TbPara = _NSerial_Form580_FamilyTwo
                _Table._Value_TbPara = TxtFamilyTwo.Text
            Case ClsGlobal.Parameter._Form580_PostTwo
                _Table._Id_TbPara = _NSerial_Form580_PostTwo
                _Table._Value_TbPara = TxtPostTwo.Text
            Case ClsGlobal.Parameter._NameMisarel
                _Table._Id_TbPara = _NSerial_NameMisarel
                _Table._Value_TbPara = TxtNameMisarel.Text
            Case ClsGlobal.Parameter._FamilyMisarel
                _Table._Id_TbPara = _NSerial_FamilyMisarel
                _Table._Value_TbPara = TxtFamilyMisarel.Text
            Case ClsGlobal.Parameter._PostMisarel
                _Table._Id_TbPara = _NSerial_PostMisarel
                _Table._Value_TbPara = TxtPostMisarel.Text
            Case ClsGlobal.Parameter._NameRiasat
                _Table._Id_TbPara = _NSerial_NameRiasat
                _Table._Value_TbPara = TxtNameRiasat.Text
            Case ClsGlobal.Parameter._FamilyRiasat
                _Table._Id_TbPara = _NSerial_FamilyRiasat
                _Table._Value_TbPara = TxtFamilyRiasat.Text
            Case ClsGlobal.Parameter._PostRiasat
                _Table._Id_TbPara = _NSerial_PostRiasat
                _Table._Value_TbPara = TxtPostRiasat.Text
            Case ClsGlobal.Parameter._ComputerName
                _Table._Id_TbPara = _NSerial_NameComputer
                _Table._Value_TbPara = TxtNameComputer.Text
            Case ClsGlobal.Parameter._SoftVersion
                _Table._Id_TbPara = _NSerial_VersionSoftware
                _Table._Value_TbPara = TxtVersionSoftware.Text
            Case ClsGlobal.Parameter._AddressDownloadReportOne
                _Table._Id_TbPara = _NSerial_AddressDownloadReportOne
                _Table._Value_TbPara = TxtAddressDownloadReportOne.Text
            Case ClsGlobal.Parameter._AddressDownloadSoftwareOne
                _Table._Id_TbPara = _NSerial_AddressDownloadSoftwareOne
                _Table._Value_TbPara = TxtAddressDownloadSoftwareOne.Text
            Case ClsGlobal.Parameter._AddressDownloadReportTwo
                _Table._Id_TbPara = _NSerial_AddressDownloadReportTwo
                _Table._Value_TbPara = TxtAddressDownloadReportTwo.Text
            Case ClsGlobal.Parameter._AddressDownloadSoftwareTwo
                _Table._Id_TbPara = _NSerial_AddressDownloadSoftwareTwo
                _Table._Value_TbPara = TxtAddressDownloadSoftwareTwo.Text
            Case ClsGlobal.Parameter._DirectFromAddressDownload
                _Table._Id_TbPara = _NSerial_DirectFromAddressDownload
                ' The radio button state is stored as the Boolean text "True" or "False".
                _Table._Value_TbPara = CStr(RdoIsDirectFromAddressDownload.Checked)
            Case ClsGlobal.Parameter._CaptionVersionSoftware
                _Table._Id_TbPara = _NSerial_CaptionVersionSoftware
                _Table._Value_TbPara = TxtCaptionVersionSoftware.Text
        End Select
        ' The value is marked as updated after the Select Case, so even a kind with no Case is
        ' marked updated.
        _Table._Update_Value_TbPara = ClsGlobal._Updated._Yes
        Return _Table
    End Function
    ''' <summary>
    ''' Runs every check instead of stopping at the first failure. Each failure adds a row to _Error
    ''' with Type 2 and sets an error on its control through Err. Returns True when there are no
    ''' rows. When there are rows, it shows them in FrmKhata and returns True unless that dialog
    ''' closes with Cancel.
    ''' </summary>
    Public Function _Validation() As Boolean
        _Validation = True
        Dim _Row As DataRow
        Dim _Error As New DataTable("tb'error")
        _Error.Columns.Add("Field")
        _Error.Columns.Add("Msg")
        _Error.Columns.Add("Type")
        Dim _Str As String = String.Empty
        ' The three branches test the region combo for Nothing, DBNull and no selected index.
        ' Because they are ElseIf branches, an empty region is reported only once even if several
        ' conditions hold.
        If IsNothing(CmbMantaghe.SelectedValue) Then
            _Row = _Error.NewRow
            _Row("Field") = "منطقه"
            _Row("Msg") = "مقدار منطقه را وارد نمایید"
            Me.Err.SetError(CmbMantaghe, CStr(_Row("Msg")))
            _Row("Type") = 2
            _Error.Rows.Add(_Row)
            _Validation = False
        ElseIf IsDBNull(CmbMantaghe.SelectedValue) Then
            _Row = _Error.NewRow
            _Row("Field") = "منطقه"
            _Row("Msg") = "مقدار منطقه را وارد نمایید"
            Me.Err.SetError(CmbMantaghe, CStr(_Row("Msg")))
            _Row("Type") = 2
            _Error.Rows.Add(_Row)
            _Validation = False
        ElseIf CmbMantaghe.SelectedIndex = -1 Then
            _Row = _Error.NewRow
            _Row("Field") = "منطقه"
            _Row("Msg") = "مقدار منطقه را وارد نمایید"
            Me.Err.SetError(CmbMantaghe, CStr(_Row("Msg")))
            _Row("Type") = 2
            _Error.Rows.Add(_Row)
            _Validation = False
        End If
        '------------------------------------------------------------------
        If IsNothing(CmbTypeDataBase.SelectedValue) Then
            _Row = _Error.NewRow
            _Row("Field") = "نوع بانک اطلاعاتی"
            _Row("Msg") = "مقدار نوع بانک اطلاعاتی را وارد نمایید"
            Me.Err.SetError(CmbTypeDataBase, CStr(_Row("Msg")))
            _Row("Type") = 2
            _Error.Rows.Add(_Row)
            _Validation = False
        ElseIf IsDBNull(CmbTypeDataBase.SelectedValue) Then
            _Row = _Error.NewRow
            _Row("Field") = "نوع بانک اطلاعاتی"
            _Row("Msg") = "مقدار نوع بانک اطلاعاتی را وارد نمایید"
            Me.Err.SetError(CmbTypeDataBase, CStr(_Row("Msg")))
            _Row("Type") = 2
            _Error.Rows.Add(_Row)
            _Validation = False
        ElseIf CmbTypeDataBase.SelectedIndex = -1 Then
            _Row = _Error.NewRow
            _Row("Field") = "نوع بانک اطلاعاتی"
            _Row("Msg") = "مقدار نوع بانک اطلاعاتی را وارد نمایید"
            Me.Err.SetError(CmbTypeDataBase, CStr(_Row("Msg")))
            _Row("Type") = 2
            _Error.Rows.Add(_Row)
            _Validation = False
        End If
        '------------------------------------------------------------------'
        If TxtDate_Max.Text.Trim <> String.Empty Then
            ' Length is measured on the untrimmed text. For example, "12345678" passes, "1234567"
            ' fails with the length message, and "1234567a" passes the length check but fails
            ' IsNumeric.
            If TxtDate_Max.Text.Length <> 8 Then
                _Row = _Error.NewRow
                _Row("Field") = LblDate_Max.Text.Replace(":", "")
                _Row("Msg") = "مقدار باید دارای 8 کاراکتر باشد"
                _Row("Type") = 2
                Me.Err.SetError(TxtDate_Max, "مقدار باید دارای 8 کاراکتر باشد")
                _Error.Rows.Add(_Row)
                _Validation = False
            ElseIf Not IsNumeric(TxtDate_Max.Text) Then
                _Row = _Error.NewRow
                _Row("Field") = LblDate_Max.Text.Replace(":", "")
                _Row("Msg") = "مقدار نامعتبر می باشد"
                _Row("Type") = 2
                Me.Err.SetError(TxtDate_Max, "مقدار نامعتبر می باشد")
                _Error.Rows.Add(_Row)
                _Validation = False
            End If
        End If
        '------------------------------------------------------------------'
        If TxtDate_Max_For_Edition.Text.Trim <> String.Empty Then
            If TxtDate_Max_For_Edition.Text.Length <> 8 Then
                _Row = _Error.NewRow
                _Row("Field") = LblDate_Max_For_Edition.Text.Replace(":", "")
                _Row("Msg") = "مقدار باید دارای 8 کاراکتر باشد"
                _Row("Type") = 2
                Me.Err.SetError(TxtDate_Max_For_Edition, "مقدار باید دارای 8 کاراکتر باشد")
                _Error.Rows.Add(_Row)
                _Validation = False
            ElseIf Not IsNumeric(TxtDate_Max_For_Edition.Text) Then
                _Row = _Error.NewRow
                _Row("Field") = LblDate_Max_For_Edition.Text.Replace(":", "")
                _Row("Msg") = "مقدار نامعتبر می باشد"
                _Row("Type") = 2
                Me.Err.SetError(TxtDate_Max_For_Edition, "مقدار نامعتبر می باشد")
                _Error.Rows.Add(_Row)
                _Validation = False
            End If
        End If
        '------------------------------------------------------------------'
        If TxtEndDateLicense.Text.Trim <> String.Empty Then
            If TxtEndDateLicense.Text.Length <> 8 Then
                _Row = _Error.NewRow
                _Row("Field") = LblEndDateLicense.Text.Replace(":", "")
                _Row("Msg") = "مقدار باید دارای 8 کاراکتر باشد"
                _Row("Type") = 2
                Me.Err.SetError(TxtEndDateLicense, "مقدار باید دارای 8 کاراکتر باشد")
                _Error.Rows.Add(_Row)
                _Validation = False
            ElseIf Not IsNumeric(TxtEndDateLicense.Text) Then
                _Row = _Error.NewRow
                _Row("Field") = LblEndDateLicense.Text.Replace(":", "")
                _Row("Msg") = "مقدار نامعتبر می باشد"
                _Row("Type") = 2
                Me.Err.SetError(TxtEndDateLicense, "مقدار نامعتبر می باشد")
                _Error.Rows.Add(_Row)
                _Validation = False
            End If
        End If
        '------------------------------------------------------------------
        If TxtVersionSoftware.Text = String.Empty Then
            _Row = _Error.NewRow
            _Row("Field") = "نگارش فعال"
            _Row("Msg") = "مقدار نگارش فعال را وارد نمایید"
            Me.Err.SetError(TxtVersionSoftware, CStr(_Row("Msg")))
            _Row("Type") = 2
            _Error.Rows.Add(_Row)
            _Validation = False
        End If
        '------------------------------------------------------------------
        Dim _Frm As New FrmKhata
        _Frm.Grdinfo.RootTable.Columns("Code").Visible = False
        _Frm.Grdinfo.RootTable.Columns("Name").Visible = False
        _Frm.Grdinfo.RootTable.Columns("Family").Visible = False
        _Frm.Grdinfo.RootTable.Columns("CMeli").Visible = False
        If _Error.Rows.Count > 0 Then
            Dim _view As New DataView
            _view.Table = _Error
            ' Counts only Type 2 rows. Every row added above uses Type 2, so this count equals the
            ' row count. That means BtnContinue is always hidden and the second, longer title is
            ' always chosen here.
            _view.RowFilter = "Type=" & CStr(2)
            _Frm.BtnContinue.Visible = (_view.Count = 0)
            _Frm.Text = CStr(IIf(_view.Count = 0, "نمایش هشدارها", "نمایش هشدارها و خطاها"))
            _Frm.Grdinfo.DataSource = _Error
            ' The grid layout is rebuilt as a single three-column set of Field, Msg and Type, with
            ' Msg much wider so the full message is visible.
            _Frm.Grdinfo.RootTable.ColumnSets(0).Clear()
            _Frm.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 3
            _Frm.Grdinfo.RootTable.ColumnSets(0).Add(_Frm.Grdinfo.RootTable.Columns("Field"), 0, 0)
            _Frm.Grdinfo.RootTable.ColumnSets(0).Add(_Frm.Grdinfo.RootTable.Columns("Msg"), 0, 1)
            _Frm.Grdinfo.RootTable.ColumnSets(0).Add(_Frm.Grdinfo.RootTable.Columns("Type"), 0, 2)
            _Frm.Grdinfo.RootTable.Columns("Field").RowSpan = 2
            _Frm.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
            _Frm.Grdinfo.RootTable.Columns("Type").RowSpan = 2
            _Frm.Grdinfo.RootTable.Columns("Msg").Width = 1000
            _Frm.Grdinfo.RootTable.Columns("Type").Width = 200
            _Frm.Grdinfo.RootTable.Columns("Field").Width = 200
            ' Any dialog result other than Cancel makes _Validation return True.
            If _Frm.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                Return True
            Else
                Return False
            End If
        Else
            ' This branch is reached only when _Error has no rows, so it always returns True.
            Return _Error.Rows.Count = 0
        End If
    End Function

    ''' <summary>
    ''' A failed validation sets DialogResult to Retry. On a modal form this ends ShowDialog with
    ''' Retry, so a caller can tell a rejected entry from OK.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        End If
    End Sub
    ''' <summary>
    ''' Set in Load. Until then, selection changes caused by binding in _Intialize do not copy into
    ''' CmbRegion.
    ''' </summary>
    Private _Form_Loaded As Boolean = False

    Private Sub FrmInsertLicenseKey_For_Site_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The region can be changed only when no region serial has been assigned (-1). Otherwise
        ' the stored region is kept fixed.
        CmbMantaghe.ReadOnly = Not (_Nserial_Region = -1)
        _Form_Loaded = True
    End Sub

    Private Sub CmbMantaghe_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMantaghe.SelectedValueChanged
        ' After load, each new region choice is mirrored into the read-only CmbRegion. A Nothing
        ' value is not copied, so CmbRegion keeps its last region when CmbMantaghe is cleared.
        If _Form_Loaded And Not IsNothing(CmbMantaghe.SelectedValue) Then
            CmbRegion.SelectedValue = CmbMantaghe.SelectedValue
        End If
    End Sub

    Private Sub TxtNameComputer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNameComputer.KeyPress
        ' Upper-cases each typed character of the computer name. Only keystrokes pass through
        ' KeyPress, so pasted text keeps its case.
        e.KeyChar = CChar(e.KeyChar.ToString.ToUpper)
    End Sub
End Class
