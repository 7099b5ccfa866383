' Brings tables Tb92, Tb93 and Tb94 to the expected layout for a chosen database kind, using one
' function per table, and each function returns whether its last SQL step succeeded. Every
' function runs the same sequence: resolve the kind, drop the table for Calrorio_Send, probe it
' with a Select, then either create it whole or walk the matching data class's Columns to alter or
' add each column. Network and Local_SqlExperss get numeric(18,0) keys and varbinary(max) data
' columns. Local, Transfer, Calrorio_Send and Calrorio_Receive get bigint keys with numeric and
' nvarchar(4000) data columns. Each function keeps one ClsDataBase, so _StrSql must be set just
' before each _ExecuteDatabase call.
Imports misarel.ClsGlobal
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

 
#Region "Tables"

    ''' <summary>
    ''' Returns True when Tb92 was created, or when every column step succeeded. The first False
    ''' stops the work and is returned. With both arguments at their defaults, the function targets
    ''' _Current_DataBase and passes an empty path to _ExecuteDatabase.
    ''' </summary>
    Public Function _Alter_ClsTbXHokmTypeData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim It_IsOk As Boolean = False
        Dim ClsTbXHokmTypeData As New ClsTbXHokmTypeData
        Dim CCls As New ClsDataBase
        ' Resolving None here means later checks compare against a concrete kind. The IIf in each
        ' execute call can then fall back to _Current_DataBase only when that value is itself
        ' None.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase

        'Start Drop Table Tb92
        If _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Then
            ' Dropping first sends Calrorio_Send through the create branch below. The check below
            ' overwrites the drop's result, so a failed drop is not reported.
            CCls._StrSql = "Drop Table Tb92"
            It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        'End Drop Table Tb92

        'Start Check Table Is Exist
        CCls._StrSql = "Select * From Tb92"
        ' This Select doubles as an existence test. A failed query is read as a missing table and
        ' leads to the create branch; a successful one leads to the per-column pass.
        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        'End Check Table Is Exist

        'Start Create Table If Table Is Not Exist
        If Not It_IsOk Then
            ' The CREATE text is built in pieces. The key column ends with a comma and the last
            ' data column closes the parenthesis, so any added column must keep that punctuation.
            CCls._StrSql = " create Table Tb92 ( "
            'Type Id

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' Network and Local_SqlExperss use numeric(18,0) for the identity key, while the
                ' four kinds in the ElseIf use bigint.
                CCls._StrSql &= "Col2029 numeric(18,0) identity(1,1) primary key,"
            ElseIf _Var_Type_DataBase = _TypeDataBase.Local Or _Var_Type_DataBase = _TypeDataBase.Transfer Or _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Or _Var_Type_DataBase = _TypeDataBase.Calrorio_Receive Then
                CCls._StrSql &= "Col2029 bigint identity(1,1) primary key,"
            End If
            'End Type Id

            'Start Insert Column
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' On these two kinds all three data columns are varbinary(max), so values written
                ' to them must be binary rather than numbers or text.
                CCls._StrSql &= "Col2030 varbinary(max) not Null,"
                CCls._StrSql &= "Col2031 varbinary(max) not Null,"
                CCls._StrSql &= "Col2032 varbinary(max) not Null)"

            Else
                ' For every other kind, Col2030 holds an integer of up to 18 digits, and Col2031
                ' and Col2032 hold text of up to 4000 characters.
                CCls._StrSql &= "Col2030 numeric(18,0) not Null,"
                CCls._StrSql &= "Col2031 nvarchar(4000) not Null,"
                CCls._StrSql &= "Col2032 nvarchar(4000) not Null)"
            End If
            'End Insert Column
            It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            'Start Check Is Column Is Exist In Table 
        Else
            ' i walks the data class's Columns in order. The loops below run only while It_IsOk is
            ' True, and on entry it holds the success of the table probe.
            Dim i As Integer = 0
            'End Check Is Column Is Exist In Table

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' For each column, a Select on that one column tests whether it exists. Its result
                ' decides between altering the column and adding it.
                Do While i < ClsTbXHokmTypeData.Columns.Count And It_IsOk
                    CCls._StrSql = "Select " & ClsTbXHokmTypeData.Get_ColumnName(ClsTbXHokmTypeData.Columns(i).ColumnName) & " From Tb92"

                    It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Example: an existing column gives " Alter Table Tb92 alter Column <name>",
                    ' and a missing one gives " Alter Table Tb92 Add <name>". The inner IIf always
                    ' yields " Add " on this branch and " Add Column " on the other.
                    CCls._StrSql = " Alter Table Tb92" & IIf(It_IsOk, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXHokmTypeData.Get_ColumnName(ClsTbXHokmTypeData.Columns(i).ColumnName)

                    ' The key column gets an identity definition whose precision comes from
                    ' GetMaxLength. Every other column becomes nullable varbinary(max), so
                    ' existing columns are retyped to it.
                    Select Case ClsTbXHokmTypeData.Columns(i).ColumnName

                        Case "ID_TbXHokmType"
                            CCls._StrSql &= " numeric(" & ClsTbXHokmTypeData.GetMaxLength(ClsTbXHokmTypeData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            CCls._StrSql &= " varbinary(max)  Null "
                    End Select
                    ' The key column's statement is built but not executed. For that column,
                    ' It_IsOk keeps the result of its Select probe, so a missing key column ends
                    ' the loop as a failure.
                    If ClsTbXHokmTypeData.Columns(i).ColumnName.ToLower <> "ID_TbXHokmType".ToLower Then
                        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    ' A failure shows a message box, and the loop condition then ends the pass, so
                    ' one call shows at most one message.
                    If Not It_IsOk Then
                        MsgBox("خطا در به روزرسانی نوع حکم صندوق بازنشستگی کشوری")
                    End If
                    i += 1
                Loop
            Else
                ' This is the same walk for the remaining kinds. It differs only in the column
                ' types below and in using " Add Column " for a missing column.
                Do While i < ClsTbXHokmTypeData.Columns.Count And It_IsOk
                    CCls._StrSql = "Select " & ClsTbXHokmTypeData.Get_ColumnName(ClsTbXHokmTypeData.Columns(i).ColumnName) & " From Tb92"

                    It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    CCls._StrSql = " Alter Table Tb92" & IIf(It_IsOk, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXHokmTypeData.Get_ColumnName(ClsTbXHokmTypeData.Columns(i).ColumnName)

                    ' Example: an existing Hokm_Code_TbXHokmType gives " Alter Table Tb92 alter
                    ' Column <name> numeric(18,0)  Null". The two text columns become nullable
                    ' nvarchar(4000).
                    Select Case ClsTbXHokmTypeData.Columns(i).ColumnName

                        Case "ID_TbXHokmType"
                            CCls._StrSql &= " bigint identity(1,1) primary key "
                        Case "Hokm_Desc_TbXHokmType", "indexed_name_TbXHokmType"
                            CCls._StrSql &= " nvarchar(4000)  Null "
                        Case "Hokm_Code_TbXHokmType"
                            CCls._StrSql &= " numeric(18,0)  Null "
                    End Select
                    ' Only non-key columns are executed. The bigint identity text from the key
                    ' case is discarded just as on the other branch.
                    If ClsTbXHokmTypeData.Columns(i).ColumnName.ToLower <> "ID_TbXHokmType".ToLower Then
                        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If Not It_IsOk Then
                        MsgBox("خطا در به روزرسانی نوع حکم صندوق بازنشستگی کشوری")
                    End If
                    i += 1
                Loop

            End If

            'End Create Table If Table Is Not Exist
        End If

        ' On the create path this is the CREATE result. Otherwise it is the last probe or alter
        ' result, so True means no executed step reported failure.
        Return It_IsOk

    End Function

   

    ''' <summary>
    ''' Keeps Tb93 in line with ClsTbXIncData using the same drop, probe and create-or-alter
    ''' sequence as the Tb92 function, with two data columns instead of three.
    ''' </summary>
    Public Function _Alter_ClsTbXIncData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim It_IsOk As Boolean = False
        Dim ClsTbXIncData As New ClsTbXIncData
        Dim CCls As New ClsDataBase
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase

        'Start Drop Table Tb93
        If _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Then
            ' As with Tb92, dropping makes Calrorio_Send rebuild Tb93 on every call, so its
            ' earlier rows are lost.
            CCls._StrSql = "Drop Table Tb93"
            It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        'End Drop Table Tb93

        'Start Check Table Is Exist
        CCls._StrSql = "Select * From Tb93"
        ' A failed Select here is treated as a missing table and triggers the CREATE below.
        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        'End Check Table Is Exist

        'Start Create Table If Table Is Not Exist
        If Not It_IsOk Then
            CCls._StrSql = " create Table Tb93 ( "
            'Type Id
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' Col2033 is the identity key: numeric(18,0) on Network and Local_SqlExperss, and
                ' bigint on the four kinds in the ElseIf.
                CCls._StrSql &= "Col2033 numeric(18,0) identity(1,1) primary key,"
            ElseIf _Var_Type_DataBase = _TypeDataBase.Local Or _Var_Type_DataBase = _TypeDataBase.Transfer Or _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Or _Var_Type_DataBase = _TypeDataBase.Calrorio_Receive Then
                CCls._StrSql &= "Col2033 bigint identity(1,1) primary key,"
            End If
            'End Type Id

            'Start Insert Column
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' The closing parenthesis sits on the last data column, so adding a column means
                ' moving it.
                CCls._StrSql &= "Col2034 varbinary(max) not Null,"
                CCls._StrSql &= "Col2035 varbinary(max) not Null) "

            Else
                ' On every other kind, Col2034 is an integer of up to 18 digits and Col2035 is
                ' text of up to 4000 characters.
                CCls._StrSql &= "Col2034 numeric(18,0) not Null,"
                CCls._StrSql &= "Col2035 nvarchar(4000) not Null)"
            End If
            'End Insert Column
            It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            'Start Check Is Column Is Exist In Table 
        Else
            Dim i As Integer = 0
            'End Check Is Column Is Exist In Table

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' It_IsOk is part of the condition, so the first failed probe or alter ends the
                ' walk.
                Do While i < ClsTbXIncData.Columns.Count And It_IsOk
                    CCls._StrSql = "Select " & ClsTbXIncData.Get_ColumnName(ClsTbXIncData.Columns(i).ColumnName) & " From Tb93"

                    It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Existing columns are altered in place, and missing ones are added with " Add
                    ' ", the form this branch's inner IIf always yields.
                    CCls._StrSql = " Alter Table Tb93" & IIf(It_IsOk, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIncData.Get_ColumnName(ClsTbXIncData.Columns(i).ColumnName)

                    Select Case ClsTbXIncData.Columns(i).ColumnName

                        Case "ID_TbXInc"
                            ' Only ID_TbXInc gets the identity definition, and its statement is
                            ' skipped below. All other columns end up as nullable varbinary(max).
                            CCls._StrSql &= " numeric(" & ClsTbXIncData.GetMaxLength(ClsTbXIncData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            CCls._StrSql &= " varbinary(max)  Null "
                    End Select
                    ' Skipping the key leaves It_IsOk equal to that column's probe result, so a
                    ' missing ID_TbXInc ends the loop with a message.
                    If ClsTbXIncData.Columns(i).ColumnName.ToLower <> "ID_TbXInc".ToLower Then
                        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If Not It_IsOk Then
                        ' Shown once at most, because the loop stops right after the failing step.
                        MsgBox("خطا در به روزرسانی کدهای افزایشی صندوق بازنشستگی کشوری")
                    End If
                    i += 1
                Loop
            Else

                ' Same walk for Local, Transfer and the Calrorio kinds, which add missing columns
                ' with " Add Column ".
                Do While i < ClsTbXIncData.Columns.Count And It_IsOk
                    CCls._StrSql = "Select " & ClsTbXIncData.Get_ColumnName(ClsTbXIncData.Columns(i).ColumnName) & " From Tb93"

                    It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    CCls._StrSql = " Alter Table Tb93" & IIf(It_IsOk, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIncData.Get_ColumnName(ClsTbXIncData.Columns(i).ColumnName)

                    Select Case ClsTbXIncData.Columns(i).ColumnName

                        Case "ID_TbXInc"
                            CCls._StrSql &= " bigint identity(1,1) primary key "
                        ' Text_TbXInc and Code_TbXInc get nvarchar(4000) and numeric(18,0), the
                        ' same two types the create branch uses for the data columns.
                        Case "Text_TbXInc"
                            CCls._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXInc"
                            CCls._StrSql &= " numeric(18,0)  Null "
                    End Select
                    If ClsTbXIncData.Columns(i).ColumnName.ToLower <> "ID_TbXInc".ToLower Then
                        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If Not It_IsOk Then
                        MsgBox("خطا در به روزرسانی کد های کدهای افزایشی صندوق بازنشستگی کشوری")
                    End If
                    i += 1

                Loop

            End If
            'End Create Table If Table Is Not Exist
        End If

        ' Returns the result of the CREATE, or of the last column step that ran.
        Return It_IsOk

    End Function

  

    ''' <summary>
    ''' Tb94 version of the same routine, driven by ClsTbXIncScreenData, with its key in Col2036 and
    ''' data in Col2037 and Col2038.
    ''' </summary>
    Public Function _Alter_ClsTbXIncScreenData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim It_IsOk As Boolean = False
        Dim ClsTbXIncScreenData As New ClsTbXIncScreenData
        Dim CCls As New ClsDataBase
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase

        'Start Drop Table Tb94
        If _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Then
            ' Calrorio_Send rebuilds Tb94 on every call, so rows from an earlier run do not
            ' survive.
            CCls._StrSql = "Drop Table Tb94"
            It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If
        'End Drop Table Tb94

        'Start Check Table Is Exist
        CCls._StrSql = "Select * From Tb94"
        ' Success means Tb94 exists and goes to the column pass; failure leads to the CREATE.
        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        'End Check Table Is Exist

        'Start Create Table If Table Is Not Exist
        If Not It_IsOk Then
            CCls._StrSql = " create Table Tb94 ( "
            'Type Id
            
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then

                ' The key type follows the kind, exactly as for Tb92 and Tb93.
                CCls._StrSql &= "Col2036 numeric(18,0) identity(1,1) primary key,"

            ElseIf _Var_Type_DataBase = _TypeDataBase.Local Or _Var_Type_DataBase = _TypeDataBase.Transfer Or _Var_Type_DataBase = _TypeDataBase.Calrorio_Send Or _Var_Type_DataBase = _TypeDataBase.Calrorio_Receive Then
                CCls._StrSql &= "Col2036 bigint identity(1,1) primary key,"
            End If
            'End Type Id

            'Start Insert Column
            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' Both data columns are varbinary(max) here and are declared not Null at creation.
                ' The alter pass below declares them Null instead.
                CCls._StrSql &= "Col2037 varbinary(max) not Null,"
                CCls._StrSql &= "Col2038 varbinary(max) not Null) "

            Else
                ' Other kinds store Col2037 as numeric(18,0) and Col2038 as nvarchar(4000).
                CCls._StrSql &= "Col2037 numeric(18,0) not Null,"
                CCls._StrSql &= "Col2038 nvarchar(4000) not Null)"
            End If
            'End Insert Column
            It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
            'Start Check Is Column Is Exist In Table 
        Else
            Dim i As Integer = 0
            'End Check Is Column Is Exist In Table

            If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then


                ' Per column: probe with a Select, build alter-or-add text, run it unless it is
                ' the key, then stop on the first failure.
                Do While i < ClsTbXIncScreenData.Columns.Count And It_IsOk
                    CCls._StrSql = "Select " & ClsTbXIncScreenData.Get_ColumnName(ClsTbXIncScreenData.Columns(i).ColumnName) & " From Tb94"

                    It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    ' Example: an existing column gives " Alter Table Tb94 alter Column <name>
                    ' varbinary(max)  Null" once the Select Case below appends the type.
                    CCls._StrSql = " Alter Table Tb94" & IIf(It_IsOk, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIncScreenData.Get_ColumnName(ClsTbXIncScreenData.Columns(i).ColumnName)

                    Select Case ClsTbXIncScreenData.Columns(i).ColumnName

                        Case "ID_TbXIncScreen"
                            CCls._StrSql &= " numeric(" & ClsTbXIncScreenData.GetMaxLength(ClsTbXIncScreenData.Columns(i).ColumnName) & ",0) identity(1,1) primary key "
                        Case Else
                            CCls._StrSql &= " varbinary(max)  Null "
                    End Select
                    ' The key's identity statement is never run, so the key column only
                    ' contributes its existence probe to It_IsOk.
                    If ClsTbXIncScreenData.Columns(i).ColumnName.ToLower <> "ID_TbXIncScreen".ToLower Then
                        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If Not It_IsOk Then
                        ' This message appears at most once per call, since the loop condition
                        ' exits after a failure.
                        MsgBox("خطا در به روزرسانی کدهای افزایشی نمابشی صندوق بازنشستگی کشوری")
                    End If
                    i += 1
                Loop
            Else

                ' Non-server kinds use typed columns and " Add Column " for missing ones.
                Do While i < ClsTbXIncScreenData.Columns.Count And It_IsOk
                    CCls._StrSql = "Select " & ClsTbXIncScreenData.Get_ColumnName(ClsTbXIncScreenData.Columns(i).ColumnName) & " From Tb94"

                    It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                    CCls._StrSql = " Alter Table Tb94" & IIf(It_IsOk, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbXIncScreenData.Get_ColumnName(ClsTbXIncScreenData.Columns(i).ColumnName)

                    Select Case ClsTbXIncScreenData.Columns(i).ColumnName

                        Case "ID_TbXIncScreen"
                            CCls._StrSql &= " bigint identity(1,1) primary key "
                        ' The text column maps to nvarchar(4000) and the code column to
                        ' numeric(18,0), matching the CREATE types for this kind.
                        Case "TeXt_TbXIncScreen"
                            CCls._StrSql &= " nvarchar(4000)  Null "
                        Case "Code_TbXIncScreen"
                            CCls._StrSql &= " numeric(18,0)  Null "
                    End Select
                    If ClsTbXIncScreenData.Columns(i).ColumnName.ToLower <> "ID_TbXIncScreen".ToLower Then
                        It_IsOk = CCls._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If

                    If Not It_IsOk Then
                        MsgBox("خطا در به روزرسانی کدهای افزایشی نمابشی صندوق بازنشستگی کشوری")
                    End If
                    i += 1
                Loop

            End If

            'End Create Table If Table Is Not Exist
        End If

        ' True means the CREATE succeeded, or every executed probe and alter up to the end of
        ' Columns did.
        Return It_IsOk

    End Function

#End Region

End Class
