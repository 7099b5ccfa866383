' Sets up and fills a Janus grid for the mode held in _Type_Data_Proccess, then rebuilds its
' filter from the filter row. On Load, _Intialize stores the database kind in _var_DataBase and
' sets the form title. In the fallback mode it also prepares the coding combo and calls _LoadData
' itself. It then fills the lookup lists of the region and type columns. _LoadData derives both
' the grid layout and the data source from the same mode, reading file-backed data from _Path,
' which _Validation_File checks before file work.
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

#Region "Methods"
    ''' <summary>
    ''' Each branch calls _Intialize_Grdinfo before assigning DataSource, so the column layout is in
    ''' place for the rows. _From_File is consulted only when the mode is none of Key, License or
    ''' MainDataBaseLocal.
    ''' </summary>
    Public Sub _LoadData(Optional ByVal _From_File As Boolean = False)


        ' One InfoTable carrying only the ParameterLicenseKey selection is shared by the four
        ' branches that call _Search_View_License.
        Dim objInfo As New ClsParameter.InfoTable()
        objInfo._Selection = ClsParameter._Selection.ParameterLicenseKey

        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._Key Then
            _Intialize_Grdinfo(ClsGlobal._TypeData_Proccess._Key)
            grdinfo.DataSource = New ClsParameterAccess()._Search_View_License(objInfo, ClsGlobal._TypeDataBase.Key, _Path, ClsGlobal._Type_File_Recieve_From_Site._License)


        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            _Intialize_Grdinfo(ClsGlobal._TypeData_Proccess._License)
            ' License mode passes _License_Modiran as the file kind, while the _From_File branch
            ' uses the same database kind with _License.
            grdinfo.DataSource = New ClsParameterAccess()._Search_View_License(objInfo, ClsGlobal._TypeDataBase.License, _Path, ClsGlobal._Type_File_Recieve_From_Site._License_Modiran)


        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._MainDataBaseLocal Then
            _Intialize_Grdinfo(ClsGlobal._TypeData_Proccess._MainDataBaseLocal)
            grdinfo.DataSource = New ClsParameterAccess()._Search_View_License(objInfo, ClsGlobal._TypeDataBase.Local, _Path, ClsGlobal._Type_File_Recieve_From_Site._License)


        ElseIf _From_File = True Then
            _Intialize_Grdinfo(ClsGlobal._TypeData_Proccess._License)
            grdinfo.DataSource = New ClsParameterAccess()._Search_View_License(objInfo, ClsGlobal._TypeDataBase.License, _Path, ClsGlobal._Type_File_Recieve_From_Site._License)

        Else

            ' The fallback ignores _Path and queries the encrypt/decrypt table with a fresh
            ' InfoTable, database kind None and an empty string.
            _Intialize_Grdinfo(ClsGlobal._TypeData_Proccess._License_For_Site)
            grdinfo.DataSource = New ClsTbEncryptDecryptAccess().Search_ClsTbEncryptDecryptData(New ClsTbEncryptDecryptData.InfoTable(), ClsGlobal._TypeDataBase.None, "")

        End If
    End Sub
    ''' <summary>
    ''' Runs from the form's Load handler. Only the fallback branch loads data here. The Key,
    ''' License and MainDataBaseLocal branches just set state, docking and title.
    ''' </summary>
    Public Sub _Intialize()
        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            _var_DataBase = ClsGlobal._TypeDataBase.License
            Me.grdinfo.Dock = DockStyle.Fill
            Me.Text = "تکمیل اطلاعات لیسانس"
            ' Only License mode renames this column's caption.
            grdinfo.RootTable.Columns("Id_TbMantaghe").Caption = "منطقه"

        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._Key Then
            _var_DataBase = ClsGlobal._TypeDataBase.Key
            Me.grdinfo.Dock = DockStyle.Fill
            Me.Text = "تکمیل اطلاعات کی منطقه"
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._MainDataBaseLocal Then
            _var_DataBase = ClsGlobal._TypeDataBase.Local
            Me.grdinfo.Dock = DockStyle.Fill
            Me.Text = "مشاهده اطلاعات منطقه"
        Else
            ' The fallback keeps whatever database is globally current rather than a fixed kind.
            _var_DataBase = ClsGlobal._Current_DataBase
            Me.Text = "تکمیل اطلاعات لیسانس سایت"
            cmbCodiing.Visible = True
            LblTypeCodiing.Visible = True
            cmbCodiing.DataSource = New ClsDomain(ClsGlobal._Enum._Type_Descrypt, False)
            cmbCodiing.ValueMember = "Id_Domain"
            cmbCodiing.DisplayMember = "Name_Domain"
            ' SelectedValue is set after DataSource and ValueMember, so it can be matched against
            ' Id_Domain.
            cmbCodiing.SelectedValue = CInt(_Default_Type_Descrypt)

            ' Data is loaded before the value lists below are filled. Those lines address Region,
            ' Id_TbMantaghe and the three type columns by name in every mode.
            _LoadData(False)


        End If

        grdinfo.RootTable.Columns("Region").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Manategh, False).DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("Id_TbMantaghe").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Manategh, False).DefaultView, "Id_Domain", "Name_Domain")

        ' One in-memory table of three rows serves as the lookup for three columns. Its row order
        ' (11, 1, 2) is the order the drop-downs show.
        Dim _Dt_Pack_Item As New DataTable("TbTypeDataBase")
        _Dt_Pack_Item.Columns.Add("Id_Domain")
        _Dt_Pack_Item.Columns.Add("Name_Domain")
        Dim _Dr_Pack_Item As DataRow

        _Dr_Pack_Item = _Dt_Pack_Item.NewRow
        _Dr_Pack_Item("Id_Domain") = 11
        _Dr_Pack_Item("Name_Domain") = "نامحدود تک رایانه"
        _Dt_Pack_Item.Rows.Add(_Dr_Pack_Item)
        _Dr_Pack_Item = _Dt_Pack_Item.NewRow
        _Dr_Pack_Item("Id_Domain") = 1
        _Dr_Pack_Item("Name_Domain") = "نامحدود چند رایانه ای"
        _Dt_Pack_Item.Rows.Add(_Dr_Pack_Item)
        _Dr_Pack_Item = _Dt_Pack_Item.NewRow
        _Dr_Pack_Item("Id_Domain") = 2
        _Dr_Pack_Item("Name_Domain") = "محدود تک رایانه"
        _Dt_Pack_Item.Rows.Add(_Dr_Pack_Item)


        grdinfo.RootTable.Columns("TypeDataBase").ValueList.PopulateValueList(_Dt_Pack_Item.DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("Reference_TypeDataBase_TbEncryptDecrypt").ValueList.PopulateValueList(_Dt_Pack_Item.DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("Decrypt_TypeDataBase_TbEncryptDecrypt").ValueList.PopulateValueList(_Dt_Pack_Item.DefaultView, "Id_Domain", "Name_Domain")
    End Sub
    ''' <summary>
    ''' Returns False only when the current row's Region is DBNull. Unlike _Validation_File, it
    ''' shows no message.
    ''' </summary>
    Public Function _Validation_Data() As Boolean
        Dim _Result As Boolean = True
        If IsDBNull(grdinfo.CurrentRow.Cells("Region").Value) Then
            _Result = False
        End If

        Return _Result
    End Function
    Public Function _Validation_File() As Boolean
        Dim _Result As Boolean = True
        ' For an empty path only this message appears. The next test sees _Result already False,
        ' so the existence message is not shown as well.
        If _Path = String.Empty Then
            _Result = False
            MsgBox("مسیر فایل را انتخاب كنید", MsgBoxStyle.Critical, "")
        End If
        If _Result And Not IO.File.Exists(_Path) Then
            _Result = False
            MsgBox("مسیر فایل انتخاب شده را بررسی كنید", MsgBoxStyle.Critical, "")
        End If
        Return _Result
    End Function
#End Region
    Private Sub FrmSystemParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Intialize()
    End Sub
    ''' <summary>
    ''' Replaces the grid's filter with one composite built from the filter row. TextBox and
    ''' DropDownList columns each add a Like condition on the cell text after ClsGlobal._FixFarsi.
    ''' Other edit types are skipped.
    ''' </summary>
    Private Sub grdinfo_ApplyingFilter(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grdinfo.ApplyingFilter
        Dim col As Janus.Windows.GridEX.GridEXColumn
        Dim gfc As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim gfcL As New Janus.Windows.GridEX.GridEXFilterCondition
        Dim gfcr As New Janus.Windows.GridEX.GridEXFilterCondition
        gfcL.ConditionOperator = Janus.Windows.GridEX.ConditionOperator.Like

        For Each col In grdinfo.RootTable.Columns
            ' A cell is used only when its value is neither Nothing nor DBNull.
            If Not IsNothing(grdinfo.FilterRow.Cells(col).Value) And _
                Not IsDBNull(grdinfo.FilterRow.Cells(col).Value) Then
                Select Case col.FilterEditType
                    Case Janus.Windows.GridEX.FilterEditType.TextBox

                        gfc = New Janus.Windows.GridEX.GridEXFilterCondition( _
                            col, Janus.Windows.GridEX.ConditionOperator.Like, _
                            ClsGlobal._FixFarsi(grdinfo.FilterRow.Cells(col).Text), _
                            CType(grdinfo.FilterRow.Cells(col).Text, Object))

                        If gfcL.Conditions.Count = 0 Then
                            gfcL.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, gfc)
                        Else
                            ' Every condition after the first is joined with And, so with two
                            ' filled cells a row must match both.
                            gfcL.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, gfc)
                        End If

                    Case Janus.Windows.GridEX.FilterEditType.DropDownList

                        gfc = New Janus.Windows.GridEX.GridEXFilterCondition( _
                            col, Janus.Windows.GridEX.ConditionOperator.Like, _
                            ClsGlobal._FixFarsi(grdinfo.FilterRow.Cells(col).Text), _
                            CType(grdinfo.FilterRow.Cells(col).Text, Object))

                        If gfcL.Conditions.Count = 0 Then
                            gfcL.AddCondition(Janus.Windows.GridEX.LogicalOperator.Or, gfc)
                        Else
                            gfcL.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, gfc)
                        End If
                    Case Else

                End Select
            End If
        Next

        ' Assigned even when no cell qualified, in which case gfcL holds no conditions.
        grdinfo.RootTable.FilterCondition = gfcL
    End Sub
End Class
