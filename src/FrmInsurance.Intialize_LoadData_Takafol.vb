' Prepares the insurance form's lookup lists and loads the dependent rows for the person whose id
' is held in _Nserial_ID_TbPrs. _Intialize binds the combos and the grid's value lists from
' ClsDomain tables. _LoadData_Takafol reads the combos that _Intialize fills and acts only when
' gender and marital status are both selected. When the person has no stored rows, it takes rows
' from TakafolsAccess (only when _IsConnectPajohesh is set) or else from the temp table. It
' filters those rows, writes them through ClsTbTakafolAccess and rebinds GrdinfoTakafol, and
' _Prepare_TbTakafol runs the same two-source lookup.
Imports misarel.ClsGlobal
Imports System

Partial Public Class FrmInsurance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up rows for the code in TxtCode, first through TakafolsAccess when _IsConnectPajohesh
    ''' is set and then through the temp-table view, but returns a new ClsTbTakafolData rather than
    ''' the rows it found.
    ''' </summary>
    Function _Prepare_TbTakafol() As ClsTbTakafolData
        Dim _TakafolsData = New TakafolsData
        If _TakafolsData.Rows.Count = 0 And _IsConnectPajohesh Then
            Dim _info = New TakafolsData.InfoTable
            _info._EmpID = TxtCode.Text
            Dim _Acc = New TakafolsAccess
            _TakafolsData = _Acc.Search_TakafolsData(_info)
        End If
        '-----------------------------
        If _TakafolsData.Rows.Count = 0 Then
            Dim _info = New ClsTbTempTakafolData.InfoTable
            _info._CodePrs_TbTempTakafol = TxtCode.Text
            Dim _Ac = New ClsTbTempTakafolAccess
            ' The source argument is _TypeDataBase.None when the current database is Network or
            ' Local_SqlExperss, and FromTemp for any other value.
            _TakafolsData = _Ac._SearchView(_info, IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp))
        End If

        For Each R As DataRow In _TakafolsData.Rows
            If Not IsDBNull(R("DeadAlive")) Then
                If R("DeadAlive") = 1 Then
                End If
            End If

        Next

        Return New ClsTbTakafolData
    End Function
    ''' <summary>
    ''' Binds each combo and grid column to a ClsDomain table, using Id_Domain as the stored value
    ''' and Name_Domain as the shown text, so saved ids display as names.
    ''' </summary>
    Sub _Intialize()

        CmbIsar.DataSource = New ClsDomain(_Enum._Isargari)
        CmbIsar.ValueMember = "Id_Domain"
        CmbIsar.DisplayMember = "Name_Domain"

        CmbJensiat.DataSource = New ClsDomain(_Enum._Jensiat)
        CmbJensiat.ValueMember = "Id_Domain"
        CmbJensiat.DisplayMember = "Name_Domain"

        ' Adds 22 fixed entries whose value is the loop index, so entry 3 shows the label followed
        ' by 3 and carries value 3.
        For _i As Integer = 1 To 22
            CmbRegionShahrdari_TbPrs.Items.Add(" منطقه " & _i, _i)
        Next
        CmbStatus_Taahol.DataSource = New ClsDomain(_Enum._Taahol)
        CmbStatus_Taahol.ValueMember = "Id_Domain"
        CmbStatus_Taahol.DisplayMember = "Name_Domain"

        CmbStatusWife.DataSource = New ClsDomain(_Enum._Status_Wife)
        CmbStatusWife.ValueMember = "Id_Domain"
        CmbStatusWife.DisplayMember = "Name_Domain"
        ' These value lists turn the numeric ids stored in the dependent rows into names inside
        ' the grid.
        GrdinfoTakafol.RootTable.Columns("Nesbat_TbTakafol").ValueList.PopulateValueList(New ClsDomain(_Enum._Nesbat).DefaultView, "Id_Domain", "Name_Domain")
        GrdinfoTakafol.RootTable.Columns("Jensiat_TbTakafol").ValueList.PopulateValueList(New ClsDomain(_Enum._Jensiat).DefaultView, "Id_Domain", "Name_Domain")
        GrdinfoTakafol.RootTable.Columns("Status_Taahol_TbTakafol").ValueList.PopulateValueList(New ClsDomain(_Enum._Taahol).DefaultView, "Id_Domain", "Name_Domain")
        GrdinfoTakafol.RootTable.Columns("OccupationState_TbTakafol").ValueList.PopulateValueList(New ClsDomain(_Enum._OccupationState).DefaultView, "Id_Domain", "Name_Domain")

        ' In demo mode the OK button stays disabled.
        If _Type_Faraiand = _Faraiand.Demo Then
            BtnOK.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' With _Reset set, deletes the person's stored dependents and skips both outside lookups, so
    ''' only the rows in the fresh TakafolsData are processed.
    ''' </summary>
    Sub _LoadData_Takafol(Optional ByVal _Reset As Boolean = False)

        Dim _InfoPrs As New ClsPrs.InfoTable
        _InfoPrs._Isar = IIf(IsNothing(CmbIsar.SelectedValue), 0, CmbIsar.SelectedValue)
        _InfoPrs._Jensiat = IIf(IsNothing(CmbJensiat.SelectedValue), 0, CmbJensiat.SelectedValue)
        _InfoPrs._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
        _InfoPrs._Status_Taahol = CmbStatus_Taahol.SelectedValue
        _InfoPrs._StatusWife_TbPrs = IIf(IsNothing(CmbStatusWife.SelectedValue), 0, CmbStatusWife.SelectedValue)
        _InfoPrs._Code = TxtCode.Text
        _InfoPrs._Adress = TxtAddress.Text
        _InfoPrs._CMeli = TxtCMeli.Text
        _InfoPrs._Cshobe = TxtCshobe.Text
        _InfoPrs._Family = TxtFamily.Text
        _InfoPrs._kPosti = TxtkPosti.Text
        _InfoPrs._Mob = TxtMob.Text
        _InfoPrs._Name = TxtName.Text
        _InfoPrs._Nshobe = TxtNshobe.Text
        _InfoPrs._ShHesab = TxtShHesab.Text
        _InfoPrs._SnDaftarKol = TxtSnDaftarKol.Text
        _InfoPrs._Tel = TxtTel.Text
        _InfoPrs._InsuranceOmr_TbPrs = CkbInsuranceOmr_TbPrs.Checked
        _InfoPrs._Dt_Ejra = _Dt_Ejra
        _InfoPrs._DtBorn = txtDtBorn.Text
        _InfoPrs._NFather = TxtNFather.Text
        ' _Nserial_ID_TbPrs holds -1 when no person is loaded, so -1 maps to 0 and any other id
        ' passes through.
        _InfoPrs._ID_TbPrs = IIf(_Nserial_ID_TbPrs <> -1, _Nserial_ID_TbPrs, 0)

        ' Without both selections the whole load is skipped, but the button state below is still
        ' updated.
        If CmbJensiat.SelectedIndex <> -1 And CmbStatus_Taahol.SelectedIndex <> -1 Then


            Dim _info As ClsTbTakafolData.InfoTable = New ClsTbTakafolData.InfoTable
            _info._selection = _Selection_Log._No_Logged
            _info._Id_TbPrs = _Nserial_ID_TbPrs
            ' This query runs before any reset delete, so on a reset its count reflects the rows
            ' that are about to be removed.
            Dim _TbTakafol = (New ClsTbTakafolAccess)._Search(_info)


            If _Reset = True Then
                Dim _ClsTbTakafolAccess As ClsTbTakafolAccess = New ClsTbTakafolAccess
                _ClsTbTakafolAccess._Delete_Prs(_Nserial_ID_TbPrs)

            End If
            Dim _ClsData As New TakafolsData
            Dim _Info_Takafol As New TakafolsData.InfoTable
            ' The outside source is used only when nothing is stored for this person and no reset
            ' was asked for.
            If _TbTakafol.Rows.Count = 0 And _IsConnectPajohesh = True And _Reset = False Then
                _Info_Takafol._EmpID = TxtCode.Text
                _ClsData = New TakafolsAccess().Search_TakafolsData(_Info_Takafol)
            End If
            '--Takafaols
            If _TbTakafol.Rows.Count = 0 And _Reset = False And _ClsData.Rows.Count = 0 Then
                Dim _Info1 As New ClsTbTempTakafolData.InfoTable
                _Info1._CodePrs_TbTempTakafol = TxtCode.Text
                _ClsData = New ClsTbTempTakafolAccess()._SearchView(_Info1, IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp))
            End If
            ' Adds Caption when the source lacks it, so rows with missing status can be marked
            ' below without a column error.
            If IsNothing(_ClsData.Columns("Caption")) Then
                _ClsData.Columns.Add("Caption")
            End If

            Dim _Count As Integer = 0
            For Each R As DataRow In _ClsData.Rows
                ' Rows with DeadAlive or Lawful null are marked invalid, and rows where both are
                ' present but either is false are skipped without a mark.
                If Not IsDBNull(R("DeadAlive")) And Not IsDBNull(R("Lawful")) Then
                    If R("DeadAlive") = True And R("Lawful") = True Then
                        _info = New ClsTbTakafolData.InfoTable
                        If Not IsDBNull(R("NationalCode")) Then _info._Code_TbTakafol = R("NationalCode")
                        If Not IsDBNull(R("BirthDate")) Then
                            ' An eight-character value such as YYYYMMDD is cut at positions 0–4,
                            ' 4–6 and 6–8 and joined with "/".
                            If Validate_Date(R("BirthDate")) = ValidationResult.Valid Then _info._DtBorn_TbTakafol = R("BirthDate").ToString.Substring(0, 4) & "/" &
                                R("BirthDate").ToString.Substring(4, 2) & "/" &
                                 R("BirthDate").ToString.Substring(6, 2)
                        End If
                        If Not IsDBNull(R("LastName")) Then _info._Family_TbTakafol = R("LastName")
                        If Not IsDBNull(R("Gender")) Then _info._Jensiat_TbTakafol = R("Gender")
                        If Not IsDBNull(R("Name")) Then _info._Name_TbTakafol = R("Name")
                        If Not IsDBNull(R("RelationShip")) Then _info._Nesbat_TbTakafol = R("RelationShip")
                        If Not IsDBNull(R("FatherName")) Then _info._NFather_TbTakafol = R("FatherName")
                        ' Any eight-character birth date is rewritten here with _Dt_Seplator,
                        ' replacing the "/" form set above.
                        If Not IsDBNull(R("BirthDate")) Then
                            If CStr(R("BirthDate")).Length = 8 Then
                                _info._DtBorn_TbTakafol = CStr(R("BirthDate")).Substring(0, 4) & _Dt_Seplator & CStr(R("BirthDate")).Substring(4, 2) & _Dt_Seplator & CStr(R("BirthDate")).Substring(6, 2)
                            End If
                        End If
                        ' An OccupationState of 0 or null is stored as 5, and any other value is
                        ' copied as is.
                        If Not IsDBNull(R("OccupationState")) Then
                            If R("OccupationState") = 0 Then
                                _info._OccupationState_TbTakafol = 5
                            Else
                                _info._OccupationState_TbTakafol = R("OccupationState")
                            End If
                        Else
                            _info._OccupationState_TbTakafol = 5

                        End If

                        If Not IsDBNull(R("MarriageStatus")) Then _info._Status_Taahol_TbTakafol = R("MarriageStatus")
                        ' Each saved row is stamped with the current date, the current user and
                        ' the owning person id.
                        _info._DateModified_TbTakafol = _CurrentDate
                        _info._ID_TbUser = _CurrentUser
                        _info._Id_TbPrs = _Nserial_ID_TbPrs

                        ' For a person whose gender is Zan and whose status is not Motakafel, rows
                        ' with relationship 2 are left unsaved.
                        If CmbJensiat.SelectedValue = _Jensiat.Zan And CmbStatus_Taahol.SelectedValue <> _Taahol.Motakafel _
                        And _info._Nesbat_TbTakafol = 2 Then
                        Else
                            ' A nonzero row id means an update, otherwise an insert; _Count counts
                            ' successful writes, and an insert that returns -1 is not counted.
                            If _info._ID_TbTakafol <> 0 Then
                                If (New ClsTbTakafolAccess)._Update(_info) Then _Count += 1
                            Else
                                If (New ClsTbTakafolAccess)._Insert(_info) <> -1 Then _Count += 1
                            End If
                        End If
                    End If
                Else
                    R("Caption") = "نامعتبر"
                End If
            Next

            ' Re-reads the stored rows after the writes so the grid shows what is now in the
            ' table, not the source rows.
            _info = New ClsTbTakafolData.InfoTable
            _info._selection = _Selection_Log._No_Logged
            _info._Id_TbPrs = _Nserial_ID_TbPrs
            GrdinfoTakafol.DataSource = (New ClsTbTakafolAccess)._Search(_info)
        End If
        ' Edit and delete are enabled only while the grid holds at least one record.
        If GrdinfoTakafol.RecordCount = 0 Then
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Else
            BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
            BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End If
    End Sub
End Class
