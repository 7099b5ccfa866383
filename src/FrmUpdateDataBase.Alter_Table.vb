Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Alter Tables"

    ' Column types of the plain layout (every database type except Network and Local_SqlExperss),
    ' chosen from the field types of each Data class's InfoTable: whole numbers, fractions, text
    ' and long text (descriptions, addresses, the X tables' text and index).
    Private Const _Sql_Number As String = " numeric(18,0)"
    Private Const _Sql_Decimal As String = " numeric(18,11)"
    Private Const _Sql_Text As String = " nvarchar(1000)"
    Private Const _Sql_LongText As String = " nvarchar(4000)"

    ''' <summary>
    ''' The steps of the _Alter_ functions of this piece, in the pattern of the per-table functions:
    ''' a Select probes the table; if it fails the table is created with every column, otherwise
    ''' each column is probed and altered when it exists or added when it is missing. The loop stops
    ''' at the first failed statement, shows _Message once and returns False.
    ''' The key column is an identity primary key (numeric(18,0) on Network and Local_SqlExperss,
    ''' bigint elsewhere) and is only added when missing, never altered. On Send and Receive a table
    ''' with a transfer column keeps the source key as a plain bigint and numbers its rows in the
    ''' transfer column instead, as _Alter_ClsTbTwo does. On Network and Local_SqlExperss the
    ''' columns of an encrypted table are varbinary(max), because their Access classes write them
    ''' through EncryptByPassPhrase. With _Drop_For_Calrorio_Send, a Calrorio_Send file gets the
    ''' table dropped and created empty, as the X tables' functions do.
    ''' _Columns holds "ColumnName type" items. A None type means the current database.
    ''' </summary>
    Private Shared Function _Alter_Table(ByVal _TableName As String, ByVal _Col_Key As String, ByVal _Columns As String(),
                                         ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase, ByVal _strPath As String, ByVal _Message As String,
                                         Optional ByVal _Encrypted As Boolean = False, Optional ByVal _Col_Transfer As String = "",
                                         Optional ByVal _Drop_For_Calrorio_Send As Boolean = False) As Boolean
        Dim _Type As ClsGlobal._TypeDataBase = IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase)
        Dim _Server As Boolean = _Type = ClsGlobal._TypeDataBase.Network Or _Type = ClsGlobal._TypeDataBase.Local_SqlExperss
        Dim _Copy As Boolean = _Col_Transfer <> "" And (_Type = ClsGlobal._TypeDataBase.Send Or _Type = ClsGlobal._TypeDataBase.Receive)
        Dim _DataBase As New ClsDataBase
        Dim _Result As Boolean

        Dim _Definitions As New List(Of String)
        _Definitions.Add(_Col_Key & IIf(_Copy, " bigint", IIf(_Server, " numeric(18,0)", " bigint") & " identity(1,1) primary key"))
        If _Col_Transfer <> "" Then
            _Definitions.Add(_Col_Transfer & IIf(_Copy, " bigint identity(1,1) primary key", IIf(_Server And _Encrypted, " varbinary(max) null", _Sql_Number & " null")))
        End If
        For Each _Column As String In _Columns
            _Definitions.Add(IIf(_Server And _Encrypted, _Column.Split(" "c)(0) & " varbinary(max)", _Column) & " null")
        Next

        '--IF Calrorio_Send Drop
        If _Drop_For_Calrorio_Send And _Type = ClsGlobal._TypeDataBase.Calrorio_Send Then
            _DataBase._StrSql = "Drop Table " & _TableName
            _DataBase._ExecuteDatabase(_Type, _strPath, False)
        End If

        '---------------CHECK TABLE
        _DataBase._StrSql = "Select * From " & _TableName
        _Result = _DataBase._ExecuteDatabase(_Type, _strPath, False)
        If Not _Result Then
            '---------------CREATE TABLE
            _DataBase._StrSql = " create Table " & _TableName & " ( " & String.Join(",", _Definitions) & " ) "
            Return _DataBase._ExecuteDatabase(_Type, _strPath, False)
        End If

        Dim _Index As Integer = 0
        While _Index < _Definitions.Count And _Result
            '---------------CHECK COLUMN
            _DataBase._StrSql = "Select " & _Definitions(_Index).Split(" "c)(0) & " From " & _TableName
            _Result = _DataBase._ExecuteDatabase(_Type, _strPath, False)
            ' An existing identity column is left as it is.
            If Not (_Result And _Definitions(_Index).Contains(" identity(")) Then
                _DataBase._StrSql = " Alter Table " & _TableName & IIf(_Result, " alter Column ", IIf(_Server, " Add ", " Add Column ")) & _Definitions(_Index)
                _Result = _DataBase._ExecuteDatabase(_Type, _strPath, False)
            End If
            If Not _Result Then MsgBox(_Message)
            _Index += 1
        End While
        Return _Result
    End Function

    ''' <summary>
    ''' Network and Local_SqlExperss only: moves a table from the plain layout to the encrypted one.
    ''' The caller has created Temp_ plus _TableName in the database given by _Var_Type_DataBase and
    ''' _strPath (None: the current one) with the plain layout
    ''' and passes the table's non-key columns as read from INFORMATION_SCHEMA (COLUMN_NAME,
    ''' DATA_TYPE); with _List_Columns only those columns are carried over. The rows go into the
    ''' Temp table (columns already varbinary are decrypted), the table is created again with its
    ''' key as identity and every other column of the Temp table as varbinary(max), the rows come
    ''' back encrypted under their old keys, and the Temp table is dropped. The pass phrase is sent
    ''' as a parameter. Returns False at the first failed statement.
    ''' </summary>
    Private Shared Function _Modify_Table(ByVal _TableName As String, ByVal _Col_Key As String, ByVal _Columns As DataTable,
                                          Optional ByVal _List_Columns As List(Of String) = Nothing,
                                          Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                                          Optional ByVal _strPath As String = "") As Boolean
        Dim _DataBase As New ClsDataBase
        Dim _Temp As String = "Temp_" & _TableName

        ' The Temp table's columns are the layout the rows come back in.
        Dim _Dt_Temp As New DataTable(_Temp)
        _DataBase._StrSql = "Select * From " & _Temp & " Where 1=0"
        _DataBase._ReadData(_Dt_Temp, _Var_Type_DataBase, _strPath, False)
        Dim _Temp_Columns As New List(Of String)
        For Each _Column As DataColumn In _Dt_Temp.Columns
            If _Column.ColumnName.ToLower <> _Col_Key.ToLower Then _Temp_Columns.Add(_Column.ColumnName)
        Next
        If _Temp_Columns.Count = 0 Then Return False

        Dim _Names As New List(Of String) From {_Col_Key}
        Dim _Values As New List(Of String) From {_Col_Key}
        For Each _Row As DataRow In _Columns.Rows
            Dim _Name As String = CStr(_Row("COLUMN_NAME"))
            If _Temp_Columns.Exists(Function(x) x.ToLower = _Name.ToLower) AndAlso
               (IsNothing(_List_Columns) OrElse _List_Columns.Exists(Function(x) x.ToLower = _Name.ToLower)) Then
                _Names.Add(_Name)
                _Values.Add(IIf(CStr(_Row("DATA_TYPE")).ToLower = "varbinary", "convert(nvarchar(max),DecryptByPassPhrase(@Keys," & _Name & "))", _Name))
            End If
        Next
        _DataBase._lstParameterName.Add("@Keys")
        _DataBase._lstParameterValue.Add(ClsDataBase._Keys)
        _DataBase._StrSql = "Insert Into " & _Temp & " (" & String.Join(",", _Names) & ") Select " & String.Join(",", _Values) & " From " & _TableName
        If Not _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then Return False

        _DataBase._StrSql = "Drop Table " & _TableName
        If Not _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then Return False

        Dim _Definitions As New List(Of String) From {_Col_Key & " numeric(18,0) identity(1,1) primary key"}
        _Names = New List(Of String) From {_Col_Key}
        _Values = New List(Of String) From {_Col_Key}
        For Each _Name As String In _Temp_Columns
            _Definitions.Add(_Name & " varbinary(max) null")
            _Names.Add(_Name)
            _Values.Add("EncryptByPassPhrase(@Keys,convert(nvarchar(max)," & _Name & "))")
        Next
        _DataBase._StrSql = " create Table " & _TableName & " ( " & String.Join(",", _Definitions) & " ) "
        If Not _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then Return False

        _DataBase._StrSql = "Set Identity_Insert " & _TableName & " On;"
        _DataBase._StrSql &= "Insert Into " & _TableName & " (" & String.Join(",", _Names) & ") Select " & String.Join(",", _Values) & " From " & _Temp & ";"
        _DataBase._StrSql &= "Set Identity_Insert " & _TableName & " Off"
        If Not _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then Return False

        _DataBase._StrSql = "Drop Table " & _Temp
        Return _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False)
    End Function

    ''' <summary>
    ''' ویرایش جدول دستگاه ها
    ''' </summary>
    Public Shared Function _Alter_ClsTbXDastgahData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbXDastgahData._TablesName, ClsTbXDastgahData._Col_ID_TbXDastgah, {
                            ClsTbXDastgahData._Col_Code_TbXDastgah & _Sql_Number,
                            ClsTbXDastgahData._Col_Text_TbXDastgah & _Sql_LongText,
                            ClsTbXDastgahData._Col_Index_TbXDastgah & _Sql_LongText},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی دستگاه ها", True, "", True)
    End Function

    ''' <summary>
    ''' ویرایش جدول وضعیت تاهل
    ''' </summary>
    Public Shared Function _Alter_ClsTbXMartialData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbXMartialData._TablesName, ClsTbXMartialData._Col_ID_TbXMartial, {
                            ClsTbXMartialData._Col_Code_TbXMartial & _Sql_Number,
                            ClsTbXMartialData._Col_Text_TbXMartial & _Sql_LongText,
                            ClsTbXMartialData._Col_Index_TbXMartial & _Sql_LongText},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی وضعیت تاهل", True, "", True)
    End Function

    ''' <summary>
    ''' ویرایش جدول وضعیت نظام وظیفه
    ''' </summary>
    Public Shared Function _Alter_ClsTbXMilitaryData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbXMilitaryData._TablesName, ClsTbXMilitaryData._Col_ID_TbXMilitary, {
                            ClsTbXMilitaryData._Col_Code_TbXMilitary & _Sql_Number,
                            ClsTbXMilitaryData._Col_Text_TbXMilitary & _Sql_LongText,
                            ClsTbXMilitaryData._Col_Index_TbXMilitary & _Sql_LongText},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی وضعیت نظام وظیفه", True, "", True)
    End Function

    ''' <summary>
    ''' ویرایش جدول پست ها
    ''' </summary>
    Public Shared Function _Alter_ClsTbXPostData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbXPostData._TablesName, ClsTbXPostData._Col_ID_TbXPost, {
                            ClsTbXPostData._Col_Code_TbXPost & _Sql_Number,
                            ClsTbXPostData._Col_Text_TbXPost & _Sql_LongText,
                            ClsTbXPostData._Col_Index_TbXPost & _Sql_LongText,
                            ClsTbXPostData._Col_Rasteh_TbXPost & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی پست ها", True, "", True)
    End Function

    ''' <summary>
    ''' ویرایش جدول وضعیت شغلی
    ''' </summary>
    Public Shared Function _Alter_ClsTbXWorkStateData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbXWorkStateData._TablesName, ClsTbXWorkStateData._Col_ID_TbXWorkState, {
                            ClsTbXWorkStateData._Col_Code_TbXWorkState & _Sql_Number,
                            ClsTbXWorkStateData._Col_Text_TbXWorkState & _Sql_LongText,
                            ClsTbXWorkStateData._Col_Index_TbXWorkState & _Sql_LongText},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی وضعیت شغلی", True, "", True)
    End Function

    ''' <summary>
    ''' ویرایش جدول مجوزها
    ''' </summary>
    Public Shared Function _Alter_ClsTbPermissionData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbPermissionData._TablesName, ClsTbPermissionData._Col_Id_TbPermission, {
                            ClsTbPermissionData._Col_Name & _Sql_Text},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی مجوزها")
    End Function

    ''' <summary>
    ''' ویرایش جدول ترتیب فرآیندها
    ''' </summary>
    Public Shared Function _Alter_ClsTbRequnceFaraiandData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbRequnceFaraiandData._TablesName, ClsTbRequnceFaraiandData._Col_ID_TbRequnceFaraiand, {
                            ClsTbRequnceFaraiandData._Col_ID_After & _Sql_Number,
                            ClsTbRequnceFaraiandData._Col_ID_Before & _Sql_Number,
                            ClsTbRequnceFaraiandData._Col_Dt & _Sql_Text,
                            ClsTbRequnceFaraiandData._Col_ID_TbFaraiand & _Sql_Number,
                            ClsTbRequnceFaraiandData._Col_Status & _Sql_Number,
                            ClsTbRequnceFaraiandData._Col_Level & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی ترتیب فرآیندها")
    End Function

    ''' <summary>
    ''' ویرایش جدول اجرای فرآیندها
    ''' </summary>
    Public Shared Function _Alter_ClsTBFaraiandEgraData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTBFaraiandEgraData._TablesName, ClsTBFaraiandEgraData._Col_ID_TBFaraiandEgra, {
                            ClsTBFaraiandEgraData._Col_Level & _Sql_Number,
                            ClsTBFaraiandEgraData._Col_ID_TBFaraiand & _Sql_Number,
                            ClsTBFaraiandEgraData._Col_ID_User & _Sql_Number,
                            ClsTBFaraiandEgraData._Col_ID_GroupUser & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی اجرای فرآیندها")
    End Function

    ''' <summary>
    ''' ویرایش جدول یک
    ''' </summary>
    Public Shared Function _Alter_ClsTbOne(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbOne._TablesName, ClsTbOne._Col_ID_TabOne, {
                            ClsTbOne._Col_Sharhe & _Sql_LongText,
                            ClsTbOne._Col_StartDate & _Sql_Text,
                            ClsTbOne._Col_EndDate & _Sql_Text,
                            ClsTbOne._Col_Days & _Sql_Number,
                            ClsTbOne._Col_Month & _Sql_Number,
                            ClsTbOne._Col_Years & _Sql_Number,
                            ClsTbOne._Col_SharheBime & _Sql_LongText,
                            ClsTbOne._Col_DaysBime & _Sql_Number,
                            ClsTbOne._Col_MonthsBime & _Sql_Number,
                            ClsTbOne._Col_YearsBime & _Sql_Number,
                            ClsTbOne._Col_Id_TbPrs & _Sql_Number,
                            ClsTbOne._Col_ID_TbH580 & _Sql_Number,
                            ClsTbOne._Col_ID_TbUser & _Sql_Number,
                            ClsTbOne._Col_Type_For_Form_TbOne & _Sql_Number,
                            ClsTbOne._Col_By_Sanavat_Bime_TbOne & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی جدول یک", True, ClsTbOne._Col_ID_TabOne_Transfer)
    End Function

    ''' <summary>
    ''' ویرایش جدول سه
    ''' </summary>
    Public Shared Function _Alter_ClsTbThree(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbThree._TablesName, ClsTbThree._Col_ID_TbThree, {
                            ClsTbThree._Col_Sharhe & _Sql_LongText,
                            ClsTbThree._Col_StartDate & _Sql_Text,
                            ClsTbThree._Col_EndDate & _Sql_Text,
                            ClsTbThree._Col_Days & _Sql_Number,
                            ClsTbThree._Col_Months & _Sql_Number,
                            ClsTbThree._Col_Years & _Sql_Number,
                            ClsTbThree._Col_Id_TbPrs & _Sql_Number,
                            ClsTbThree._Col_ID_TbH580 & _Sql_Number,
                            ClsTbThree._Col_ID_TbUser & _Sql_Number,
                            ClsTbThree._Col_AccetedInSanavat_TbThree & _Sql_Number,
                            ClsTbThree._Col_Type_For_Form_TbThree & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی جدول سه", True, ClsTbThree._Col_ID_TbThree_Transfer)
    End Function

    ''' <summary>
    ''' ویرایش جدول چهار
    ''' </summary>
    Public Shared Function _Alter_ClsTbFour(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbFour._TablesName, ClsTbFour._Col_ID_TbFour, {
                            ClsTbFour._Col_Sharhe & _Sql_LongText,
                            ClsTbFour._Col_StartDate & _Sql_Text,
                            ClsTbFour._Col_EndDate & _Sql_Text,
                            ClsTbFour._Col_Days & _Sql_Number,
                            ClsTbFour._Col_Months & _Sql_Number,
                            ClsTbFour._Col_Years & _Sql_Number,
                            ClsTbFour._Col_DayToDay & _Sql_Number,
                            ClsTbFour._Col_DtMadrak & _Sql_Text,
                            ClsTbFour._Col_SnMadrak & _Sql_Text,
                            ClsTbFour._Col_DtVariz & _Sql_Text,
                            ClsTbFour._Col_Tozih & _Sql_LongText,
                            ClsTbFour._Col_Bedhi & _Sql_Number,
                            ClsTbFour._Col_MabKsr & _Sql_Text,
                            ClsTbFour._Col_Id_TbPrs & _Sql_Number,
                            ClsTbFour._Col_ID_TbH580 & _Sql_Number,
                            ClsTbFour._Col_ID_TbUser & _Sql_Number,
                            ClsTbFour._Col_Type_For_Form_TbFour & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی جدول چهار", True, ClsTbFour._Col_ID_TbFour_Transfer)
    End Function

    ''' <summary>
    ''' ویرایش جدول شرایط
    ''' </summary>
    Public Shared Function _Alter_ClsTbConditionsData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbConditionsdata._TablesName, ClsTbConditionsdata._Col_Id_TbConditions, {
                            ClsTbConditionsdata._Col_Type & _Sql_Number,
                            ClsTbConditionsdata._Col_Value & _Sql_Number,
                            ClsTbConditionsdata._Col_TypeAlert & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی شرایط")
    End Function

    ''' <summary>
    ''' ویرایش جدول انتقال پرسنل
    ''' </summary>
    Public Shared Function _Alter_ClsTbPrsEnteghalData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbPrsEnteghalData._TablesName, ClsTbPrsEnteghalData._Col_Id_TbPrsEnteghal, {
                            ClsTbPrsEnteghalData._Col_Enteghal & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_TypeEnteghal & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_OstanMabda & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_MantagheMabda & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Post & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_AllatEnteghal & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_DtStartEnteghal & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_DtEndEnteghal & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_GorohTadris & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_DorehTadris & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Emtiaz & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_IO_Ostan & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_IO_Enteghal & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Address & _Sql_LongText,
                            ClsTbPrsEnteghalData._Col_Dt & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Name & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_DtRegister & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_NFather & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Code & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Madrak & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_ReshtehTahsili & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Jensiat & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Taahol & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Sal & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Mah & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Roz & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_SalTagrobe & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_MahTagrobe & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_RozTagrobe & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_TypeEstekhdam & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_TypeIsar & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Tel & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Mob & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_ShHesab & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_TypeSandoughBaz & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Code_Wife & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Cancel_Wife & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Status & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_Manategh & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_SanvatKhedmat & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_MantagheMaghsad & _Sql_Text,
                            ClsTbPrsEnteghalData._Col_OstanMaghsad & _Sql_Text},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی انتقال پرسنل")
    End Function

    ''' <summary>
    ''' ویرایش جدول ارجاع انتقال
    ''' </summary>
    Public Shared Function _Alter_ClsTbErgaTransferData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbErgaTransferData._Tablesname, ClsTbErgaTransferData._Col_ID_TbErgaTransfer, {
                            ClsTbErgaTransferData._Col_dt & _Sql_Text,
                            ClsTbErgaTransferData._Col_Status & _Sql_Number,
                            ClsTbErgaTransferData._Col_Id_TbPrsEnteghal & _Sql_Number,
                            ClsTbErgaTransferData._Col_Id_User & _Sql_Number,
                            ClsTbErgaTransferData._Col_ID_UserErga & _Sql_Number,
                            ClsTbErgaTransferData._Col_paraf_TbErgaTransfer & _Sql_Text,
                            ClsTbErgaTransferData._Col_ID_TbErgaTransfer_Erga & _Sql_Number,
                            ClsTbErgaTransferData._Col_GorohTadrisErga & _Sql_Number,
                            ClsTbErgaTransferData._Col_DorehTasiliErga & _Sql_Number,
                            ClsTbErgaTransferData._Col_PostErga & _Sql_Number,
                            ClsTbErgaTransferData._Col_MantagheErga & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی ارجاع انتقال")
    End Function

    ''' <summary>
    ''' ویرایش جدول جزئیات بدهی کسور
    ''' </summary>
    Public Shared Function _Alter_ClsTbDBedehiKosorData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbDBedehiKosorData._TablesName, ClsTbDBedehiKosorData._Col_ID_TbDBedehiKosor, {
                            ClsTbDBedehiKosorData._Col_ID_TbHBedehiKosor & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_DtStart & _Sql_Text,
                            ClsTbDBedehiKosorData._Col_DtEnd & _Sql_Text,
                            ClsTbDBedehiKosorData._Col_Sharhe & _Sql_LongText,
                            ClsTbDBedehiKosorData._Col_sal_TbDBedehiKosor & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_mah_TbDBedehiKosor & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_roz_TbDBedehiKosor & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_Type & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_Dt_Register & _Sql_Text,
                            ClsTbDBedehiKosorData._Col_ID_Log_TbDBedehiKosor & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_Sn_Govahi & _Sql_Text,
                            ClsTbDBedehiKosorData._Col_Dt_Sodor_Govahi & _Sql_Text,
                            ClsTbDBedehiKosorData._Col_ID_TbUser & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_For_TypeBedehi_TbDBedehiKosor & _Sql_Number,
                            ClsTbDBedehiKosorData._Col_ID_TbHokms & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی جزئیات بدهی کسور", True, ClsTbDBedehiKosorData._Col_ID_TbDBedehiKosor_Transfer)
    End Function

    ''' <summary>
    ''' ویرایش جدول مبالغ بدهی کسور
    ''' </summary>
    Public Shared Function _Alter_ClsTbFiBedehiKosorData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbFiBedehiKosorData._TablesName, ClsTbFiBedehiKosorData._Col_ID_TbFiBedehiKosor, {
                            ClsTbFiBedehiKosorData._Col_ID_TbHBedehiKosor & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_Sahm_Mostakhdem & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_FiGhest & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_TedadGhest & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_Nerkh & _Sql_Decimal,
                            ClsTbFiBedehiKosorData._Col_Sahm_Mostakhdem_H & _Sql_Text,
                            ClsTbFiBedehiKosorData._Col_Mabna & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_Sharh_TbFiBedehiKosor & _Sql_LongText,
                            ClsTbFiBedehiKosorData._Col_ID_TbUser & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_Sahm_Karfarma & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_ID_TbDBedehiKosor & _Sql_Number,
                            ClsTbFiBedehiKosorData._Col_Priority & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی مبالغ بدهی کسور", True, ClsTbFiBedehiKosorData._Col_ID_TbFiBedehiKosor_Transfer)
    End Function

    ''' <summary>
    ''' ویرایش جدول سال ها
    ''' </summary>
    Public Shared Function _Alter_ClsTbYearsData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbYearsData._TablesName, ClsTbYearsData._Col_ID_TbYears, {
                            ClsTbYearsData._Col_Status & _Sql_Number,
                            ClsTbYearsData._Col_Name & _Sql_Text},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی سال ها")
    End Function

    ''' <summary>
    ''' ویرایش جدول سرفصل احکام دریافتی. Serial is numeric as in the Data class's column and the
    ''' program's copies of the table. Col377 and Col379 (named by the constants of Tb77) are read
    ''' as Tb37 columns by ClsTbHokmBazneshastegiConfirmedAccess and
    ''' ClsTbItemHokmBazneshastegiConfirmedView.
    ''' </summary>
    Public Shared Function _Alter_ClsTbInputHeaderAllHokmData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbInputHeaderAllHokmData._TablesName, ClsTbInputHeaderAllHokmData._Col_ID_TbInputHeaderAllHokm, {
                            ClsTbInputHeaderAllHokmData._Col_Code & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_DtEjra & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_Post & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_RotbehShoghli & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_PerfectTalent & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_Tabaghe & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_ID_TbPrs & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_Serial & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_RotbeHerfei_TbInputHeaderAllHokm & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_Raste_TbInputHeaderAllHokm & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_TypeEstekhdam_TbInputHeaderAllHokm & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_TypeIsar_TbInputHeaderAllHokm & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_GradeRotbe & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_Course & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_ChildNo & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_Rank & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_EventCode & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_DtTimeModified_TbInputHeaderAllHokm & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_DtSodor & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_NoSodor & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_Madrak & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_ReshteMadrak & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_ReshteShoghli & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_CodePost & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_StatusTaahol & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_Type_TbInputHeaderAllHokm & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_BandZ_TbInputHeaderAllHokm & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm & _Sql_Text,
                            ClsTbInputHeaderAllHokmData._Col_YearGov & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_MonthGov & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_DayGov & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_YearErfaghi & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_MonthErfaghi & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_DayErfaghi & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_Yearbaz & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_Monthbaz & _Sql_Number,
                            ClsTbInputHeaderAllHokmData._Col_Daybaz & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_CodePardakht & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_Fi & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی سرفصل احکام دریافتی", True)
    End Function

    ''' <summary>
    ''' ویرایش جدول اقلام احکام دریافتی
    ''' </summary>
    Public Shared Function _Alter_ClsTbInputDetailAllHokmData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbInputDetailAllHokmData._TablesName, ClsTbInputDetailAllHokmData._Col_ID_TbInputDetailAllHokm, {
                            ClsTbInputDetailAllHokmData._Col_Code & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_CodePardakht & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_Fi & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_Score & _Sql_Decimal,
                            ClsTbInputDetailAllHokmData._Col_ID_TbPrs & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_Serial & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_DtTimeModified_TbInputDetailAllHokm & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_Sal_TbInputDetailAllHokm & _Sql_Number,
                            ClsTbInputDetailAllHokmData._Col_Type_TbInputDetailAllHokm & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی اقلام احکام دریافتی", True)
    End Function

    ''' <summary>
    ''' ویرایش جدول سرفصل احکام فرم 580
    ''' </summary>
    Public Shared Function _Alter_ClsTbHeaderHokm580Data(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbHeaderHokm580Data._TablesName, ClsTbHeaderHokm580Data._Col_ID_TbHeaderHokm580, {
                            ClsTbHeaderHokm580Data._Col_ID_TbPrs & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_ID_TbH580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_ID_TbUser & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_DtStart_TbHeaderHokm580 & _Sql_Text,
                            ClsTbHeaderHokm580Data._Col_DtEnd_TbHeaderHokm580 & _Sql_Text,
                            ClsTbHeaderHokm580Data._Col_Per_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Tabaghe_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_RotbeShoghli_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_PerfectTalent_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Post_TbHeaderHokm580 & _Sql_Text,
                            ClsTbHeaderHokm580Data._Col_MSum_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Sal_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Raste_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Type_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_ChildNo_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Show_None_Calc_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Course_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_TypeEstekhdam_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_TypeIsar_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_RotbeHerfei_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Score_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_GradeRotbe_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Tabaghe_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_RotbeShoghli_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_PerfectTalent_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_RotbeHerfei_Hokm_TbHeaderHokm580 & _Sql_Decimal,
                            ClsTbHeaderHokm580Data._Col_GradeRotbe_Hokm_TbHeaderHokm580 & _Sql_Decimal,
                            ClsTbHeaderHokm580Data._Col_DarsadZarib_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Course_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Raste_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Load_From_Personli_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Post_Maghamat_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Post_Maghamat_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Calculated_Parameter_TbHeaderHokm580 & _Sql_LongText,
                            ClsTbHeaderHokm580Data._Col_Current_Parameter_TbHeaderHokm580 & _Sql_LongText,
                            ClsTbHeaderHokm580Data._Col_Rank_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Rank_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Last_Tadil_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Max_Score_Tadil_Hokm_TbHeaderHokm580 & _Sql_Decimal,
                            ClsTbHeaderHokm580Data._Col_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 & _Sql_Decimal,
                            ClsTbHeaderHokm580Data._Col_Max_Score_Tadil_TbHeaderHokm580 & _Sql_Decimal,
                            ClsTbHeaderHokm580Data._Col_Max_Score_TafavotBandYe98_TbHeaderHokm580 & _Sql_Decimal,
                            ClsTbHeaderHokm580Data._Col_CodePost_Calrorio_TbHeaderHokm580 & _Sql_Number,
                            ClsTbHeaderHokm580Data._Col_Type_For_Form_TbHeaderHokm580 & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی سرفصل احکام فرم 580", True, ClsTbHeaderHokm580Data._Col_ID_TbHeaderHokm580_Transfer)
    End Function

    ''' <summary>
    ''' ویرایش جدول مناطق
    ''' </summary>
    Public Shared Function _Alter_ClsTbMantagheData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbMantagheData._TablesName, ClsTbMantagheData._Col_ID_TbMantaghe, {
                            ClsTbMantagheData._Col_NameMantaghe & _Sql_Text,
                            ClsTbMantagheData._Col_CodeMantaghe & _Sql_Number,
                            ClsTbMantagheData._Col_ID_TbOstan & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی مناطق")
    End Function

    ''' <summary>
    ''' ویرایش جدول مقاطع
    ''' </summary>
    Public Shared Function _Alter_ClsTbMaghtaData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbMaghtaData._TablesName, ClsTbMaghtaData._Col_ID_TbMaghta, {
                            ClsTbMaghtaData._Col_NameMaghta & _Sql_Text,
                            ClsTbMaghtaData._Col_CodeMaghta & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی مقاطع")
    End Function

    ''' <summary>
    ''' ویرایش جدول جزئیات ابلاغ
    ''' </summary>
    Public Shared Function _Alter_ClsTbDetailEblaghData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbDetailEblaghData._TablesName, ClsTbDetailEblaghData._Col_ID_TbDetailEblagh, {
                            ClsTbDetailEblaghData._Col_ID_TbPrs & _Sql_Number,
                            ClsTbDetailEblaghData._Col_ID_TbPost & _Sql_Number,
                            ClsTbDetailEblaghData._Col_ID_TbMaghta & _Sql_Number,
                            ClsTbDetailEblaghData._Col_ID_TbMantaghe & _Sql_Number,
                            ClsTbDetailEblaghData._Col_ID_TbTadris & _Sql_Number,
                            ClsTbDetailEblaghData._Col_ID_TbKhedmat & _Sql_Number,
                            ClsTbDetailEblaghData._Col_ID_TbYears & _Sql_Number,
                            ClsTbDetailEblaghData._Col_Type_Eblagh & _Sql_Number,
                            ClsTbDetailEblaghData._Col_Status_Eblagh & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی جزئیات ابلاغ")
    End Function

    ''' <summary>
    ''' ویرایش جدول تدریس
    ''' </summary>
    Public Shared Function _Alter_ClsTbTadrisData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbTadrisData._TablesName, ClsTbTadrisData._Col_ID_TbTadris, {
                            ClsTbTadrisData._Col_CodeTadris & _Sql_Number,
                            ClsTbTadrisData._Col_NameTadris & _Sql_Text},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی تدریس")
    End Function

    ''' <summary>
    ''' ویرایش جدول واحدها
    ''' </summary>
    Public Shared Function _Alter_ClsTbVahedData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsTbVahedData._TablesName, ClsTbVahedData._Col_ID_TbVahed, {
                            ClsTbVahedData._Col_CodeVahed & _Sql_Number,
                            ClsTbVahedData._Col_NameVahed & _Sql_Text,
                            ClsTbVahedData._Col_ID_TbMantagh & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی واحدها")
    End Function

    ''' <summary>
    ''' ویرایش جدول ابلاغ ها
    ''' </summary>
    Public Shared Function _Alter_ClsEblaghData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Return _Alter_Table(ClsEblaghData._TablesName, ClsEblaghData._Col_ID_TbEblagh, {
                            ClsEblaghData._Col_Code & _Sql_Text,
                            ClsEblaghData._Col_DtSodor & _Sql_Text,
                            ClsEblaghData._Col_DtStart & _Sql_Text,
                            ClsEblaghData._Col_Maghta & _Sql_Text,
                            ClsEblaghData._Col_PostGhabl & _Sql_Text,
                            ClsEblaghData._Col_PostJadid & _Sql_Text,
                            ClsEblaghData._Col_StatusGhabl & _Sql_Text,
                            ClsEblaghData._Col_StatusJadid & _Sql_Text,
                            ClsEblaghData._Col_ID_TbPrs & _Sql_Number},
                            _Var_Type_DataBase, _strPath, "خطا در به روزرسانی ابلاغ ها")
    End Function

#End Region

End Class
