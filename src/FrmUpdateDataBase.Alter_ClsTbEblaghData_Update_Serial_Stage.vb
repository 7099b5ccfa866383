' Schema and data maintenance steps run by the database update form, each returning a Boolean for
' success. _Alter_ClsTbEblaghData makes sure table Tb71 exists with the columns that
' ClsTbEblaghData defines. If a probe select on the table fails, it creates the whole table;
' otherwise it probes each column and then alters or adds it. _Update_Serial and
' _Update_TbHBedehiKosor_TbHokms backfill missing values in existing rows. _Alter_Stage shows a
' stage dialog only when a version search on persons returns rows. In every method, a database
' type of None stands for ClsGlobal._Current_DataBase.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result variable also drives the column loop below, so one failed statement ends the
    ''' update with False.
    ''' </summary>
    Function _Alter_ClsTbEblaghData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim obj_TbEblaghData As New ClsTbEblaghData
        Dim obj_Database As New ClsDataBase
        ' Once None is replaced here, every later IIf resolves to _Var_Type_DataBase.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        '---Create Table Tb71
        obj_Database._StrSql = "Select * From Tb71"
        ' A False result from this select is taken to mean Tb71 is missing, which leads to
        ' creating the table in full.
        _Alter_ClsTbEblaghData = obj_Database._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        If _Alter_ClsTbEblaghData = False Then
            obj_Database._StrSql = " create Table Tb71 ( "
            ' The identity key is typed numeric on Network and Local_SqlExperss and bigint on
            ' Local and Transfer; any other type gets no key column text.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    obj_Database._StrSql &= "Col856 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                    obj_Database._StrSql &= "Col856 bigint identity(1,1) primary key,"
            End Select
            obj_Database._StrSql &= "Col857 Numeric(18,0) null,"
            obj_Database._StrSql &= "Col865 Numeric(18,0) null,"
            obj_Database._StrSql &= "Col860 Nvarchar(100) null,"
            obj_Database._StrSql &= "Col861 Nvarchar(100) null,"
            obj_Database._StrSql &= "Col862 Numeric(18,0) null,"
            obj_Database._StrSql &= "Col863 Numeric(18,0) null,"
            obj_Database._StrSql &= "Col864 Numeric(18,0) null,"
            obj_Database._StrSql &= "Col866 Numeric(18,0) null,"
            obj_Database._StrSql &= "Col858 Nvarchar(100) null,"
            obj_Database._StrSql &= "Col867 Nvarchar(100) null,"
            obj_Database._StrSql &= "Col868 Nvarchar(100) null,"
            obj_Database._StrSql &= "Col869 Numeric(18,0) null,"
            obj_Database._StrSql &= "Col870 Nvarchar(100) null,"
            obj_Database._StrSql &= "Col859 Nvarchar(100) null   ) "
            _Alter_ClsTbEblaghData = obj_Database._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim i As Integer = 0
            ' The loop stops at the first column whose statement fails, after its message is
            ' shown, so later columns are not processed.
            Do While i < obj_TbEblaghData.Columns.Count And _Alter_ClsTbEblaghData
                ' Probe for the column: success means it already exists and will be altered,
                ' failure means it will be added.
                obj_Database._StrSql = "Select " & ClsTbEblaghData._ColumnName(obj_TbEblaghData.Columns.Item(i).ColumnName) & " From Tb71"
                _Alter_ClsTbEblaghData = obj_Database._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)


                ' The verb follows the probe and the database type. For example, a missing column
                ' on Network gives "Alter Table Tb71 Add <column>", and on Local it gives "Add
                ' Column". An existing column gives "alter Column".
                obj_Database._StrSql = " Alter Table Tb71" & IIf(_Alter_ClsTbEblaghData, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbEblaghData._ColumnName(obj_TbEblaghData.Columns.Item(i).ColumnName)
                ' A column name not listed in these cases leaves the statement without a type.
                Select Case obj_TbEblaghData.Columns.Item(i).ColumnName
                    Case "ID_TbEblagh"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                obj_Database._StrSql &= " numeric(18,0) identity(1,1) primary key"
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                obj_Database._StrSql &= " bigint identity(1,1) primary key "
                        End Select
                    Case "ID_TbHBedehiKosor", "ID_TbPost"
                        obj_Database._StrSql &= " Numeric(18,0) null "
                    Case "Hour", "HourHesab", "ID_TbUser", "ID_TbPrs", "Status_TbEblagh"
                        obj_Database._StrSql &= " Numeric(18,0) null "
                    Case "DtEnd", "DtStart", "Dt_Register_TbEblagh", "Sn_TbEblagh", "Unit_TbEblagh", "Dt_TbEblagh", "Dt_Request_TbEblagh"
                        obj_Database._StrSql &= " nvarchar(100) null "
                End Select

                ' The identity key column is never altered when it exists. It is only added when
                ' its probe failed; otherwise the result stays True from the probe.
                If obj_TbEblaghData.Columns.Item(i).ColumnName.ToLower <> "ID_TbEblagh".ToLower Then
                    _Alter_ClsTbEblaghData = obj_Database._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ElseIf _Alter_ClsTbEblaghData = False And obj_TbEblaghData.Columns.Item(i).ColumnName.ToLower = "ID_TbEblagh".ToLower Then
                    _Alter_ClsTbEblaghData = obj_Database._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If

                If _Alter_ClsTbEblaghData = False Then
                    MsgBox("خطا در به روزرسانی ابلاغ")
                End If
                i += 1
            Loop
        End If
        Return _Alter_ClsTbEblaghData
    End Function

    ''' <summary>
    ''' Both parameters are ignored, because every search and update below passes None and an empty
    ''' path.
    ''' </summary>
    Function _Update_Serial(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        Dim obj_infoTb_Prs_Scr = New ClsPrs.InfoTable
        obj_infoTb_Prs_Scr._selectedType = ClsPrs._SelectedType.FormBedehiKosorAll
        Dim obj_access_Prs As New ClsPrsAccess
        Dim dt_tbPrs = obj_access_Prs._Search(obj_infoTb_Prs_Scr, ClsGlobal._TypeDataBase.None, "")

        For Each row_tbPrs As DataRow In dt_tbPrs.Rows
            Dim obj_infoTb_Hbedehikosor_Scr = New misarel.ClsTbHBedehiKosorData.infoTable
            ' The same info object is reused: it filters by person for the search and then carries
            ' the serial and id for each update.
            obj_infoTb_Hbedehikosor_Scr._ID_TBPrs = row_tbPrs("ID_TbPrs")
            Dim obj_access_Hbedehikosor As New ClsTbHBedehiKosorAccess
            Dim dt_tbH_bedehikosor = obj_access_Hbedehikosor._Search(obj_infoTb_Hbedehikosor_Scr, ClsGlobal._TypeDataBase.None, "")
            For i As Integer = 0 To dt_tbH_bedehikosor.Rows.Count - 1
                If IsDBNull(dt_tbH_bedehikosor.Rows(i)("Serial")) Then
                    ' Rows with a null Serial get a negative serial counted from the end of the
                    ' result. For example, with 3 rows, a null at index 0 gets -3 and a null at
                    ' index 2 gets -1.
                    obj_infoTb_Hbedehikosor_Scr._Serial = (dt_tbH_bedehikosor.Rows.Count - i) * -1
                    obj_infoTb_Hbedehikosor_Scr._ID_TbHBedehiKosor = dt_tbH_bedehikosor.Rows(i)("ID_TbHBedehiKosor")
                    Dim obj_access_Hbedehikosor_update As New ClsTbHBedehiKosorAccess
                    obj_access_Hbedehikosor_update._Update(obj_infoTb_Hbedehikosor_Scr, ClsGlobal._TypeDataBase.None, "")
                End If
            Next
        Next
        ' Always returns True; the results of the updates are not checked.
        Return True
    End Function

    Function _Update_TbHBedehiKosor_TbHokms(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        ' Starts True, so that on the Local path no matching rows still means success.
        _Update_TbHBedehiKosor_TbHokms = True
        Dim obj_Database As New ClsDataBase
        ' Local databases are updated row by row through the access classes; every other type uses
        ' one UPDATE ... FROM statement.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
            Dim dv_TbHokms_Null_Update As New DataView
            dv_TbHokms_Null_Update.Table = New ClsTbHokmsAccess()._Search(New ClsTbHokms.InfoTable, ClsGlobal._TypeDataBase.None, "", Nothing)
            ' Only records whose ID_TbHBedehiKosor is still null are considered.
            dv_TbHokms_Null_Update.RowFilter = "ID_TbHBedehiKosor is null"
            For Each dvRow As DataRowView In dv_TbHokms_Null_Update
                Dim info_HBedehiKosor As New ClsTbHBedehiKosorData.infoTable
                info_HBedehiKosor._ID_TbHokms = dvRow("Id_TbHokms")
                Dim dt_HBedehiKosor = New ClsTbHBedehiKosorAccess()._Search(info_HBedehiKosor, ClsGlobal._TypeDataBase.None, "")
                ' A link is written only when exactly one matching record exists; zero or several
                ' matches leave the value null.
                If dt_HBedehiKosor.Rows.Count = 1 Then
                    Dim info_hokms As New ClsTbHokms.InfoTable
                    info_hokms._Id_TbHokms = dvRow("Id_TbHokms")
                    info_hokms._ID_TbHBedehiKosor = dt_HBedehiKosor.Rows(0)("ID_TbHBedehiKosor")
                    ' The result reflects only the last update, because each loop pass overwrites
                    ' earlier outcomes.
                    _Update_TbHBedehiKosor_TbHokms = New ClsTbHokmsAccess()._Update(info_hokms)
                End If

            Next
        Else
            ' The joined update copies Col304 from Tb32 into Col845 on rows matched by two column
            ' pairs, and only where Col845 is still null.
            obj_Database._StrSql &= "Update Tb34 set Col845="
            obj_Database._StrSql &= "Col304 From "
            obj_Database._StrSql &= "Tb32 where "
            obj_Database._StrSql &= "Tb32.Col309="
            obj_Database._StrSql &= "Col364"
            obj_Database._StrSql &= " and "
            obj_Database._StrSql &= "Tb32.Col305="
            obj_Database._StrSql &= "Col365"
            obj_Database._StrSql &= " and "
            obj_Database._StrSql &= "Tb34.Col845 is null "
            _Update_TbHBedehiKosor_TbHokms = obj_Database._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If

    End Function

    Function _Alter_Stage(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        Dim obj_info_tbprs_New = New ClsPrs.InfoTable
        Dim obj_access_Prs_Scr As New ClsPrsAccess
        obj_info_tbprs_New._selection = ClsPrs._Selection._Version
        Dim dt_tb423 As DataTable = obj_access_Prs_Scr._Search(obj_info_tbprs_New, ClsGlobal._TypeDataBase.None, "")
        ' The dialog is shown only when the version search returns rows, and the method returns
        ' True only if that dialog closes with OK.
        If dt_tb423.Rows.Count <> 0 Then
            Dim frm_stage_update As New FrmProccessform580
            If frm_stage_update.ShowDialog = Windows.Forms.DialogResult.OK Then
                Return True
            Else
                Return False
            End If

        Else
            ' No rows means there is nothing to stage, so the step counts as successful.
            Return True
        End If


    End Function

End Class
