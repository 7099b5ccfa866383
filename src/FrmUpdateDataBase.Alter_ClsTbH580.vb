' Checks and reshapes table Tb69, then repairs its rows, inside a shared function of the form's
' partial class. _Alter_ClsTbH580 probes for Tb69 and either creates it or walks the ClsTbH580Data
' columns. It adds the missing columns and alters the existing ones, using varbinary storage for
' Network and Local_SqlExperss and plain types for the other kinds. A Network or Local_SqlExperss
' table that still has plain columns is handed to _Modify_Table through Temp_Tb69 instead. After a
' successful structure step, rows are pruned by Col798, two date columns are normalised and, for
' encrypted kinds, rows still holding plain values are encrypted. Every statement goes through one
' ClsDataBase object, and its _StrSql is replaced before each call.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Var_Type_DataBase selects the kind of database to work on and defaults to None, which means
    ''' ClsGlobal._Current_DataBase. _strPath is passed unchanged to every ClsDataBase call. The
    ''' method is shared and keeps all of its state in locals, so each call builds its own
    ''' ClsDataBase and ClsTbH580Data objects.
    ''' </summary>
    Public Shared Function _Alter_ClsTbH580(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' _Cls supplies the column list that both column loops walk through by index. Each entry's
        ' ColumnName is the name used in the Select Case type choices, not the name used in Tb69.
        Dim _Cls As New ClsTbH580Data
        Dim _Result As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Select * From Tb69"
        ' Selecting every row of Tb69 serves as an existence test. The code treats a False result
        ' as a missing table, which is then created below, and treats True as an existing table
        ' whose columns are then checked one by one.
        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' Only Network and Local_SqlExperss store every column except Col744 as varbinary(max),
        ' encrypted with EncryptByPassPhrase. Every other kind keeps plain numeric and nvarchar
        ' columns. A None argument is resolved to ClsGlobal._Current_DataBase first.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' A failed probe means Tb69 is built from scratch with the full encrypted layout. The
            ' row clean-up further down still runs, but only if the CREATE statement succeeded.
            If Not _Result Then
                _DataBase._StrSql = " create Table Tb69 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        ' Col744 is the only column not stored as varbinary. It is an identity key
                        ' that starts at 1 and rises in steps of 1, and the later deletes and
                        ' updates find rows by it.
                        _DataBase._StrSql &= "Col744 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col744 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col854 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _DataBase._StrSql &= "Col854 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col744 bigint NULL,"
                End Select
                ' The varbinary columns follow the same order and names as the plain layout in the
                ' other branch and in Temp_Tb69. A new column has to appear in each of those lists
                ' and in the encrypting UPDATE further down, or the layouts drift apart.
                _DataBase._StrSql &= "Col854 varbinary(max) null,"
                _DataBase._StrSql &= "Col746 varbinary(max) null,"
                _DataBase._StrSql &= "Col794 varbinary(max) null,"
                _DataBase._StrSql &= "Col799 varbinary(max) null,"
                _DataBase._StrSql &= "Col747 varbinary(max) null,"
                _DataBase._StrSql &= "Col797 varbinary(max) null,"
                _DataBase._StrSql &= "Col745 varbinary(max) null,"
                _DataBase._StrSql &= "Col776 varbinary(max) null,"
                _DataBase._StrSql &= "Col767 varbinary(max) null,"
                _DataBase._StrSql &= "Col751 varbinary(max) null,"
                _DataBase._StrSql &= "Col775 varbinary(max) null,"
                _DataBase._StrSql &= "Col784 varbinary(max) null,"
                _DataBase._StrSql &= "Col770 varbinary(max) null,"
                _DataBase._StrSql &= "Col769 varbinary(max) null,"
                _DataBase._StrSql &= "Col754 varbinary(max) null,"
                _DataBase._StrSql &= "Col762 varbinary(max) null,"
                _DataBase._StrSql &= "Col791 varbinary(max) null,"
                _DataBase._StrSql &= "Col758 varbinary(max) null,"
                _DataBase._StrSql &= "Col761 varbinary(max) null,"
                _DataBase._StrSql &= "Col749 varbinary(max) null,"
                _DataBase._StrSql &= "Col793 varbinary(max) null,"
                _DataBase._StrSql &= "Col792 varbinary(max) null,"
                _DataBase._StrSql &= "Col795 varbinary(max) null,"
                _DataBase._StrSql &= "Col2157 varbinary(max) null,"
                _DataBase._StrSql &= "Col760 varbinary(max) null,"
                _DataBase._StrSql &= "Col756 varbinary(max) null,"
                _DataBase._StrSql &= "Col779 varbinary(max) null,"
                _DataBase._StrSql &= "Col757 varbinary(max) null,"
                _DataBase._StrSql &= "Col771 varbinary(max) null,"
                _DataBase._StrSql &= "Col788 varbinary(max) null,"
                _DataBase._StrSql &= "Col778 varbinary(max) null,"
                _DataBase._StrSql &= "Col783 varbinary(max) null,"
                _DataBase._StrSql &= "Col768 varbinary(max) null,"
                _DataBase._StrSql &= "Col755 varbinary(max) null,"
                _DataBase._StrSql &= "Col748 varbinary(max) null,"
                _DataBase._StrSql &= "Col772 varbinary(max) null,"
                _DataBase._StrSql &= "Col750 varbinary(max) null,"
                _DataBase._StrSql &= "Col774 varbinary(max) null,"
                _DataBase._StrSql &= "Col764 varbinary(max) null,"
                _DataBase._StrSql &= "Co2128 varbinary(max) null,"
                _DataBase._StrSql &= "Col2116 varbinary(max) null,"
                _DataBase._StrSql &= "Col2117 varbinary(max) null,"
                _DataBase._StrSql &= "Col2118 varbinary(max) null,"
                _DataBase._StrSql &= "Col2115 varbinary(max) null,"
                _DataBase._StrSql &= "Col2119 varbinary(max) null,"
                _DataBase._StrSql &= "Col2120 varbinary(max) null,"
                _DataBase._StrSql &= "Col2306 varbinary(max) null,"
                _DataBase._StrSql &= "Col763 varbinary(max) null,"
                _DataBase._StrSql &= "Col759 varbinary(max) null,"
                _DataBase._StrSql &= "Col765 varbinary(max) null,"
                _DataBase._StrSql &= "Col2131 varbinary(max) null,"
                _DataBase._StrSql &= "Col781 varbinary(max) null,"
                _DataBase._StrSql &= "Col753 varbinary(max) null,"
                _DataBase._StrSql &= "Col785 varbinary(max) null,"
                _DataBase._StrSql &= "Col786 varbinary(max) null,"
                _DataBase._StrSql &= "Col773 varbinary(max) null,"
                _DataBase._StrSql &= "Col780 varbinary(max) null,"
                _DataBase._StrSql &= "Col752 varbinary(max) null,"
                _DataBase._StrSql &= "Col796 varbinary(max) null,"
                _DataBase._StrSql &= "Col790 varbinary(max) null,"
                _DataBase._StrSql &= "Col766 varbinary(max) null,"
                _DataBase._StrSql &= "Col782 varbinary(max) null,"
                _DataBase._StrSql &= "Col777 varbinary(max) null,"
                _DataBase._StrSql &= "Col798 varbinary(max) null,"
                _DataBase._StrSql &= "Col812 varbinary(max) null,"
                _DataBase._StrSql &= "Col819 varbinary(max) null,"
                _DataBase._StrSql &= "Col820 varbinary(max) null,"
                _DataBase._StrSql &= "Col821 varbinary(max) null,"
                _DataBase._StrSql &= "Col822 varbinary(max) null,"
                _DataBase._StrSql &= "Col823 varbinary(max) null,"
                _DataBase._StrSql &= "Col824 varbinary(max) null,"
                _DataBase._StrSql &= "Col825 varbinary(max) null,"
                _DataBase._StrSql &= "Col839 varbinary(max) null,"
                _DataBase._StrSql &= "Col967 varbinary(max) null,"
                _DataBase._StrSql &= "Col936 varbinary(max) null,"
                _DataBase._StrSql &= "Col937 varbinary(max) null,"
                _DataBase._StrSql &= "Col1043 varbinary(max) null,"
                _DataBase._StrSql &= "Col1044 varbinary(max) null,"
                _DataBase._StrSql &= "Col1045 varbinary(max) null,"
                _DataBase._StrSql &= "Col789 varbinary(max)  null) "
                ' None was already resolved to ClsGlobal._Current_DataBase above, so the IIf here
                ' just passes _Var_Type_DataBase through. The result of the CREATE decides whether
                ' the row clean-up runs.
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' _Dt receives the current column list of Tb69, so that the code can detect an
                ' encrypted-kind table whose columns were never converted to varbinary.
                Dim _Dt As New DataTable("Tb69")
                ' Columns are read from the INFORMATION_SCHEMA of the database whose name is
                ' "misarele" followed by ClsGlobal._CurrentMantaghe.
                _DataBase._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & CStr(ClsGlobal._CurrentMantaghe) & "].INFORMATION_SCHEMA.COLUMNS "
                _DataBase._StrSql &= " where TABLE_NAME ='Tb69'"
                ' Col744 is left out because it stays numeric in the encrypted layout. If it were
                ' included, it would count as a non-varbinary column on every run.
                _DataBase._StrSql &= " and COLUMN_NAME <>'Col744'"
                ' If Tb69 is not found in that INFORMATION_SCHEMA, _Dt stays empty, the filtered
                ' count below is 0, and the column loop runs instead.
                _DataBase._ReadData(_Dt, _Var_Type_DataBase, _strPath, False)
                Dim _Dv As New DataView
                _Dv.Table = _Dt
                ' DATA_TYPE holds only the bare type name, such as varbinary or nvarchar, without
                ' a length. The filter therefore keeps exactly the columns that are not varbinary.
                ' For example, if only Col747 is still nvarchar, the count is 1 and the conversion
                ' path is taken.
                _Dv.RowFilter = "DATA_TYPE<>'varbinary'"
                If _Dv.Count <> 0 Then
                    ' Temp_Tb69 repeats the plain layout used for other database kinds. Its Col744
                    ' is a plain numeric(18,0) with no identity, so explicit key values can be
                    ' inserted into it.
                    _DataBase._StrSql = " create Table Temp_Tb69 ( "
                    _DataBase._StrSql &= "Col744 numeric(18,0) ,"
                    _DataBase._StrSql &= "Col854 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col746 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col794 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col799 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col747 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col797 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col745 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col776 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col767 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col751 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col775 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col784 nvarchar(2) null,"
                    _DataBase._StrSql &= "Col770 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col769 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col754 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col762 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col791 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col758 nvarchar(10) null,"
                    _DataBase._StrSql &= "Col761 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col749 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col793 nvarchar(2) null,"
                    _DataBase._StrSql &= "Col792 nvarchar(2) null,"
                    _DataBase._StrSql &= "Col795 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2157 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col760 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col756 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col779 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col757 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col771 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col788 nvarchar(200) null,"
                    _DataBase._StrSql &= "Col778 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col783 nvarchar(2) null,"
                    _DataBase._StrSql &= "Col768 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col755 nvarchar(200) null,"
                    _DataBase._StrSql &= "Col748 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col772 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col750 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col774 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col764 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Co2128 numeric(18,0)  null,"
                    _DataBase._StrSql &= "Col2116 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2117 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2118 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2115 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2119 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2120 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col2306 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col763 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col759 nvarchar(400) null,"
                    _DataBase._StrSql &= "Col765 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col2131 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col781 nvarchar(2) null,"
                    _DataBase._StrSql &= "Col753 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col785 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col786 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col773 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col780 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col752 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col796 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col790 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col766 nvarchar(2) null,"
                    _DataBase._StrSql &= "Col782 nvarchar(2) null,"
                    _DataBase._StrSql &= "Col777 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col798 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col812 nvarchar(100) null,"
                    _DataBase._StrSql &= "Col819 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col820 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col821 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col822 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col823 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col824 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col825 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col839 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col967 numeric(18,0) null,"
                    _DataBase._StrSql &= "Col936 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col937 nvarchar(4000) null,"
                    _DataBase._StrSql &= "Col1043 numeric(2,0) null,"
                    _DataBase._StrSql &= "Col1044 numeric(2,0) null,"
                    _DataBase._StrSql &= "Col1045 numeric(2,0) null,"
                    _DataBase._StrSql &= "Col789 nvarchar(100) null  ) "
                    ' AndAlso calls _Modify_Table only when creating Temp_Tb69 succeeded. It
                    ' receives the table name, the key column and _Dv.Table. DataView.Table
                    ' returns the underlying _Dt, so this is the whole column list, not just the
                    ' filtered rows. Returning here skips the column loop and all of the row
                    ' clean-up below.
                    Return _DataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) AndAlso _Modify_Table("Tb69", "Col744", _Dv.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                ' _Int indexes _Cls.Columns. _Result is True on entry because the existence probe
                ' succeeded, so the loop starts at the first column.
                Dim _Int As Integer = 0
                ' The loop stops at the first column whose statement fails, because _Result is part
                ' of the loop condition. The columns after it are left unchanged until the next
                ' run.
                Do While _Int < _Cls.Columns.Count And _Result
                    ' The probe selects only this one column, and a failed statement is read as
                    ' the column being absent. _AddColumns turns the ClsTbH580Data name into the
                    ' Tb69 column name, and the same call builds the ALTER below, so the probe and
                    ' the ALTER always refer to the same column.
                    _DataBase._StrSql = "Select " & ClsTbH580Data._AddColumns(_Cls.Columns(_Int).ColumnName) & " From Tb69"
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' For a column the probe finds missing, _Result is False at this point. It is
                    ' set again by the execute below, which is why the loop does not stop on a
                    ' column that is merely absent.
                    _DataBase._StrSql = " Alter Table Tb69" + IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbH580Data._AddColumns(_Cls.Columns(_Int).ColumnName)
                    ' In this branch every column except the two identifiers becomes
                    ' varbinary(max) Null, matching the encrypted layout. ID_TbH580 gets the
                    ' numeric identity primary key, and ID_TbH580_Transfer is also varbinary.
                    Select Case _Cls.Columns(_Int).ColumnName
                        Case "ID_TbH580"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint NULL "
                            End Select
                        Case "ID_TbH580_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " varbinary(max) Null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DataBase._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case Else
                            _DataBase._StrSql &= " varbinary(max) Null "
                    End Select
                    ' The statement runs for every column except ID_TbH580. This branch only
                    ' handles Network or Local_SqlExperss, so the Receive part of the test
                    ' excludes nothing here. A failure sets _Result to False, which shows the
                    ' message below and ends the loop.
                    If _Cls.Columns(_Int).ColumnName.ToLower <> "ID_TbH580".ToLower And ((_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive) Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Cls.Columns(_Int).ColumnName.ToLower <> "ID_TbH580_Transfer".ToLower)) Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        If Not _Result Then
                            MsgBox("بروز رسانی ساختار در جدول یوزر مشکل دارد")
                        End If
                    ElseIf Not _Result And _Cls.Columns(_Int).ColumnName.ToLower = "ID_TbH580".ToLower Then
                        ' ID_TbH580 is only touched when the probe failed, so an existing key
                        ' column is never altered. A missing one is added with the identity
                        ' primary key type chosen above.
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' This message appears for any column that left _Result False. A failed ALTER
                    ' or ADD therefore shows both this message and the one above.
                    If Not _Result Then MsgBox("خطا در به روزرسانی سربرگ فرم 580")
                    _Int += 1
                Loop
            End If
        Else
            If Not _Result Then
                ' Other database kinds create Tb69 with plain numeric and nvarchar columns. For
                ' Local and Transfer, Col744 is a bigint identity and Col854 a numeric. For Send
                ' the roles swap: Col854 is the bigint identity key and Col744 is a nullable
                ' bigint.
                _DataBase._StrSql = " create Table Tb69 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _DataBase._StrSql &= "Col744 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _DataBase._StrSql &= "Col744 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col854 numeric(18,0) null,"
                    Case ClsGlobal._TypeDataBase.Send
                        _DataBase._StrSql &= "Col854 bigint identity(1,1) primary key,"
                        _DataBase._StrSql &= "Col744 bigint NULL,"
                End Select
                ' These sizes match the Temp_Tb69 layout and the per-name types in the loop below.
                ' For example, Col747 and Col769 are nvarchar(10), and the date repair below
                ' selects only values shorter than those 10 characters.
                _DataBase._StrSql &= "Col746 numeric(18,0) null,"
                _DataBase._StrSql &= "Col794 numeric(18,0) null,"
                _DataBase._StrSql &= "Col799 numeric(18,0) null,"
                _DataBase._StrSql &= "Col747 nvarchar(10) null,"
                _DataBase._StrSql &= "Col797 nvarchar(100) null,"
                _DataBase._StrSql &= "Col745 numeric(18,0) null,"
                _DataBase._StrSql &= "Col776 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col767 nvarchar(100) null,"
                _DataBase._StrSql &= "Col751 nvarchar(100) null,"
                _DataBase._StrSql &= "Col775 nvarchar(100) null,"
                _DataBase._StrSql &= "Col784 nvarchar(2) Null,"
                _DataBase._StrSql &= "Col770 nvarchar(10) null,"
                _DataBase._StrSql &= "Col769 nvarchar(10) null,"
                _DataBase._StrSql &= "Col754 nvarchar(10) null,"
                _DataBase._StrSql &= "Col762 nvarchar(10) null,"
                _DataBase._StrSql &= "Col791 nvarchar(10) null,"
                _DataBase._StrSql &= "Col758 nvarchar(10) null,"
                _DataBase._StrSql &= "Col761 nvarchar(100) null,"
                _DataBase._StrSql &= "Col749 nvarchar(100) null,"
                _DataBase._StrSql &= "Col793 nvarchar(2) null,"
                _DataBase._StrSql &= "Col792 nvarchar(2) null,"
                _DataBase._StrSql &= "Col795 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2157 numeric(18,0) null,"
                _DataBase._StrSql &= "Col760 nvarchar(100) null,"
                _DataBase._StrSql &= "Col756 nvarchar(100) null,"
                _DataBase._StrSql &= "Col779 nvarchar(100) null,"
                _DataBase._StrSql &= "Col757 nvarchar(100) null,"
                _DataBase._StrSql &= "Col771 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col788 nvarchar(200) null,"
                _DataBase._StrSql &= "Col778 nvarchar(100) null,"
                _DataBase._StrSql &= "Col783 nvarchar(2) null,"
                _DataBase._StrSql &= "Col768 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col755 nvarchar(200) null,"
                _DataBase._StrSql &= "Col748 nvarchar(100) null,"
                _DataBase._StrSql &= "Col772 nvarchar(100) null,"
                _DataBase._StrSql &= "Col750 nvarchar(100) null,"
                _DataBase._StrSql &= "Col774 nvarchar(100) null,"
                _DataBase._StrSql &= "Col764 nvarchar(4000) null,"
                _DataBase._StrSql &= "Co2128 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2116 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2117 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2118 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2115 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2119 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2120 numeric(18,0) null,"
                _DataBase._StrSql &= "Col2306 numeric(18,0) null,"
                _DataBase._StrSql &= "Col763 nvarchar(100) null,"
                _DataBase._StrSql &= "Col759 nvarchar(400) null,"
                _DataBase._StrSql &= "Col765 nvarchar(100) null,"
                _DataBase._StrSql &= "Col2131 nvarchar(100) null,"
                _DataBase._StrSql &= "Col781 nvarchar(2) null,"
                _DataBase._StrSql &= "Col753 nvarchar(100) null,"
                _DataBase._StrSql &= "Col785 nvarchar(100) null,"
                _DataBase._StrSql &= "Col786 nvarchar(100) null,"
                _DataBase._StrSql &= "Col773 nvarchar(100) null,"
                _DataBase._StrSql &= "Col780 nvarchar(100) null,"
                _DataBase._StrSql &= "Col752 nvarchar(100) null,"
                _DataBase._StrSql &= "Col796 nvarchar(100) null,"
                _DataBase._StrSql &= "Col790 nvarchar(100) null,"
                _DataBase._StrSql &= "Col766 nvarchar(2) null,"
                _DataBase._StrSql &= "Col782 nvarchar(2) null,"
                _DataBase._StrSql &= "Col777 nvarchar(100) null,"
                _DataBase._StrSql &= "Col798 numeric(18,0) null,"
                _DataBase._StrSql &= "Col812 nvarchar(100) null,"
                _DataBase._StrSql &= "Col819 numeric(18,0) null,"
                _DataBase._StrSql &= "Col820 numeric(18,0) null,"
                _DataBase._StrSql &= "Col821 numeric(18,0) null,"
                _DataBase._StrSql &= "Col822 numeric(18,0) null,"
                _DataBase._StrSql &= "Col823 numeric(18,0) null,"
                _DataBase._StrSql &= "Col824 numeric(18,0) null,"
                _DataBase._StrSql &= "Col825 numeric(18,0) null,"
                _DataBase._StrSql &= "Col839 numeric(18,0) null,"
                _DataBase._StrSql &= "Col967 numeric(18,0) null,"
                _DataBase._StrSql &= "Col936 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col937 nvarchar(4000) null,"
                _DataBase._StrSql &= "Col1043 numeric(2,0) null,"
                _DataBase._StrSql &= "Col1044 numeric(2,0) null,"
                _DataBase._StrSql &= "Col1045 numeric(2,0) null,"
                _DataBase._StrSql &= "Col789 nvarchar(100)  null) "
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' This is the same probe, then alter-or-add loop as for encrypted storage, but
                ' each column gets its plain type. The loop ends after the last column or at the
                ' first statement that leaves _Result False.
                Dim _Int As Integer = 0
                Do While _Int < _Cls.Columns.Count And _Result
                    _DataBase._StrSql = "Select " & ClsTbH580Data._AddColumns(_Cls.Columns(_Int).ColumnName) & " From Tb69"
                    _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    _DataBase._StrSql = " Alter Table Tb69" + IIf(_Result, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbH580Data._AddColumns(_Cls.Columns(_Int).ColumnName)
                    ' The Case labels are ClsTbH580Data column names, not Tb69 names. Only the
                    ' first matching Case runs, so for a label listed more than once, such as
                    ' GorohErfaghi, MSodor or ID_Mantaghe, the first entry decides the type.
                    ' ID_TbH580_Transfer is numeric(18,0) for Network, Local_SqlExperss, Local and
                    ' Transfer alike.
                    Select Case _Cls.Columns(_Int).ColumnName
                        Case "ID_TbH580"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint NULL "
                            End Select
                        Case "ID_TbH580_Transfer"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _DataBase._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                    _DataBase._StrSql &= " numeric(18,0) null "
                                Case ClsGlobal._TypeDataBase.Send
                                    _DataBase._StrSql &= " bigint identity(1,1) primary key "
                            End Select
                        Case "ID_TbPrs"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "TabagheTashvighi"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "Type_TbH580"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "DtRegister_TbH580"
                            _DataBase._StrSql &= " nvarchar(10) null  "
                        Case "User_Modified"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "ID_Log_TbH580"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "ID_Mantaghe", "ID_Mantaghe_Sodor"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "Address"
                            _DataBase._StrSql &= " nvarchar(4000) null "
                        Case "Bimeh"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "CMeli"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Cshobe"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Day"
                            _DataBase._StrSql &= " nvarchar(2) NULL "
                        Case "DtBargharari"
                            _DataBase._StrSql &= " nvarchar(10) null  "
                        Case "dtEjra"
                            _DataBase._StrSql &= " nvarchar(10) null  "
                        Case "DtBorn"
                            _DataBase._StrSql &= " nvarchar(10) null "
                        Case "dtEstekhdam"
                            _DataBase._StrSql &= " nvarchar(10) null  "
                        Case "Dt_Form"
                            _DataBase._StrSql &= " nvarchar(10) null  "
                        Case "DtMadrak"
                            _DataBase._StrSql &= " nvarchar(10) null  "
                        Case "TypeSandoughBazneshastegi"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Family"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "GorohErfaghi"
                            _DataBase._StrSql &= " nvarchar(2) NULL"
                        Case "GorohErfaghi"
                            _DataBase._StrSql &= " nvarchar(2) NULL"
                        Case "GorohTashvighi"
                            _DataBase._StrSql &= " nvarchar(2) NULL"
                        Case "ID_Mantaghe", "ID_Mantaghe_Sodor"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "Isar"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Jensiat"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "kPosti"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "madrak"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "mBargharariHoghogh"
                            _DataBase._StrSql &= " nvarchar(4000) null  "
                        Case "Mborn"
                            _DataBase._StrSql &= " nvarchar(200) null  "
                        Case "Mob"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Month"
                            _DataBase._StrSql &= " nvarchar(2) NULL"
                        Case "MsBargharari"
                            _DataBase._StrSql &= " nvarchar(4000) null  "
                        Case "MSodor"
                            _DataBase._StrSql &= " nvarchar(200) null  "
                        Case "MSodor"
                            _DataBase._StrSql &= " nvarchar(200) null  "
                        Case "Name"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Nbank"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "NFather"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "Nshobe"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Post"
                            _DataBase._StrSql &= " nvarchar(4000) null  "
                        Case "ID_TbPost"
                            _DataBase._StrSql &= " numeric(18,0) null  "
                        ' All of these names share one numeric(18,0) type, so a single Case serves
                        ' them.
                        Case "CodeDastgah_Calrorio", "CodeShahresatanMahalKhedmat_Calrorio", "CodeMSodor_Calrorio", "CodePost_Calrorio", "CodeMadrak_Calrorio", "CodeReshtehMadrak_Calrorio", "Registered_Calrorio"
                            _DataBase._StrSql &= " numeric(18,0) null  "
                        Case "Raste"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "ReshteMadrak"
                            _DataBase._StrSql &= " nvarchar(400) null  "
                        Case "RotbeShoghli", "PerfectTalent"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Sabghe"
                            _DataBase._StrSql &= " nvarchar(2) NULL "
                        Case "serialSh"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "SeriHarf"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "SeriNumber"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "ShHesab"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "ShMostakhdem"
                            _DataBase._StrSql &= " nvarchar(100) null "
                        Case "ShSh"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "SnDaftarKol"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Sn_Form"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Tabaghe"
                            _DataBase._StrSql &= " nvarchar(2) NULL"
                        Case "Tedad"
                            _DataBase._StrSql &= " nvarchar(2) NULL"
                        Case "Tel"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "TypeEstekhdam"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "TimeRegister_TbH580"
                            _DataBase._StrSql &= " nvarchar(100) null  "
                        Case "Calculated_Parameter_TbH580", "Current_Parameter_TbH580"
                            _DataBase._StrSql &= " nvarchar(4000) null  "
                        Case "ChildNo"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "Status_TbH580"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        Case "Sal_Tajil_TbH580", "Mah_Tajil_TbH580", "Roz_Tajil_TbH580", "Modiriat_TbH580", "Ave_TbH580", "Hogh_TbH580", "Serial_TbH580", "ID_TbUser"
                            _DataBase._StrSql &= " numeric(18,0) null "
                        ' numeric(2,0) holds whole numbers from -99 to 99, so these three columns
                        ' cannot store values of three digits.
                        Case "GradeRotbe", "Rank", "Rank_Hokm"
                            _DataBase._StrSql &= " numeric(2,0) null  "
                    End Select
                    ' One more case is held back compared with the loop above. On Send, an
                    ' ID_TbH580_Transfer column that the probe found is left as it is, so its
                    ' identity primary key is only applied when the column is added. On Receive,
                    ' ID_TbH580_Transfer is never added or altered by this loop.
                    If _Cls.Columns(_Int).ColumnName.ToLower <> "ID_TbH580".ToLower And ((_Var_Type_DataBase <> ClsGlobal._TypeDataBase.Receive) Or (_Var_Type_DataBase = ClsGlobal._TypeDataBase.Receive And _Cls.Columns(_Int).ColumnName.ToLower <> "ID_TbH580_Transfer".ToLower)) And Not (_Result And _Var_Type_DataBase = ClsGlobal._TypeDataBase.Send And _Cls.Columns(_Int).ColumnName.ToLower = "ID_TbH580_Transfer".ToLower) Then
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        If Not _Result Then
                            MsgBox("بروز رسانی ساختار در جدول یوزر مشکل دارد")
                        End If
                    ElseIf Not _Result And _Cls.Columns(_Int).ColumnName.ToLower = "ID_TbH580".ToLower Then
                        ' As in the encrypted loop, a missing ID_TbH580 is added here, and an
                        ' existing one is left unchanged.
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' This message follows the one inside the first branch when an ALTER fails, so
                    ' a failure shows two messages before the loop stops.
                    If Not _Result Then MsgBox("خطا در به روزرسانی سربرگ فرم 580")
                    _Int += 1
                Loop
            End If
        End If
        ' Data clean-up runs only when the structure step ended with _Result True. A create or
        ' alter failure leaves the rows untouched.
        If _Result Then

            ' _Dt, _Row and _Rowcmb are reused by several steps below. _Row and _Rowcmb are
            ' declared as Object, so indexing them by column name is late bound.
            Dim _Dt As New DataTable("New")
            Dim _Row As Object
            Dim _String As String
            Dim _Rowcmb As Object
            Dim _StrEjra As String
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' Among rows whose decrypted Col798 is NULL, '0', '6' or '5', only the row with
                ' the largest Col744 for each decrypted Col746 survives. For example, take rows 3,
                ' 7 and 9 that share one Col746 value, with Col798 of NULL, '6' and '5'. The
                ' subquery returns 9, so rows 3 and 7 are deleted, and a row with Col798 '1' is
                ' untouched. If Col746 does not decrypt, the equality with NULL finds no row, the
                ' subquery yields NULL, and the row is kept.
                _DataBase._StrSql = "delete Tb69 where Col744 <> "
                _DataBase._StrSql &= " ( Select Max( Col744) From Tb69 as Tab where "
                _DataBase._StrSql &= "( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',tab.Col798)) is null "
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',tab.Col798))='0' "
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',tab.Col798))='" & 6 & "'"
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',tab.Col798))='" & 5 & "' )"
                _DataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tab.Col746))=convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col746)) )"
                _DataBase._StrSql &= " and ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) is null "
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))='0' "
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))='" & 6 & "'"
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))='" & 5 & "' )"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' Every row still in that Col798 set is then rewritten to an encrypted '5'. The
                ' numbers are concatenated into quoted strings because the comparison is made on
                ' decrypted nvarchar text, not on numbers.
                _DataBase._StrSql = "Declare @str nvarchar(max);"
                _DataBase._StrSql &= "set @str='" & 5 & "';"
                _DataBase._StrSql &= " Update Tb69 Set Col798 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str)"
                _DataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) is null "
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) = '0' "
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) = '" & 6 & "'"
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) = '" & 5 & "'"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' Col760 values that decrypt to an empty string or '0' are replaced by NULL. This
                ' overwrites _Result from the delete and the Col798 update, so only this statement
                ' decides whether the date repair below runs.
                _DataBase._StrSql = " Update Tb69 Set Col760 = NULL "
                _DataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col760)) = ''"
                _DataBase._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col760))='0'"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                If _Result Then
                    ' This picks rows whose decrypted Col747 is shorter than 10 characters.
                    ' COALESCE turns NULL into '0', and that includes a value that does not
                    ' decrypt, so such rows are picked too and receive the default date below.
                    _DataBase._StrSql = " Select Col744 as ID_TbH580"
                    _DataBase._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col747)) as DtRegister_TbH580"
                    _DataBase._StrSql &= "  From Tb69"
                    _DataBase._StrSql &= " where Len(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col747)),'0'))<10"
                    _Dt = New DataTable("new")
                    _DataBase._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' Each picked row is rebuilt and written back one at a time. _Result keeps
                    ' only the result of the last row's UPDATE, because the loop does not stop on
                    ' a failure.
                    For Each _Rowcmb In _Dt.Rows
                        If Not IsDBNull(_Rowcmb("ID_TbH580")) Then
                            ' The fixed default string is kept for a NULL value and for a numeric
                            ' value that is not exactly 6 characters long.
                            _String = "1388/01/01"
                            If Not IsDBNull(_Rowcmb("DtRegister_TbH580")) Then
                                If IsNumeric(_Rowcmb("DtRegister_TbH580")) Then
                                    ' A 6-digit value is split into three 2-character parts joined
                                    ' by ClsGlobal._Dt_Seplator; for example, 901205 gives 90, 12
                                    ' and 05. The CInt test pads only parts below 10, and a
                                    ' 2-character part already has two digits, so "05" becomes 5
                                    ' and then "05" again.
                                    If _Rowcmb("DtRegister_TbH580").ToString.Length = 6 Then
                                        _String = _Rowcmb("DtRegister_TbH580").ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator
                                        _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(2, 2)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(2, 2)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Substring(2, 2)) & ClsGlobal._Dt_Seplator
                                        _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(4, 2)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(4, 2)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Substring(4, 2))
                                    End If
                                Else
                                    ' Non-numeric text is split on ClsGlobal._Dt_Seplator. The
                                    ' first part is kept and the second and third are zero-padded
                                    ' to two digits. For example, with '/' as the separator,
                                    ' 1390/1/5 becomes 1390/01/05, which is 10 characters long, so
                                    ' the row is not picked again on a later run.
                                    _String = _Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator
                                    _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(1)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(1)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(1)) & ClsGlobal._Dt_Seplator
                                    _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(2)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(2)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(2))
                                End If
                            End If
                            ' The new date goes through a T-SQL variable and is encrypted with the
                            ' same pass phrase. Doubling single quotes keeps a quote in the text
                            ' from ending the literal. Col744 is concatenated straight from the
                            ' value read for that row.
                            _DataBase._StrSql = "Declare @str nvarchar(max);"
                            _DataBase._StrSql &= "set @str='" & _String.Replace("'", "''") & "';"
                            _DataBase._StrSql &= " Update Tb69 Set Col747 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str)"
                            _DataBase._StrSql &= " where Col744 = " & _Rowcmb("ID_TbH580")
                            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    Next
                End If
                ' This runs only when the previous step ended with _Result True. A failed Col747
                ' update skips the execution-date step.
                If _Result Then
                    ' Col769, read here as dtEjra, gets the same repair, but only if the last
                    ' Col747 update left _Result True.
                    _DataBase._StrSql = " Select Col744 as ID_TbH580"
                    _DataBase._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)) as dtEjra"
                    _DataBase._StrSql &= "  From Tb69"
                    _DataBase._StrSql &= " where Len(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)),'0'))<10"
                    _Dt = New DataTable("new")
                    _DataBase._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    For Each _Rowcmb In _Dt.Rows
                        If Not IsDBNull(_Rowcmb("ID_TbH580")) Then
                            _StrEjra = "1388/01/01"
                            If Not IsDBNull(_Rowcmb("dtEjra")) Then
                                If IsNumeric(_Rowcmb("dtEjra")) Then
                                    If _Rowcmb("dtEjra").ToString.Length = 6 Then
                                        _StrEjra = _Rowcmb("dtEjra").ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator
                                        _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Substring(2, 2)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Substring(2, 2)).ToString, _Rowcmb("dtEjra").ToString.Substring(2, 2)) & ClsGlobal._Dt_Seplator
                                        _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Substring(4, 2)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Substring(4, 2)).ToString, _Rowcmb("dtEjra").ToString.Substring(4, 2))
                                    End If
                                Else
                                    ' A value equal to the literal 13  /  / is not split and keeps
                                    ' the default string.
                                    If _Rowcmb("dtEjra") <> "13  /  /" Then
                                        _StrEjra = _Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator
                                        _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(1)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(1)).ToString, _Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(1)) & ClsGlobal._Dt_Seplator
                                        _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(2)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(2)).ToString, _Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(2))
                                    End If
                                End If
                            End If
                            ' The rebuilt value is written back encrypted, one row at a time, in
                            ' the same way as Col747.
                            _DataBase._StrSql = "Declare @str nvarchar(max);"
                            _DataBase._StrSql &= "set @str='" & _StrEjra.Replace("'", "''") & "';"
                            _DataBase._StrSql &= " Update Tb69 Set Col769 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str)"
                            _DataBase._StrSql &= " where Col744 = " & _Rowcmb("ID_TbH580")
                            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    Next
                End If
                ' Rows whose decrypted Col825 is 0 and decrypted Col798 is 1 get an encrypted '1'
                ' in Col825. Comparing the decrypted text with a number makes SQL Server convert
                ' the text to a number. IIf is an ordinary function that evaluates both of its
                ' arguments, so this UPDATE is executed even when _Result is already False; IIf
                ' only decides whether its result is kept.
                _DataBase._StrSql = "Declare @str nvarchar(max);"
                _DataBase._StrSql &= "set @str='1';"
                _DataBase._StrSql &= " Update Tb69 Set Col825 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@str)"
                _DataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)) = 0"
                _DataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) = " & 1
                _Result = IIf(_Result, _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False), _Result)
            Else
                ' The two Long columns are declared on _Dt before _ReadData fills it with the
                ' grouped keys.
                _Dt.Columns.Add("ID_TbH580", GetType(Long))
                _Dt.Columns.Add("ID_TbPrs", GetType(Long))
                ' For plain storage the same pruning is done in two steps. This query returns, for
                ' each Col746 value, the largest Col744 among the rows whose Col798 is NULL, 0, 6
                ' or 5.
                _DataBase._StrSql = " Select Max( Col744) as ID_TbH580,"
                _DataBase._StrSql &= "Col746 as ID_TbPrs,"
                _DataBase._StrSql &= "Max(Col798) as Status_TbH580"
                _DataBase._StrSql &= " From Tb69"
                ' Rows are grouped by Col746 alone, so one row per Col746 value survives across
                ' the whole status set, and it ends up as 5 after the update below.
                _DataBase._StrSql &= " where "
                _DataBase._StrSql &= "(Col798 is null "
                _DataBase._StrSql &= " or Col798 = 0 "
                _DataBase._StrSql &= " or Col798 = " & 6
                _DataBase._StrSql &= " or Col798 = " & 5 & " )"
                _DataBase._StrSql &= " Group by Col746"
                _DataBase._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' The kept keys are listed between a leading and a trailing 0, so the list is
                ' still valid SQL when no key was read. For example, keys 9 and 14 give not in ( 0
                ' ,9,14,0 ), and only rows in the Col798 set that fall outside that list are
                ' deleted.
                _DataBase._StrSql = "delete Tb69 where Col744 not in ( 0 "
                For Each _Row In _Dt.Rows
                    If Not IsDBNull(_Row("ID_TbH580")) Then
                        _DataBase._StrSql &= "," & _Row("ID_TbH580")
                    End If
                Next
                _DataBase._StrSql &= ",0 ) and "
                _DataBase._StrSql &= " ( Col798 is null "
                _DataBase._StrSql &= " or Col798 = 0 "
                _DataBase._StrSql &= " or Col798 = " & 6
                _DataBase._StrSql &= " or Col798 = " & 5 & " )"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' The remaining rows in the set are then set to 5. As in the encrypted branch,
                ' this overwrites the delete's _Result.
                _DataBase._StrSql = " Update Tb69 Set Col798 = " & 5
                _DataBase._StrSql &= " where Col798 is null "
                _DataBase._StrSql &= " or Col798 = 0 "
                _DataBase._StrSql &= " or Col798 = " & 6
                _DataBase._StrSql &= " or Col798 = " & 5
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' Plain Col760 values of '' or '0' become NULL. The result of this last statement
                ' decides whether the next date repair runs.
                _DataBase._StrSql = " Update Tb69 Set Col760 = NULL "
                _DataBase._StrSql &= " where Col760 = '' or Col760='0'"
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            End If
            ' This date repair and the next one follow both branches above, and they read Col747
            ' and Col769 directly, without decryption. Rows are selected and dates rebuilt exactly
            ' as in the decrypting version, including the default for a NULL value.
            If _Result Then
                _DataBase._StrSql = " Select Col744 as ID_TbH580"
                _DataBase._StrSql &= ",Col747 as DtRegister_TbH580"
                _DataBase._StrSql &= "  From Tb69"
                _DataBase._StrSql &= " where Len(coalesce(Col747,'0'))<10"
                _Dt = New DataTable("new")
                _DataBase._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                For Each _Rowcmb In _Dt.Rows
                    If Not IsDBNull(_Rowcmb("ID_TbH580")) Then
                        _String = "1388/01/01"
                        If Not IsDBNull(_Rowcmb("DtRegister_TbH580")) Then
                            If IsNumeric(_Rowcmb("DtRegister_TbH580")) Then
                                If _Rowcmb("DtRegister_TbH580").ToString.Length = 6 Then
                                    _String = _Rowcmb("DtRegister_TbH580").ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator
                                    _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(2, 2)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(2, 2)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Substring(2, 2)) & ClsGlobal._Dt_Seplator
                                    _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(4, 2)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Substring(4, 2)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Substring(4, 2))
                                End If
                            Else
                                _String = _Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator
                                _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(1)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(1)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(1)) & ClsGlobal._Dt_Seplator
                                _String &= IIf(CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(2)) < 10, "0" & CInt(_Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(2)).ToString, _Rowcmb("DtRegister_TbH580").ToString.Split(ClsGlobal._Dt_Seplator)(2))
                            End If
                        End If
                        ' The rebuilt date is written as a plain quoted literal, with any single
                        ' quote doubled.
                        _DataBase._StrSql = " Update Tb69 Set Col747 = '" & _String.Replace("'", "''") & "' "
                        _DataBase._StrSql &= " where Col744 = " & _Rowcmb("ID_TbH580")
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                Next
            End If
            ' This runs only if the last Col747 update left _Result True, or, when no row was
            ' picked, if the step before it did.
            If _Result Then
                _DataBase._StrSql = " Select Col744 as ID_TbH580"
                _DataBase._StrSql &= ",Col769 as dtEjra"
                _DataBase._StrSql &= "  From Tb69"
                _DataBase._StrSql &= " where Len(coalesce(Col769,'0'))<10"
                _Dt = New DataTable("new")
                _DataBase._ReadData(_Dt, IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                For Each _Rowcmb In _Dt.Rows
                    If Not IsDBNull(_Rowcmb("ID_TbH580")) Then
                        _StrEjra = "1388/01/01"
                        If Not IsDBNull(_Rowcmb("dtEjra")) Then
                            If IsNumeric(_Rowcmb("dtEjra")) Then
                                If _Rowcmb("dtEjra").ToString.Length = 6 Then
                                    _StrEjra = _Rowcmb("dtEjra").ToString.Substring(0, 2) & ClsGlobal._Dt_Seplator
                                    _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Substring(2, 2)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Substring(2, 2)).ToString, _Rowcmb("dtEjra").ToString.Substring(2, 2)) & ClsGlobal._Dt_Seplator
                                    _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Substring(4, 2)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Substring(4, 2)).ToString, _Rowcmb("dtEjra").ToString.Substring(4, 2))
                                End If
                            Else
                                ' As in the decrypting version, the literal 13  /  / keeps the
                                ' default string.
                                If _Rowcmb("dtEjra") <> "13  /  /" Then
                                    _StrEjra = _Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(0) & ClsGlobal._Dt_Seplator
                                    _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(1)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(1)).ToString, _Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(1)) & ClsGlobal._Dt_Seplator
                                    _StrEjra &= IIf(CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(2)) < 10, "0" & CInt(_Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(2)).ToString, _Rowcmb("dtEjra").ToString.Split(ClsGlobal._Dt_Seplator)(2))
                                End If
                            End If
                        End If
                        ' Col769 is written back as a plain literal, one row at a time, and
                        ' _Result keeps the last row's outcome.
                        _DataBase._StrSql = " Update Tb69 Set Col769 = '" & _StrEjra.Replace("'", "''") & "' "
                        _DataBase._StrSql &= " where Col744 = " & _Rowcmb("ID_TbH580")
                        _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                Next
            End If
        End If
        ' Decrypting data that was not encrypted with this pass phrase gives NULL. So rows whose
        ' Col839 and Col746 do not decrypt, and are not both NULL, are treated as still holding
        ' plain values, and every column is rewritten as its own encrypted value.
        If _Result Then
            ' Tb69 is joined to itself as TbTemp on Col744, so each row's SET expressions read
            ' that row's own current values and store them encrypted. Col854 is assigned its own
            ' value and Col744 is not touched, so both stay as they are. This UPDATE is built only
            ' for Network and Local_SqlExperss, so for other kinds nothing runs in this block.
            _DataBase._StrSql = " Update Tb69 set "
            _DataBase._StrSql &= "Col854=TbTemp.Col854,"
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _DataBase._StrSql &= "Col745=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col745) ,"
                _DataBase._StrSql &= "Col747=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col747) ,"
                _DataBase._StrSql &= "Col794=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col794) ,"
                _DataBase._StrSql &= "Col797=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col797) ,"
                _DataBase._StrSql &= "Col798=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col798) ,"
                _DataBase._StrSql &= "Col748=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col748) ,"
                _DataBase._StrSql &= "Col749=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col749) ,"
                _DataBase._StrSql &= "Col750=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col750) ,"
                _DataBase._StrSql &= "Col751=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col751) ,"
                _DataBase._StrSql &= "Col752=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col752) ,"
                _DataBase._StrSql &= "Col753=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col753) ,"
                _DataBase._StrSql &= "Col754=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col754) ,"
                _DataBase._StrSql &= "Col755=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col755) ,"
                _DataBase._StrSql &= "Col756=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col756) ,"
                _DataBase._StrSql &= "Col757=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col757) ,"
                _DataBase._StrSql &= "Col758=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col758) ,"
                _DataBase._StrSql &= "Col759=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col759) ,"
                _DataBase._StrSql &= "Col760=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col760) ,"
                _DataBase._StrSql &= "Col761=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col761) ,"
                _DataBase._StrSql &= "Col762=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col762) ,"
                _DataBase._StrSql &= "Col763=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col763) ,"
                _DataBase._StrSql &= "Col764=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col764) ,"
                _DataBase._StrSql &= "Co2128=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Co2128) ,"
                _DataBase._StrSql &= "Col765=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col765) ,"
                _DataBase._StrSql &= "Col2131=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col2131) ,"
                _DataBase._StrSql &= "Col766=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col766) ,"
                _DataBase._StrSql &= "Col767=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col767) ,"
                _DataBase._StrSql &= "Col768=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col768) ,"
                _DataBase._StrSql &= "Col769=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col769) ,"
                _DataBase._StrSql &= "Col770=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col770) ,"
                _DataBase._StrSql &= "Col771=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col771) ,"
                _DataBase._StrSql &= "Col772=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col772) ,"
                _DataBase._StrSql &= "Col773=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col773) ,"
                _DataBase._StrSql &= "Col774=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col774) ,"
                _DataBase._StrSql &= "Col775=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col775) ,"
                _DataBase._StrSql &= "Col776=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col776) ,"
                _DataBase._StrSql &= "Col777=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col777) ,"
                _DataBase._StrSql &= "Col778=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col778) ,"
                _DataBase._StrSql &= "Col779=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col779) ,"
                _DataBase._StrSql &= "Col780=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col780) ,"
                _DataBase._StrSql &= "Col781=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col781) ,"
                _DataBase._StrSql &= "Col782=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col782) ,"
                _DataBase._StrSql &= "Col783=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col783) ,"
                _DataBase._StrSql &= "Col784=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col784) ,"
                _DataBase._StrSql &= "Col785=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col785) ,"
                _DataBase._StrSql &= "Col786=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col786) ,"
                _DataBase._StrSql &= "Col788=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col788) ,"
                _DataBase._StrSql &= "Col789=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col789) ,"
                _DataBase._StrSql &= "Col790=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col790) ,"
                _DataBase._StrSql &= "Col791=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col791) ,"
                _DataBase._StrSql &= "Col795=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col795) ,"
                _DataBase._StrSql &= "Col2157=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col2157) ,"
                _DataBase._StrSql &= "Col793=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col793) ,"
                _DataBase._StrSql &= "Col792=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col792) ,"
                _DataBase._StrSql &= "Col799=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col799) ,"
                _DataBase._StrSql &= "Col812=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col812) ,"
                _DataBase._StrSql &= "Col819=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col819) ,"
                _DataBase._StrSql &= "Col820=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col820) ,"
                _DataBase._StrSql &= "Col821=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col821) ,"
                _DataBase._StrSql &= "Col822=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col822) ,"
                _DataBase._StrSql &= "Col823=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col823) ,"
                _DataBase._StrSql &= "Col824=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col824) ,"
                _DataBase._StrSql &= "Col825=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col825) ,"
                _DataBase._StrSql &= "Col839=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col839) ,"
                _DataBase._StrSql &= "Col746=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col746) ,"
                _DataBase._StrSql &= "Col936=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col936) ,"
                _DataBase._StrSql &= "Col937=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col937) ,"
                _DataBase._StrSql &= "Col967=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col967) ,"
                _DataBase._StrSql &= "Col1044=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col1044) ,"
                _DataBase._StrSql &= "Col1045=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col1045) ,"
                _DataBase._StrSql &= "Col1043=EncryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col1043)"
                _DataBase._StrSql &= " From Tb69 as TbTemp "
                _DataBase._StrSql &= " where "
                _DataBase._StrSql &= "Col744="
                _DataBase._StrSql &= "TbTemp.Col744"
                _DataBase._StrSql &= " and "
                _DataBase._StrSql &= " convert(nvarchar(4000),DecryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col839)) is null "
                _DataBase._StrSql &= " and "
                _DataBase._StrSql &= " convert(nvarchar(4000),DecryptByPassPhrase('" & ClsDataBase._Keys & "',TbTemp.Col746)) is null "
                ' Rows where both Col839 and Col746 are NULL are left out. Those columns also
                ' decrypt to NULL, so without this test such rows would match the two conditions
                ' above.
                _DataBase._StrSql &= " and (TbTemp.Col839 is not null or TbTemp.Col746 is not null) "
                _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            End If
        End If
        ' For plain storage, Col825 changes from 0 to 1 where Col798 is 1. As in the encrypted
        ' version, IIf evaluates both arguments, so the UPDATE runs either way, and _Result stays
        ' False if it already was.
        If _Var_Type_DataBase <> ClsGlobal._TypeDataBase.Network And _Var_Type_DataBase <> ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _DataBase._StrSql = " Update Tb69 Set Col825 = 1"
            _DataBase._StrSql &= " where Col825 = 0"
            _DataBase._StrSql &= " and Col798 = " & 1
            _Result = IIf(_Result, _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False), _Result)
        End If
        ' Col770 is cleared where Col799 is 1, and this step runs whatever _Result held before.
        ' For encrypted storage both columns are compared as decrypted text, and only a Col770
        ' that decrypts counts as IS NOT NULL, so a value that does not decrypt is kept.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _DataBase._StrSql = " Update Tb69 Set Col770 = NULL "
            _DataBase._StrSql &= " where convert(nvarchar(4000),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col770)) is not NULL "
            _DataBase._StrSql &= " and convert(nvarchar(4000),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799)) =  '" & 1 & "'"
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' For plain storage the same clean-up compares the stored values directly, with Col799
            ' compared to the number 1.
            _DataBase._StrSql = " Update Tb69 Set Col770 = NULL "
            _DataBase._StrSql &= " where Col770 is not NULL "
            _DataBase._StrSql &= " and Col799 = " & 1
            _Result = _DataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        ' _Result is reassigned by each statement, and the Col770 update above always runs. So the
        ' value returned is that statement's result, unless the method already returned at the
        ' Temp_Tb69 step.
        Return _Result
    End Function
End Class
