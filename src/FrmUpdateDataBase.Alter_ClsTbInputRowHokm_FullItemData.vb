' Brings table Tb84 into line with the columns of ClsTbInputRowHokm_FullItemData in the database
' the type argument picks, running each SQL string through ClsDataBase. A Tb84 that still answers
' a select on ID_TbInputRowHokm is dropped first, and for FromTemp Tb84 is also dropped from the
' Local database. If Tb84 then cannot be selected from, it is created whole from a fixed column
' list. Otherwise each class column is probed in turn and altered or added with a type chosen by
' its name, and the Boolean from the last statement run is returned.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ' در این قسمت بررسی محتویات فرم های مربوط به احکام انجام میشود و در صورتی که فیلد جدیدی به فرم اضافه شده باشد به جدول آن اضافه میشود---------------
    Function _Alter_ClsTbInputRowHokm_FullItemData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Holds the Boolean from the latest _ExecuteDatabase call; later steps read it as "the
        ' last statement worked", so each branch depends on which call set it last.
        Dim _Var_Res As Boolean
        ' Used only for its Columns collection and _AddColumns, which give the column list walked
        ' in the update loop.
        Dim _Var_Obj As New ClsTbInputRowHokm_FullItemData
        ' One object serves every statement: each step overwrites _StrSql before calling
        ' _ExecuteDatabase, so a statement must be fully built before that call.
        Dim _ObjDb As New ClsDataBase
        ' Resolves the default so every later type check and Select Case sees a concrete database
        ' type; after this the IIf expressions below always pass _Var_Type_DataBase through.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase

        '----------------------------------------------------------------------------------------------------------------------
        If _Var_Type_DataBase = _TypeDataBase.FromTemp Then
            ' For FromTemp the drop goes to the Local database at _strPath, not to FromTemp
            ' itself; its result is overwritten by the next call, so a drop that fails because the
            ' table is absent does not stop the method.
            _ObjDb._StrSql = "Drop Table Tb84"
            _Var_Res = _ObjDb._ExecuteDatabase(_TypeDataBase.Local, _strPath, False)
        End If

        ' A successful select on the column name ID_TbInputRowHokm marks a Tb84 laid out with that
        ' name; the table created below has no column by that name, so such a table is dropped and
        ' rebuilt by the next step.
        _ObjDb._StrSql = "Select ID_TbInputRowHokm From Tb84"
        _Var_Res = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Var_Res = True Then
            ' The drop's result is not stored; the Select * below decides whether Tb84 still
            ' exists.
            _ObjDb._StrSql = "Drop Table Tb84"
            _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        End If

        ' Probe for the table itself: False here leads to a full create, True leads to the
        ' column-by-column update.
        _ObjDb._StrSql = "Select * From Tb84"
        _Var_Res = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Var_Res = False Then
            ' The statement is built by appending one column definition at a time; every
            ' definition after the key starts with a comma, so the key clause must come first.
            _ObjDb._StrSql = " create Table Tb84 ( "
            ' Only the key column's type differs by database type: numeric(18,0) for Network and
            ' Local_SqlExperss, bigint for Local, Transfer, Send and FromTemp, each as
            ' identity(1,1), starting at 1 and rising by 1.
            Select Case _Var_Type_DataBase
                Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                    _ObjDb._StrSql += "Col1324 numeric(18,0) identity(1,1) primary key "
                Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Send
                    _ObjDb._StrSql += "Col1324 bigint identity(1,1) primary key "
                Case _TypeDataBase.FromTemp
                    _ObjDb._StrSql += "Col1324 bigint identity(1,1) primary key "
            End Select
            ' numeric(18,0) columns hold whole numbers of up to 18 digits, such as
            ' 123456789012345678, and accept NULL.
            _ObjDb._StrSql += ",Col1325 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1326 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1328 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1327 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1329 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1330 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1331 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1332 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1333 numeric(18,0) null "
            ' Text columns break the numeric run here: 4000, 1000 and 10 characters, then another
            ' 4000-character column after Col1343.
            _ObjDb._StrSql += ",Col1334 nvarchar(4000) null "
            _ObjDb._StrSql += ",Col1342 nvarchar(1000) null "
            _ObjDb._StrSql += ",Col1341 nvarchar(10) null "
            _ObjDb._StrSql += ",Col1343 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1344 nvarchar(4000) null "
            _ObjDb._StrSql += ",Col1335 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1337 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1338 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1339 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1336 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1345 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1346 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1347 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1348 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1349 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1350 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1351 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1352 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1353 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1354 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1355 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1356 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1357 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1358 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1359 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1360 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1361 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1362 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1363 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1364 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1365 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1366 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1367 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1368 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1369 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1370 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1371 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1372 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1373 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1374 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1375 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1376 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1377 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1378 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1379 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1380 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1381 numeric(18,0) null "
            _ObjDb._StrSql += ",Col2229 numeric(18,0) null "
            _ObjDb._StrSql += ",Col2230 numeric(18,0) null "
            _ObjDb._StrSql += ",Col2231 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1418 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1419 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1420 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1421 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1422 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1423 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1424 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1425 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1426 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1427 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1428 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1429 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1430 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1431 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1432 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1433 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1434 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1435 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1436 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1437 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1438 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1439 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1440 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1441 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1442 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1443 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1444 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1445 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1446 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1447 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1448 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1449 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1450 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1451 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1452 numeric(18,0) null "
            _ObjDb._StrSql += ",Col1453 numeric(18,0) null "
            _ObjDb._StrSql += ",Col2235 numeric(18,0) null "
            _ObjDb._StrSql += ",Col2236 numeric(18,0) null "
            _ObjDb._StrSql += ",Col2237 numeric(18,0) null "
            ' These 39 columns use numeric(18,11): 18 digits with 11 after the point leaves 7
            ' before it, so the largest value is 9999999.99999999999 and 12345678.5 does not fit;
            ' 39 is also the count of Score_ names given this type in the update loop.
            _ObjDb._StrSql += ",Col1382 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1383 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1384 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1385 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1386 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1387 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1388 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1389 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1390 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1391 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1392 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1393 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1394 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1395 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1396 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1397 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1398 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1399 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1400 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1401 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1402 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1403 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1404 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1405 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1406 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1407 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1408 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1409 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1410 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1411 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1412 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1413 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1414 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1415 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1416 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col1417 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col2232 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col2233 numeric(18,11) NULL "
            _ObjDb._StrSql += ",Col2234 numeric(18,11) NULL "
            ' The last column also closes the parenthesis opened at the start of the statement, so
            ' any column added to this list must go before it.
            _ObjDb._StrSql += ",Col1340 numeric(18,0) null   ) "
            ' The create's success becomes the return value; the update loop does not run on this
            ' path.
            _Var_Res = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            ' Index into _Var_Obj.Columns; the loop starts with _Var_Res True, carried over from
            ' the successful Select *.
            Dim intIndex As Integer = 0
            ' Stops at the end of the column list or at the first failed statement, leaving later
            ' columns as they are; an empty Columns list skips the loop and the method returns
            ' True.
            While intIndex < _Var_Obj.Columns.Count And _Var_Res = True
                ' Probes one column: success means it already exists in Tb84, and this result
                ' chooses between altering and adding it below.
                _ObjDb._StrSql = "Select " & _Var_Obj._AddColumns(_Var_Obj.Columns(intIndex).ColumnName) & " From Tb84"
                _Var_Res = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                ' An existing column gets "alter Column"; a missing one gets "Add" on Network and
                ' Local_SqlExperss and "Add Column" for every other type.
                _ObjDb._StrSql = " Alter Table Tb84" & _
                                IIf(_Var_Res = True, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                                _Var_Obj._AddColumns(_Var_Obj.Columns(intIndex).ColumnName)
                ' The column's name picks the type text appended to the statement, drawn from the
                ' same set of types the create branch uses.
                Select Case _Var_Obj.Columns(intIndex).ColumnName
                    Case "ID_TbInputRowHokm"
                        Select Case _Var_Type_DataBase
                            Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                ' Only the key column carries identity and primary key; its
                                ' statement runs only when the probe found the column missing, per
                                ' the check below.
                                _ObjDb._StrSql += " numeric(18,0) identity(1,1) primary key "
                            Case _TypeDataBase.Local, _TypeDataBase.Transfer, _TypeDataBase.Send, _TypeDataBase.FromTemp
                                _ObjDb._StrSql += " bigint identity(1,1) primary key "
                        End Select
                    Case "Post", "Madrak", "ReshteMadrak"
                        _ObjDb._StrSql += " nvarchar(4000) null "
                    Case "NoSodor"
                        _ObjDb._StrSql += " nvarchar(1000)  Null "
                    Case "DtSodor"
                        _ObjDb._StrSql += " nvarchar(10)  Null "
                    ' This case and the next append the same numeric(18,0) text, so a name can
                    ' move between them without changing the SQL.
                    Case "ID_TbPrs", "Serial", "EventCode", "DtEjra", "TypeEstekhdam", "Raste", "TypeIsargari", "RotbehShoghli", "Tabaghe", "RotbeHerfei", "GradeRotbe", "Rank", "Course", "ChildNo", "StatusTaahol", "DtTimeModified_TbInputRowHokm"
                        _ObjDb._StrSql += " numeric(18,0)  Null "
                    ' Fi_ and Code_ names each run from 1 to 39.
                    Case "Fi_1", "Fi_2", "Fi_3", "Fi_4", "Fi_5", "Fi_6", "Fi_7", "Fi_8", "Fi_9", "Fi_10", "Fi_11", "Fi_12", "Fi_13", "Fi_14", "Fi_15", "Fi_16", "Fi_17", "Fi_18", "Fi_19", "Fi_20", "Fi_21", "Fi_22", "Fi_23", "Fi_24", "Fi_25", "Fi_26", "Fi_27", "Fi_28", "Fi_29", "Fi_30", "Fi_31", "Fi_32", "Fi_33", "Fi_34", "Fi_35", "Fi_36", "Fi_37", "Fi_38", "Fi_39", "Code_1", "Code_2", "Code_3", "Code_4", "Code_5", "Code_6", "Code_7", "Code_8", "Code_9", "Code_10", "Code_11", "Code_12", "Code_13", "Code_14", "Code_15", "Code_16", "Code_17", "Code_18", "Code_19", "Code_20", "Code_21", "Code_22", "Code_23", "Code_24", "Code_25", "Code_26", "Code_27", "Code_28", "Code_29", "Code_30", "Code_31", "Code_32", "Code_33", "Code_34", "Code_35", "Code_36", "Code_37", "Code_38", "Code_39"
                        _ObjDb._StrSql += " numeric(18,0)  Null "
                    Case "Score_1", "Score_2", "Score_3", "Score_4", "Score_5", "Score_6", "Score_7", "Score_8", "Score_9", "Score_10", "Score_11", "Score_12", "Score_13", "Score_14", "Score_15", "Score_16", "Score_17", "Score_18", "Score_19", "Score_20", "Score_21", "Score_22", "Score_23", "Score_24", "Score_25", "Score_26", "Score_27", "Score_28", "Score_29", "Score_30", "Score_31", "Score_32", "Score_33", "Score_34", "Score_35", "Score_36", "Score_37", "Score_38", "Score_39"
                        ' Score_ names get the same numeric(18,11) type as the fractional columns
                        ' in the create list.
                        _ObjDb._StrSql += " numeric(18,11)  Null "
                End Select
                ' Every non-key column's statement runs, whether it alters or adds; both sides are
                ' lowercased, so any casing of the key name is treated as the key.
                If _Var_Obj.Columns(intIndex).ColumnName.ToLower <> "ID_TbInputRowHokm".ToLower Then
                    _Var_Res = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)

                ElseIf _Var_Res = False And _Var_Obj.Columns(intIndex).ColumnName.ToLower = "ID_TbInputRowHokm".ToLower Then
                    ' The key column is only ever added, never altered: when the probe found it,
                    ' nothing runs and _Var_Res keeps the probe's True, so the loop goes on.
                    _Var_Res = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If
                ' A failed alter or add shows the message once and, with _Var_Res now False, also
                ' ends the loop so the method returns False.
                If _Var_Res = False Then
                    MsgBox("خطا در به روزرسانی احکام تجمعی")
                End If
                intIndex += 1
            End While
        End If
        ' True means the table was created or every statement the loop ran succeeded; False means
        ' the create or one column statement failed.
        Return _Var_Res
    End Function
End Class
