' Brings table Tb61 in line with the columns of a ClsTbSnDabirkhaneData instance, for the database
' kind given or, when None, the current one. A probe query decides the path: if selecting from
' Tb61 fails, the whole table is created in one statement. Otherwise each column is probed in turn
' and then altered or added. The loop stops at the first failed statement, and the Boolean result
' reports whether the last executed statement succeeded.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    Function _Alter_ClsTbSnDabirkhaneData(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        Dim _Class As New ClsTbSnDabirkhaneData
        Dim _Db As New ClsDataBase
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then _Var_Type_DataBase = ClsGlobal._Current_DataBase
        _Db._StrSql = "Select * From Tb61"
        ' A failed probe is read as "Tb61 does not exist", which leads to the create branch.
        Dim _Bol As Boolean = _Db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        If _Bol = False Then
            _Db._StrSql = " create Table Tb61 ( "
            ' The key column's type depends on the engine. Network and Local_SqlExperss get
            ' numeric(18,0), and the other four listed kinds get bigint.
            Select Case _Var_Type_DataBase
                Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                    _Db._StrSql += "Col673 numeric(18,0) identity(1,1) primary key,"
                Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                    _Db._StrSql += "Col673 bigint identity(1,1) primary key,"
            End Select

            _Db._StrSql += "Col672 nvarchar(10) null,"
            _Db._StrSql += "Col670 nvarchar(10) null,"
            _Db._StrSql += "Col671 numeric(4,0) null,"
            _Db._StrSql += "Col669 numeric(18,0) ) "
            _Bol = _Db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
        Else
            Dim _Rowcount As Int32 = 0
            ' The loop ends early as soon as _Bol turns False, so columns after a failed one are
            ' not touched.
            While _Rowcount < _Class.Columns.Count And _Bol
                _Db._StrSql = "Select " & _
                             ClsTbSnDabirkhaneData._AddColumns(_Class.Columns(_Rowcount).ColumnName) & " From Tb61"
                _Bol = _Db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ' A successful probe means the column exists, so it is altered. Otherwise it is
                ' added, and only Network and Local_SqlExperss use the bare "Add" form. For
                ' example, an existing "sal" column yields " Alter Table Tb61 alter Column <name>
                ' numeric(4,0) null ".
                _Db._StrSql = " Alter Table Tb61" + _
                                  IIf(_Bol = True, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) + _
                                  ClsTbSnDabirkhaneData._AddColumns(_Class.Columns(_Rowcount).ColumnName)
                Select Case _Class.Columns(_Rowcount).ColumnName
                    Case "DtRegister", "DtSodor"
                        _Db._StrSql += " nvarchar(10) null "
                    Case "ID_TbSnDabirkhane"
                        Select Case _Var_Type_DataBase
                            Case ClsGlobal._TypeDataBase.Network, ClsGlobal._TypeDataBase.Local_SqlExperss
                                _Db._StrSql += " numeric(18,0) identity(1,1) primary key "
                            Case ClsGlobal._TypeDataBase.Local, ClsGlobal._TypeDataBase.Transfer, ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.FromTemp
                                _Db._StrSql += " bigint identity(1,1) primary key "
                        End Select
                    Case "sal"
                        _Db._StrSql += " numeric(4,0) null "
                    Case "Sn"
                        _Db._StrSql += " numeric(18,0) null "
                End Select

                ' An existing key column is never altered. It is executed only when its probe
                ' failed, so the column is added with identity and primary key. A successful probe
                ' leaves _Bol True.
                If _Class.Columns(_Rowcount).ColumnName.ToLower <> "ID_TbSnDabirkhane".ToLower Then
                    _Bol = _Db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                ElseIf _Bol = False And _Class.Columns(_Rowcount).ColumnName.ToLower = "ID_TbSnDabirkhane".ToLower Then
                    _Bol = _Db._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath, False)
                End If
                If _Bol = False Then
                    ' Shows one message box for the failing column, after which the loop condition
                    ' ends the loop.
                    MsgBox("خطا در به روزرسانی دبیرخانه")
                End If
                _Rowcount += 1
            End While
        End If
        Return _Bol
    End Function

End Class
