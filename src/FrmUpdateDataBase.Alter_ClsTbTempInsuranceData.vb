' Brings the Tb03 table into the layout expected for the chosen database type, creating it when a
' probe query fails and otherwise adding or altering its columns one at a time. Network and
' Local_SqlExperss databases get varbinary(max) data columns, while other types get numeric ones.
' A Network or Local_SqlExperss table that still holds non-varbinary data columns is handed to
' _Modify_Table together with a new Temp_Tb03 in the numeric layout. Every statement goes through
' one ClsDataBase instance by setting _StrSql just before calling _ExecuteDatabase or _ReadData.
' Column names come from a ClsTbTempInsuranceData instance.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both parameters are optional: None stands for the current database, and _strPath is passed
    ''' unchanged to every ClsDataBase call.
    ''' </summary>
    Public Function _Alter_ClsTbTempInsuranceData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                                  , Optional ByVal _strPath As String = "") As Boolean
        Dim _Bln_Result As Boolean
        Dim _Cls_Obj As New ClsTbTempInsuranceData
        Dim _Cls_DataBase As New ClsDataBase
        ' FromTemp first drops Tb03 through the Local type at _strPath. The probe below overwrites
        ' this result, so a failed drop is not reported on its own. FromTemp then stays the type
        ' and takes the numeric branch.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.FromTemp Then
            _Cls_DataBase._StrSql = "Drop Table Tb03"
            _Bln_Result = _Cls_DataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.Local, _strPath, False)

        End If

        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' The probe's Boolean chooses the path. False leads to creating Tb03, and True leads to
        ' checking its existing columns.
        _Cls_DataBase._StrSql = "Select * From Tb03"
        _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        ' This tests the resolved type. A None type therefore follows the layout of the current
        ' database.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

            ' Both creation paths list the same six data columns in the same order, Col035 before
            ' Col034 and Col037 before Col036. Only the column types differ.
            If _Bln_Result = False Then
                _Cls_DataBase._StrSql = " create Table Tb03 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls_DataBase._StrSql += "Col031 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _Cls_DataBase._StrSql += "Col031 bigint identity(1,1) primary key,"
                End Select
                _Cls_DataBase._StrSql += "Col032 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col033 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col035 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col034 varbinary(max) NULL,"
                _Cls_DataBase._StrSql += "Col037 varbinary(max) Null,"
                _Cls_DataBase._StrSql += "Col036 varbinary(max) Null ) "
                _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

            Else
                ' The database name is built as "misarele" plus the current region. Col031 is
                ' left out so that only data columns are checked.
                _Cls_DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _Cls_DataBase._StrSql += " where TABLE_NAME ='Tb03'"
                _Cls_DataBase._StrSql += " and COLUMN_NAME <>'Col031'"
                ' Receives one row per data column of Tb03 with its COLUMN_NAME and DATA_TYPE,
                ' read from the database of the current region.
                Dim _Dt_Result As New DataTable("Tb03")
                _Cls_DataBase._ReadData(_Dt_Result, _Var_Type_DataBase, _strPath, False)
                Dim _Dv_Result As New DataView
                _Dv_Result.Table = _Dt_Result
                ' Leaves only the columns that are not yet varbinary. For example, if Col032 is
                ' still numeric, one row remains, Count is 1, and the conversion path below is
                ' taken.
                _Dv_Result.RowFilter = "DATA_TYPE<>'varbinary'"
                If _Dv_Result.Count <> 0 Then

                    _Cls_DataBase._StrSql = " create Table Temp_Tb03 ( "
                    _Cls_DataBase._StrSql += "Col031 numeric(18,0) ,"
                    _Cls_DataBase._StrSql += "Col032 Numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col033 Numeric(18,0) null,"
                    _Cls_DataBase._StrSql += "Col035 Numeric(2,0) null,"
                    _Cls_DataBase._StrSql += "Col034 Numeric(2,0) null,"
                    _Cls_DataBase._StrSql += "Col037 Numeric(2,0) null,"
                    _Cls_DataBase._StrSql += "Col036 Numeric(2,0) null   ) "
                    ' AndAlso runs _Modify_Table only when Temp_Tb03 was created. The view's Table
                    ' property is the unfiltered _Dt_Result, so it carries every data column read
                    ' above. Returning here skips the per-column loop.
                    Return _Cls_DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb03", "Col031", _Dv_Result.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If

                Dim _Int_Column As Integer = 0
                ' The loop stops at the first failed statement, because _Bln_Result is part of the
                ' condition.
                While _Int_Column < _Cls_Obj.Columns.Count And _Bln_Result
                    ' Selecting a single column works as an existence test. Success means the
                    ' column is already present.
                    _Cls_DataBase._StrSql = "Select " & ClsTbTempInsuranceData._AddColumns(_Cls_Obj.Columns.Item(_Int_Column).ColumnName) & " From Tb03"
                    _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' When the probe succeeds this builds " Alter Table Tb03 alter Column " plus
                    ' the column text. When it fails, Network and Local_SqlExperss use " Add " and
                    ' other types use " Add Column ".
                    _Cls_DataBase._StrSql = " Alter Table Tb03" & IIf(_Bln_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbTempInsuranceData._AddColumns(_Cls_Obj.Columns.Item(_Int_Column).ColumnName)
                    Select Case _Cls_Obj.Columns.Item(_Int_Column).ColumnName
                        Case "ID_TbTempInsurance"
                            _Cls_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                        Case Else
                            _Cls_DataBase._StrSql += " varbinary(max) null "

                    End Select
                    ' Other columns are altered or added every time. ID_TbTempInsurance runs only
                    ' when its probe failed, so an existing identity key is never altered.
                    If _Cls_Obj.Columns.Item(_Int_Column).ColumnName.ToLower <> "ID_TbTempInsurance".ToLower Then
                        _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ElseIf _Bln_Result = False And _Cls_Obj.Columns.Item(_Int_Column).ColumnName.ToLower = "ID_TbTempInsurance".ToLower Then
                        _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    End If
                    ' A failure shows a message, and the loop then ends with _Bln_Result False.
                    If _Bln_Result = False Then
                        MsgBox("خطا در به روزرسانی اطلاعات بیمه دریافتی")
                    End If
                    _Int_Column += 1
                End While
            End If


        Else

            ' Reached for any type other than Network and Local_SqlExperss, including Local,
            ' Transfer and FromTemp. It creates Tb03 with the numeric layout.
            If _Bln_Result = False Then
                _Cls_DataBase._StrSql = " create Table Tb03 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Cls_DataBase._StrSql += "Col031 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.FromTemp
                        _Cls_DataBase._StrSql += "Col031 bigint identity(1,1) primary key,"
                End Select
                _Cls_DataBase._StrSql += "Col032 Numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col033 Numeric(18,0) null,"
                _Cls_DataBase._StrSql += "Col035 Numeric(2,0) null,"
                _Cls_DataBase._StrSql += "Col034 Numeric(2,0) null,"
                _Cls_DataBase._StrSql += "Col037 Numeric(2,0) null,"
                _Cls_DataBase._StrSql += "Col036 Numeric(2,0) null   ) "
                _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim _Int_Column As Integer = 0
                ' Same add-or-alter walk as the varbinary branch. Each named column gets its own
                ' numeric type instead of varbinary(max).
                While _Int_Column < _Cls_Obj.Columns.Count And _Bln_Result
                    _Cls_DataBase._StrSql = "Select " & ClsTbTempInsuranceData._AddColumns(_Cls_Obj.Columns.Item(_Int_Column).ColumnName) & " From Tb03"
                    _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    _Cls_DataBase._StrSql = " Alter Table Tb03" & IIf(_Bln_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbTempInsuranceData._AddColumns(_Cls_Obj.Columns.Item(_Int_Column).ColumnName)
                    Select Case _Cls_Obj.Columns.Item(_Int_Column).ColumnName
                        Case "ID_TbTempInsurance"
                            ' The identity key is numeric(18,0) on Network and Local_SqlExperss
                            ' and bigint on the remaining listed types. This matches the two
                            ' create statements.
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Cls_DataBase._StrSql += " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.Receive, ClsGlobal._TypeDataBase.FromTemp
                                    _Cls_DataBase._StrSql += " bigint identity(1,1) primary key"
                            End Select

                        ' Code and national-code columns keep numeric(18,0). The four level
                        ' columns below use numeric(2,0), matching Col032 through Col037 in the
                        ' create statement.
                        Case "Code_TbTempInsurance", "CodeNational_TbTempInsurance"
                            _Cls_DataBase._StrSql += " numeric(18,0) null "
                        Case "One_TbTempInsurance", "Primary_TbTempInsurance", "Three_TbTempInsurance", "Two_TbTempInsurance"
                            _Cls_DataBase._StrSql += " numeric(2,0) null "

                    End Select

                    ' As in the other branch, the key column is only ever added when missing,
                    ' never altered.
                    If _Cls_Obj.Columns.Item(_Int_Column).ColumnName.ToLower <> "ID_TbTempInsurance".ToLower Then
                        _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ElseIf _Bln_Result = False And _Cls_Obj.Columns.Item(_Int_Column).ColumnName.ToLower = "ID_TbTempInsurance".ToLower Then
                        _Bln_Result = _Cls_DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    End If
                    If _Bln_Result = False Then
                        MsgBox("خطا در به روزرسانی اطلاعات بیمه دریافتی")
                    End If
                    _Int_Column += 1
                End While
            End If

        End If
        ' Returns the result of the last statement run. For example, if the second of several
        ' columns fails, the loop exits after the message and False is returned.
        Return _Bln_Result

    End Function


End Class
