' Brings two tables, Tb114 and Tb72, up to the schema their data classes describe, creating each
' table when it is absent and otherwise adding or altering each mapped column. Each function first
' probes its table with a select through ClsDataBase._ExecuteDatabase and keeps that success flag
' as its running return value, so every later step both reads and overwrites it. Network and
' Local_SqlExperss store values in varbinary(max) columns, and when INFORMATION_SCHEMA still shows
' a column of another type the work is handed to _Modify_Table after a Temp_ table is created.
' Other database kinds use plain numeric columns. The Tb72 function finishes by setting Col2159 to
' 1 wherever it is empty or 0.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when Tb114 exists or was created and each executed column statement
    ''' succeeded. A None kind means ClsGlobal._Current_DataBase, and _strPath is passed unchanged
    ''' to every ClsDataBase call.
    ''' </summary>
    Public Shared Function _Alter_ClsTbMatch_Post_By_Xpost(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        ' Supplies the column list the loops walk. Its Columns collection and the shared
        ' Get_ColumnName mapping together decide which physical columns of Tb114 are touched.
        Dim _ClsTbMatch_Post_By_XpostData As New ClsTbMatch_Post_By_XpostData
        Dim _ClsDataBase As New ClsDataBase
        _ClsDataBase._StrSql = "Select * From Tb114"
        ' The probe's success is the only existence test. False sends either branch into create
        ' Table, and True sends it into the per-column upgrade.
        _Alter_ClsTbMatch_Post_By_Xpost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)

        ' A None argument is resolved to ClsGlobal._Current_DataBase first, so the branch below
        ' follows the kind actually in use.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' Network and Local_SqlExperss get the varbinary layout and a type check against
        ' INFORMATION_SCHEMA. Every other kind goes to the numeric layout in the Else branch.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If _Alter_ClsTbMatch_Post_By_Xpost = False Then
                ' For a fresh table this builds an identity key Col2124 plus two nullable
                ' varbinary(max) columns. The result of this create becomes the return value, and
                ' no column loop follows.
                _ClsDataBase._StrSql = " create Table Tb114 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col2124 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col2124 bigint identity(1,1) primary key,"
                End Select
                _ClsDataBase._StrSql &= "Col2125 varbinary(max) Null,"
                _ClsDataBase._StrSql &= "Col2126 varbinary(max) Null ) "
                _Alter_ClsTbMatch_Post_By_Xpost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Lists each Tb114 column except the key. The catalog is read from the database
                ' whose bracketed name is built from ClsGlobal._CurrentMantaghe, so that global
                ' must already be set for the check to see the right database.
                _ClsDataBase._StrSql = _
                  "select COLUMN_NAME , DATA_TYPE from" & _
                  "[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDataBase._StrSql &= " where TABLE_NAME ='Tb114'"
                _ClsDataBase._StrSql &= " and COLUMN_NAME <>'Col2124'"
                Dim _dt As DataTable = New DataTable("Tb114")
                ' Fills _dt with one row per column, holding COLUMN_NAME and DATA_TYPE.
                _ClsDataBase._ReadData(_dt, _Var_Type_DataBase, _strPath, False)
                Dim _DataView As DataView = New DataView
                _DataView.Table = _dt
                ' Keeps only columns that are not varbinary, which are the ones still in the
                ' numeric layout. An empty view means the table already matches and the rebuild
                ' below is skipped.
                _DataView.RowFilter = "DATA_TYPE<>'varbinary'"
                If _DataView.Count <> 0 Then
                    ' Any remaining non-varbinary column triggers a rebuild, starting with a
                    ' Temp_Tb114 whose three columns are numeric(18,0) and whose key has no
                    ' identity.
                    _ClsDataBase._StrSql = " create Table Temp_Tb114 ( "
                    _ClsDataBase._StrSql &= "Col2124 numeric(18,0) ,"
                    _ClsDataBase._StrSql &= "Col2125 numeric(18,0) null,"
                    _ClsDataBase._StrSql &= "Col2126 numeric(18,0) ) "
                    If _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then
                        ' Passes the table name, key column and the catalog table behind the view,
                        ' which is all of _dt and not only the filtered rows. Its result is
                        ' returned directly, so the column loop below does not run on this path.
                        ' If creating Temp_Tb114 fails, False is returned without calling
                        ' _Modify_Table.
                        Return _Modify_Table("Tb114", "Col2124", _DataView.Table, Nothing, _Var_Type_DataBase, _strPath)
                    Else
                        Return False
                    End If
                End If
                Dim _i As Int32 = 0
                ' Walks the data-class columns while the flag stays True. The first failing
                ' statement ends the loop after its message, and later columns are left
                ' unprocessed.
                While _i < _ClsTbMatch_Post_By_XpostData.Columns.Count And _Alter_ClsTbMatch_Post_By_Xpost
                    ' Columns for which Get_ColumnName returns Nothing are skipped, and the flag
                    ' keeps its previous value.
                    If Not IsNothing(ClsTbMatch_Post_By_XpostData.Get_ColumnName(_ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName)) Then
                        _ClsDataBase._StrSql = "Select " & ClsTbMatch_Post_By_XpostData.Get_ColumnName(_ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName) & " From Tb114"
                        ' Probing the single column tells whether it already exists. This
                        ' overwrites the flag, so a missing column reads as False only until the
                        ' Alter result below replaces it.
                        _Alter_ClsTbMatch_Post_By_Xpost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ' With mapped name N this produces " Alter Table Tb114 alter Column N
                        ' varbinary(max) Null " when the probe succeeded. When the probe failed on
                        ' a server kind it produces " Alter Table Tb114 Add N varbinary(max) Null
                        ' ", and other kinds would get " Add Column ".
                        _ClsDataBase._StrSql = " Alter Table Tb114" & IIf(_Alter_ClsTbMatch_Post_By_Xpost, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbMatch_Post_By_XpostData.Get_ColumnName(_ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName)
                        Select Case _ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName
                            ' Type text for the key column is built but never executed, because
                            ' the check below treats the key as already correct.
                            Case "ID_TbMatch_Post_By_Xpost"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql &= " bigint"
                                    Case ClsGlobal._TypeDataBase.Key
                                    Case ClsGlobal._TypeDataBase.Setup
                                    Case ClsGlobal._TypeDataBase.Network_Read
                                    Case ClsGlobal._TypeDataBase.Receive
                                    Case ClsGlobal._TypeDataBase.Network_Demo
                                    Case ClsGlobal._TypeDataBase.FromTemp
                                End Select
                            Case Else
                                ' On server kinds every non-key column is altered to, or added as,
                                ' nullable varbinary(max).
                                _ClsDataBase._StrSql &= " varbinary(max) Null "
                        End Select
                        ' The comparison ignores case, so a differently cased key name still skips
                        ' execution. The key then counts as success so that the loop moves on.
                        If _ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName.ToLower <> "ID_TbMatch_Post_By_Xpost".ToLower Then
                            _Alter_ClsTbMatch_Post_By_Xpost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        Else
                            _Alter_ClsTbMatch_Post_By_Xpost = True
                        End If
                    End If
                    If _Alter_ClsTbMatch_Post_By_Xpost = False Then
                        ' Shown once for the failing column. Because the flag is now False, the
                        ' While ends after this iteration, and the function returns False.
                        MsgBox("خطا در به روزرسانی جدول دو")
                    End If
                    _i += 1
                End While
            End If
        Else
            If _Alter_ClsTbMatch_Post_By_Xpost = False Then
                ' Non-server creation uses numeric(18,0) columns instead of varbinary. Local and
                ' Transfer get an identity bigint key.
                _ClsDataBase._StrSql = " create Table Tb114 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col2124 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col2124 bigint identity(1,1) primary key,"
                End Select
                _ClsDataBase._StrSql &= "Col2125 numeric(18,0) null,"
                _ClsDataBase._StrSql &= "Col2126 numeric(18,0) null  ) "
                ' As in the server branch, this create result is the final return value.
                _Alter_ClsTbMatch_Post_By_Xpost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim _i As Int32 = 0
                ' This is the same per-column walk as the server branch, with numeric types in
                ' place of varbinary and without the INFORMATION_SCHEMA check beforehand.
                While _i < _ClsTbMatch_Post_By_XpostData.Columns.Count And _Alter_ClsTbMatch_Post_By_Xpost
                    If Not IsNothing(ClsTbMatch_Post_By_XpostData.Get_ColumnName(_ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName)) Then
                        _ClsDataBase._StrSql = "Select " & ClsTbMatch_Post_By_XpostData.Get_ColumnName(_ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName) & " From Tb114"
                        _Alter_ClsTbMatch_Post_By_Xpost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        ' Non-server kinds reach the " Add Column " form when the column probe
                        ' fails, for example " Alter Table Tb114 Add Column N numeric(18,0) null
                        ' ".
                        _ClsDataBase._StrSql = " Alter Table Tb114" & IIf(_Alter_ClsTbMatch_Post_By_Xpost, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbMatch_Post_By_XpostData.Get_ColumnName(_ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName)
                        Select Case _ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName
                            Case "ID_TbMatch_Post_By_Xpost"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql &= " bigint"
                                    Case ClsGlobal._TypeDataBase.Key
                                    Case ClsGlobal._TypeDataBase.Setup
                                    Case ClsGlobal._TypeDataBase.Network_Read
                                    Case ClsGlobal._TypeDataBase.Receive
                                    Case ClsGlobal._TypeDataBase.Network_Demo
                                    Case ClsGlobal._TypeDataBase.FromTemp
                                End Select
                            Case "ID_TbPost", "ID_TbXPost"
                                ' The two reference columns ID_TbPost and ID_TbXPost get an
                                ' explicit nullable numeric(18,0) type in this branch.
                                _ClsDataBase._StrSql &= " numeric(18,0) null "
                        End Select
                        ' The key column is never altered here either. Setting the flag to True
                        ' keeps the walk going past it.
                        If _ClsTbMatch_Post_By_XpostData.Columns.Item(_i).ColumnName.ToLower <> "ID_TbMatch_Post_By_Xpost".ToLower Then
                            _Alter_ClsTbMatch_Post_By_Xpost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        Else
                            _Alter_ClsTbMatch_Post_By_Xpost = True
                        End If
                    End If
                    If _Alter_ClsTbMatch_Post_By_Xpost = False Then
                        ' A failure stops the remaining columns, just as it does in the server
                        ' branch.
                        MsgBox("خطا در به روزرسانی جدول دو")
                    End If
                    _i += 1
                End While
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs the same upgrade for Tb72, with key Col880 and five value columns. After a create or a
    ''' column walk that succeeds, it sets Col2159 to 1 where that column is empty or 0, and that
    ''' update's success becomes the return value.
    ''' </summary>
    Public Shared Function _Alter_ClsTbSakhtiKarPost(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean

        Dim _ClsTbSakhtiKarPostData As New ClsTBSakhtiKarPostData
        Dim _ClsDataBase As New ClsDataBase
        _ClsDataBase._StrSql = "Select * From Tb72"
        ' The probe result decides between create and upgrade and is kept as the running return
        ' value. None is resolved on the next line, so later branches test the real kind.
        _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase

        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If _Alter_ClsTbSakhtiKarPost = False Then
                _ClsDataBase._StrSql = " create Table Tb72 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col880 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col880 bigint identity(1,1) primary key,"
                End Select
                ' Five nullable varbinary(max) value columns follow the identity key. The column
                ' order here differs from the Temp_ and numeric layouts only in text, since
                ' columns are addressed by name.
                _ClsDataBase._StrSql &= "Col881 varbinary(max) Null,"
                _ClsDataBase._StrSql &= "Col884 varbinary(max) Null , "
                _ClsDataBase._StrSql &= "Col883 varbinary(max) Null , "
                _ClsDataBase._StrSql &= "Col882 varbinary(max) Null , "
                _ClsDataBase._StrSql &= "Col2159 varbinary(max) Null ) "
                _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                ' Lists each Tb72 column except the key Col880, in the database named from
                ' ClsGlobal._CurrentMantaghe.
                _ClsDataBase._StrSql = _
                  "select COLUMN_NAME , DATA_TYPE from" & _
                  "[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ClsDataBase._StrSql &= " where TABLE_NAME ='Tb72'"
                _ClsDataBase._StrSql &= " and COLUMN_NAME <>'Col880'"
                Dim _dt As DataTable = New DataTable("Tb72")
                _ClsDataBase._ReadData(_dt, _Var_Type_DataBase, _strPath, False)
                Dim _DataView As DataView = New DataView
                _DataView.Table = _dt
                ' An empty filtered view means every value column is already varbinary, so the
                ' loop below runs instead of a rebuild.
                _DataView.RowFilter = "DATA_TYPE<>'varbinary'"
                If _DataView.Count <> 0 Then
                    ' Unlike Temp_Tb114, Temp_Tb72 keeps its value columns as varbinary(max). Only
                    ' the key Col880 is plain numeric(18,0) with no identity.
                    _ClsDataBase._StrSql = " create Table Temp_Tb72 ( "
                    _ClsDataBase._StrSql &= "Col880 numeric(18,0) ,"
                    _ClsDataBase._StrSql &= "Col881 varbinary(max) Null,"
                    _ClsDataBase._StrSql &= "Col884 varbinary(max) Null , "
                    _ClsDataBase._StrSql &= "Col883 varbinary(max) Null , "
                    _ClsDataBase._StrSql &= "Col882 varbinary(max) Null , "
                    _ClsDataBase._StrSql &= "Col2159 varbinary(max) Null ) "

                    If _ClsDataBase._ExecuteDatabase(_Var_Type_DataBase, _strPath, False) Then
                        ' Returns _Modify_Table's result immediately, so on this path the Col2159
                        ' update at the end of the branch does not run. A failed Temp_Tb72 create
                        ' returns False instead.
                        Return _Modify_Table("Tb72", "Col880", _DataView.Table, Nothing, _Var_Type_DataBase, _strPath)
                    Else
                        Return False
                    End If
                End If
                Dim _i As Int32 = 0
                ' The walk stops at the first failing statement, and because of that the closing
                ' Col2159 update is also skipped.
                While _i < _ClsTbSakhtiKarPostData.Columns.Count And _Alter_ClsTbSakhtiKarPost
                    If Not IsNothing(ClsTBSakhtiKarPostData.Get_ColumnName(_ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName)) Then
                        _ClsDataBase._StrSql = "Select " & ClsTBSakhtiKarPostData.Get_ColumnName(_ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName) & " From Tb72"
                        _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        _ClsDataBase._StrSql = " Alter Table Tb72" & IIf(_Alter_ClsTbSakhtiKarPost, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTBSakhtiKarPostData.Get_ColumnName(_ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName)
                        Select Case _ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName
                            Case "ID_TBSakhtiKarPost"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql &= " bigint"
                                    Case ClsGlobal._TypeDataBase.Key
                                    Case ClsGlobal._TypeDataBase.Setup
                                    Case ClsGlobal._TypeDataBase.Network_Read
                                    Case ClsGlobal._TypeDataBase.Receive
                                    Case ClsGlobal._TypeDataBase.Network_Demo
                                    Case ClsGlobal._TypeDataBase.FromTemp
                                End Select
                            Case Else
                                ' Non-key columns on server kinds are altered to, or added as,
                                ' nullable varbinary(max), matching the freshly created layout.
                                _ClsDataBase._StrSql &= " varbinary(max) Null "
                        End Select
                        If _ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName.ToLower <> "ID_TBSakhtiKarPost".ToLower Then
                            _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        Else
                            _Alter_ClsTbSakhtiKarPost = True
                        End If
                    End If
                    If _Alter_ClsTbSakhtiKarPost = False Then
                        MsgBox("خطا در به روزرسانی جدول دو")
                    End If
                    _i += 1
                End While
            End If
            ' Runs after a successful create or a column walk that succeeds on server kinds, and
            ' its result replaces the return value.
            If _Alter_ClsTbSakhtiKarPost Then
                _ClsDataBase._StrSql = "Declare @Value nvarchar(max);"
                ' The literal 1 is concatenated into the text, which yields set @Value='1';, so
                ' the plaintext stored is the nvarchar string '1'.
                _ClsDataBase._StrSql &= "set @Value='" & 1 & "';"
                ' EncryptByPassPhrase is keyed by ClsDataBase._Keys, which is spliced into the SQL
                ' text. Reading Col2159 back therefore needs the same passphrase.
                _ClsDataBase._StrSql &= " Update Tb72 Set Col2159 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Value)"
                _ClsDataBase._StrSql &= " where "
                ' DecryptByPassPhrase yields NULL for a NULL column or for bytes that do not
                ' decrypt with this passphrase, so such rows are overwritten as well. Rows whose
                ' decrypted text is '0' are overwritten too, and rows holding any other text are
                ' left as they are.
                _ClsDataBase._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2159)) is null "
                _ClsDataBase._StrSql &= " or "
                _ClsDataBase._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2159)) ='0' "
                _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            End If

        Else
            If _Alter_ClsTbSakhtiKarPost = False Then
                _ClsDataBase._StrSql = " create Table Tb72 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _ClsDataBase._StrSql &= "Col880 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                        _ClsDataBase._StrSql &= "Col880 bigint identity(1,1) primary key,"
                End Select
                ' Each numeric precision comes from ClsTBSakhtiKarPostData.GetMaxLength for the
                ' matching logical field, with scale 0. For example, Col881 takes its precision
                ' from ID_TbPost and Col2159 from Type_TbSakhtiKarPost.
                _ClsDataBase._StrSql &= "Col881 numeric(" & ClsTBSakhtiKarPostData.GetMaxLength("ID_TbPost") & ",0) Null,"
                _ClsDataBase._StrSql &= "Col883 numeric(" & ClsTBSakhtiKarPostData.GetMaxLength("DateStart_TbSakhtiKarPost") & ",0)  Null,"
                _ClsDataBase._StrSql &= "Col884 numeric(" & ClsTBSakhtiKarPostData.GetMaxLength("DateEnd_TbSakhtiKarPost") & ",0)  Null,"
                _ClsDataBase._StrSql &= "Col882 numeric(" & ClsTBSakhtiKarPostData.GetMaxLength("Value_TbSakhtiKarPost") & ",0)  Null , "
                _ClsDataBase._StrSql &= "Col2159 numeric(" & ClsTBSakhtiKarPostData.GetMaxLength("Type_TbSakhtiKarPost") & ",0)  Null ) "
                ' This create result is the value the closing update checks before it runs.
                _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim _i As Int32 = 0
                ' The walk matches the server one, but every executed column statement uses a
                ' numeric type.
                While _i < _ClsTbSakhtiKarPostData.Columns.Count And _Alter_ClsTbSakhtiKarPost
                    If Not IsNothing(ClsTBSakhtiKarPostData.Get_ColumnName(_ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName)) Then
                        _ClsDataBase._StrSql = "Select " & ClsTBSakhtiKarPostData.Get_ColumnName(_ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName) & " From Tb72"
                        _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        _ClsDataBase._StrSql = " Alter Table Tb72" & IIf(_Alter_ClsTbSakhtiKarPost, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTBSakhtiKarPostData.Get_ColumnName(_ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName)
                        Select Case _ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName
                            Case "ID_TBSakhtiKarPost"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                        _ClsDataBase._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer
                                        _ClsDataBase._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        _ClsDataBase._StrSql &= " bigint"
                                    Case ClsGlobal._TypeDataBase.Key
                                    Case ClsGlobal._TypeDataBase.Setup
                                    Case ClsGlobal._TypeDataBase.Network_Read
                                    Case ClsGlobal._TypeDataBase.Receive
                                    Case ClsGlobal._TypeDataBase.Network_Demo
                                    Case ClsGlobal._TypeDataBase.FromTemp
                                End Select
                            Case Else
                                ' Every non-key column is altered to, or added as, nullable
                                ' numeric(18,0), whatever precision GetMaxLength gave at creation.
                                _ClsDataBase._StrSql &= " numeric(18,0) null "
                        End Select
                        ' The key column is skipped case-insensitively and counts as success.
                        If _ClsTbSakhtiKarPostData.Columns.Item(_i).ColumnName.ToLower <> "ID_TBSakhtiKarPost".ToLower Then
                            _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        Else
                            _Alter_ClsTbSakhtiKarPost = True
                        End If
                    End If
                    If _Alter_ClsTbSakhtiKarPost = False Then
                        MsgBox("خطا در به روزرسانی جدول دو")
                    End If
                    _i += 1
                End While
            End If
            If _Alter_ClsTbSakhtiKarPost Then
                ' The numeric counterpart of the server update sets Col2159 = 1 where it is NULL
                ' or 0. It runs only if the create or column walk succeeded, and its result is
                ' what the function returns.
                _ClsDataBase._StrSql = " Update Tb72 Set Col2159 = " & 1
                _ClsDataBase._StrSql &= " where "
                _ClsDataBase._StrSql &= "Col2159 is null "
                _ClsDataBase._StrSql &= " or "
                _ClsDataBase._StrSql &= "Col2159 =0 "
                _Alter_ClsTbSakhtiKarPost = _ClsDataBase._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            End If

        End If

    End Function
End Class
