' Brings table Tb04 into line with the columns listed by ClsTbUserErfaghiSetData on the chosen
' database engine. It creates the table when it is missing, and otherwise adds or alters its
' columns. One ClsDataBase object carries each SQL text in _StrSql and runs it through
' _ExecuteDatabase, whose Boolean result decides each next step. The engine picks the column
' types: Network and SqlExpress get varbinary(max) data columns, other engines numeric(18,0).
' Columns are handled one at a time, and the first failure shows a message and stops the loop, so
' later columns are left untouched.
Imports System.Windows.Forms
Imports System.Data.OleDb

Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when Tb04 was created, or when every column was found, added or altered without
    ''' error, and False otherwise. Leaving the type as None uses ClsGlobal._Current_DataBase, and
    ''' _strPath is passed unchanged to each _ExecuteDatabase call.
    ''' </summary>
    Public Shared Function _Alter_ClsTbUserErfaghiSetData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' Only its Columns list is read here, and each column name is mapped to the stored column
        ' name through ClsTbUserErfaghiSetData._AddColumns.
        Dim _Table As New ClsTbUserErfaghiSetData
        Dim _Class As New ClsDataBase
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        ' A full select shows whether Tb04 exists. A failed run leaves _bln False and leads to the
        ' create branch, while a successful run leads to the column-by-column upgrade.
        _Class._StrSql = "Select * From Tb04"
        Dim _bln As Boolean = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        ' This test reads the resolved engine, since None was replaced by the current database
        ' above. Network and SqlExpress store every data column as varbinary(max).
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' A new table is built with its final layout at once, so no per-column pass follows,
            ' and the result of the create statement becomes the return value.
            If Not _bln Then
                _Class._StrSql = " create Table Tb04 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        ' Col043 is the identity primary key, and the five columns after it are
                        ' nullable data columns.
                        _Class._StrSql &= "Col043 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local
                        _Class._StrSql &= "Col043 bigint identity(1,1) primary key,"

                End Select
                _Class._StrSql &= "Col039 varbinary(max) null,"
                _Class._StrSql &= "Col040 varbinary(max) null,"
                _Class._StrSql &= "Col041 varbinary(max) null,"
                _Class._StrSql &= "Col042 varbinary(max) null,"
                _Class._StrSql &= "Col044 varbinary(max)null )"
                _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim _i As Integer = 0
                ' The loop runs while columns remain and the previous step succeeded.
                While _i < _Table.Columns.Count And _bln
                    ' Each column is probed on its own, and success means it already exists. For
                    ' example, if the days column is missing, the probe fails, _bln turns False
                    ' and the next statement is built with Add instead of alter Column.
                    _Class._StrSql = "Select " & ClsTbUserErfaghiSetData._AddColumns(_Table.Columns(_i).ColumnName) & " From Tb04"
                    _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' Existing columns are changed with alter Column. Missing ones are added with
                    ' the bare Add keyword on Network and SqlExpress, and with Add Column on other
                    ' engines.
                    _Class._StrSql = " Alter Table Tb04" + IIf(_bln, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbUserErfaghiSetData._AddColumns(_Table.Columns(_i).ColumnName)
                    Select Case _Table.Columns(_i).ColumnName
                        ' These five data columns receive varbinary(max) null, the same type the
                        ' create statement uses.
                        Case "Days_TbUserErfaghiSet", "Months_TbUserErfaghiSet", "Years_TbUserErfaghiSet", "Id_TbPrs", "ID_TbUser"
                            _Class._StrSql &= " varbinary(max) null "
                        Case "ID_TbUserErfaghiSet"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Class._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local
                                    _Class._StrSql &= " bigint identity(1,1) primary key "

                            End Select
                    End Select
                    ' The key column runs its statement only when its probe failed, meaning it
                    ' must be added. An existing identity key is never altered, and _bln stays
                    ' True from the probe. Every other column always runs its built statement,
                    ' whether alter or add.
                    If _Table.Columns(_i).ColumnName.ToLower = "ID_TbUserErfaghiSet".ToLower Then
                        If _bln = False And _Table.Columns(_i).ColumnName.ToLower = "ID_TbUserErfaghiSet".ToLower Then
                            _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    Else
                        _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    ' A failed statement shows a message box. Because _bln is now False, the loop
                    ' ends at its next check and the function returns False.
                    If Not _bln Then MsgBox("خطا در به روزرسانی کاربر ارفاقی")
                    _i += 1
                End While
            End If

        Else
            ' Every other engine stores the data columns as numeric(18,0).
            If Not _bln Then
                _Class._StrSql = " create Table Tb04 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                        _Class._StrSql &= "Col043 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local
                        _Class._StrSql &= "Col043 bigint identity(1,1) primary key,"

                End Select
                ' Same layout as the varbinary create, but the data columns are numeric(18,0).
                _Class._StrSql &= "Col039 numeric(18,0) null,"
                _Class._StrSql &= "Col040 numeric(18,0) null,"
                _Class._StrSql &= "Col041 numeric(18,0) null,"
                _Class._StrSql &= "Col042 numeric(18,0) null,"
                _Class._StrSql &= "Col044 numeric(18,0)null )"
                _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
            Else
                Dim _i As Integer = 0
                While _i < _Table.Columns.Count And _bln
                    _Class._StrSql = "Select " & ClsTbUserErfaghiSetData._AddColumns(_Table.Columns(_i).ColumnName) & " From Tb04"
                    _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    ' Same alter-or-add choice as in the varbinary pass. Here the engine is never
                    ' Network or SqlExpress, so a missing column is added with Add Column.
                    _Class._StrSql = " Alter Table Tb04" + IIf(_bln, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + ClsTbUserErfaghiSetData._AddColumns(_Table.Columns(_i).ColumnName)
                    Select Case _Table.Columns(_i).ColumnName
                        ' Both the period columns and the reference columns are altered or added
                        ' as nullable numeric(18,0).
                        Case "Days_TbUserErfaghiSet", "Months_TbUserErfaghiSet", "Years_TbUserErfaghiSet"
                            _Class._StrSql &= " numeric(18,0) null "
                        Case "Id_TbPrs", "ID_TbUser"
                            _Class._StrSql &= " numeric(18,0) null "
                        Case "ID_TbUserErfaghiSet"
                            Select Case _Var_Type_DataBase
                                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                    _Class._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                Case ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Local
                                    _Class._StrSql &= " bigint identity(1,1) primary key "

                            End Select
                    End Select
                    ' As in the varbinary pass, the key column runs only when it is missing, and
                    ' every other column always runs.
                    If _Table.Columns(_i).ColumnName.ToLower = "ID_TbUserErfaghiSet".ToLower Then
                        If _bln = False And _Table.Columns(_i).ColumnName.ToLower = "ID_TbUserErfaghiSet".ToLower Then
                            _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                        End If
                    Else
                        _bln = _Class._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                    End If
                    If Not _bln Then MsgBox("خطا در به روزرسانی کاربر ارفاقی")
                    _i += 1
                End While
            End If
        End If
        ' _bln holds the outcome of the last statement run: either the create, or the last probe
        ' or column change in the loop.
        Return _bln
    End Function
End Class
