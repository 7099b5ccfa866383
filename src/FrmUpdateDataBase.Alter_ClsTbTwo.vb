' Brings table Tb24 into line with the column list of ClsTbTwo, creating the table when it is
' missing and otherwise adding or altering each mapped column. For Network and Local_SqlExperss
' databases the data columns are varbinary(max) and hold values encrypted with a passphrase; every
' other database type uses plain nvarchar and numeric columns. Whether a probe query succeeds or
' fails drives each decision: whether the table must be created, and whether a column gets "alter
' Column" or "Add". A server table that still has non-varbinary columns is passed to _Modify_Table
' together with a new Temp_Tb24, and the call returns there.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

#Region "Variable"

#End Region


#Region "ClsTbTwo"
    ''' <summary>
    ''' None selects _Current_DataBase, and _strPath is passed unchanged to every ClsDataBase call.
    ''' The result is the success flag of the last statement run, so a failure inside a column loop
    ''' stops the loop and comes back as False.
    ''' </summary>
    Public Shared Function _Alter_ClsTbTwo( _
                                        Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, _
                                        Optional ByVal _strPath As String = "") As Boolean
        Dim _OK As Boolean
        Dim _ObjClsTbTwo As New ClsTbTwo()
        Dim _ObjDb As New ClsDataBase()

        ' This query is only a probe: if it fails, _OK becomes False and the code treats Tb24 as
        ' missing and creates it.
        _ObjDb._StrSql = "Select * From Tb24"
        ' The IIf is needed here because None is only replaced by _Current_DataBase on the line
        ' after this probe.
        _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                     _strPath, False)
        ' A None argument is resolved to _Current_DataBase first, so the branch below follows
        ' the database actually in use.
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' Network and Local_SqlExperss take the encrypted varbinary layout; every other type,
        ' Receive included, falls through to the plain-typed Else branch.
        If _Var_Type_DataBase = _TypeDataBase.Network Or _
            _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            If _OK = False Then
                '-------------------------------------------------  
                _ObjDb._StrSql = " create Table Tb24 ( "
                ' Inside this branch only the Network/Local_SqlExperss case can match, so Col186
                ' becomes a numeric identity key and every other column is varbinary(max).
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _ObjDb._StrSql &= "Col186 numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _ObjDb._StrSql &= "Col186 bigint identity(1,1) primary key,"
                        _ObjDb._StrSql &= "Col847 numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        _ObjDb._StrSql &= "Col847 bigint identity(1,1) primary key,"
                        _ObjDb._StrSql &= "Col186 bigint,"
                End Select
                _ObjDb._StrSql &= "Col847 varbinary(max) null,"
                _ObjDb._StrSql &= "Col179 varbinary(max) Null,"
                _ObjDb._StrSql &= "Col180 varbinary(max) Null,"
                _ObjDb._StrSql &= "Col181 varbinary(max) Null,"
                _ObjDb._StrSql &= "Col182 varbinary(max) Null,"
                _ObjDb._StrSql &= "Col183 varbinary(max) Null,"
                _ObjDb._StrSql &= "Col184 varbinary(max) Null,"
                _ObjDb._StrSql &= "Col185 varbinary(max) null,"
                _ObjDb._StrSql &= "Col837 varbinary(max) null,"
                _ObjDb._StrSql &= "Col2160 varbinary(max) null,"
                _ObjDb._StrSql &= "Col2174 varbinary(max) null,"
                _ObjDb._StrSql &= "Col816 varbinary(max) Null ) "
                _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                              _strPath, False)
                '-------------------------------------------------
            Else

                Dim _ObjDt As New DataTable("Tb24")
                ' Reads the actual column types from the INFORMATION_SCHEMA of the database named
                ' by _CurrentMantaghe, leaving out the Col186 key so that its numeric type does
                ' not trigger a conversion.
                _ObjDb._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                _ObjDb._StrSql &= " where TABLE_NAME ='Tb24'"
                _ObjDb._StrSql &= " and COLUMN_NAME <>'Col186'"
                _ObjDb._ReadData(_ObjDt, _Var_Type_DataBase, _strPath, False)
                '----------------------------------------------------------------------------------
                Dim _ObjDv As DataView
                _ObjDv = New DataView
                _ObjDv.Table = _ObjDt
                ' Any remaining row that is not varbinary means the table still has the old plain
                ' layout and its data must be converted before columns can be altered.
                _ObjDv.RowFilter = "DATA_TYPE<>'varbinary'"
                If _ObjDv.Count <> 0 Then
                    '-------------------------------------------------  
                    _ObjDb._StrSql = " create Table Temp_Tb24 ( "
                    _ObjDb._StrSql &= "Col186 numeric(18,0) ,"
                    _ObjDb._StrSql &= "Col847 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col179 nvarchar(4000) null,"
                    _ObjDb._StrSql &= "Col180 nvarchar(10) null,"
                    _ObjDb._StrSql &= "Col181 nvarchar(10) null,"
                    _ObjDb._StrSql &= "Col182 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col183 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col184 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col185 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col837 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col2160 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col2174 numeric(18,0) null,"
                    _ObjDb._StrSql &= "Col816 numeric(18,0) null   ) "

                    _OK = _ObjDb._ExecuteDatabase(_Var_Type_DataBase, _strPath, False)
                    ' Returns straight away, so in that call the cleanup, the column loop and the
                    ' Col2174 default below do not run. _ObjDv.Table is the whole unfiltered
                    ' column list read above.
                    Return _OK AndAlso _Modify_Table("Tb24", "Col186", _ObjDv.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                ' Removes rows whose Col816 decrypts to something non-numeric, for example a value
                ' encrypted under a different passphrase, since DecryptByPassPhrase then gives
                ' NULL and isnumeric(NULL) is 0. Rows with a NULL Col816 are kept.
                _ObjDb._StrSql = "Delete from Tb24"
                _ObjDb._StrSql &= " where isnumeric(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col816)))=0"
                _ObjDb._StrSql &= " and Col816 is not NULL "
                _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                              _strPath, False)
                '-------------------------------------------------------------------------
                Dim _Index As Integer = 0
                ' The loop ends at the first failed statement because _OK is part of the
                ' condition; a column for which _AddColumns returns Nothing is skipped and leaves
                ' _OK as it was.
                Do While _Index < _ObjClsTbTwo.Columns.Count And _OK = True
                    If Not IsNothing(ClsTbTwo._AddColumns(_ObjClsTbTwo.Columns(_Index).ColumnName)) Then
                        ' Probes the mapped column: success makes the Alter statement use "alter
                        ' Column", failure makes it add the column, with "Add" on the server types
                        ' and "Add Column" otherwise.
                        _ObjDb._StrSql = "Select " & ClsTbTwo._AddColumns(_ObjClsTbTwo.Columns(_Index).ColumnName) & " From Tb24"
                        _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                                        _strPath, False)
                        '----------------------------------------------
                        _ObjDb._StrSql = " Alter Table Tb24" & IIf(_OK, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _
                                                                           _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                                                                            ClsTbTwo._AddColumns(_ObjClsTbTwo.Columns(_Index).ColumnName)
                        ' Only the Network/Local_SqlExperss cases of the inner selects can match
                        ' here, so ID_TbTwo gets a numeric identity key and ID_TbTwo_Transfer
                        ' becomes varbinary(max).
                        Select Case _ObjClsTbTwo.Columns(_Index).ColumnName
                            Case "ID_TbTwo"
                                Select Case _Var_Type_DataBase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        _ObjDb._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                        _ObjDb._StrSql &= " bigint identity(1,1) primary key "
                                    Case _TypeDataBase.Send
                                        _ObjDb._StrSql &= " bigint"
                                End Select

                            Case "ID_TbTwo_Transfer"
                                Select Case _Var_Type_DataBase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        _ObjDb._StrSql &= " varbinary(max) NULL "
                                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                        _ObjDb._StrSql &= " numeric(18,0) null  "
                                    Case _TypeDataBase.Send
                                        _ObjDb._StrSql &= " bigint identity(1,1) primary key"
                                End Select
                            ' The Sum columns get no type and are never sent to the database;
                            ' forcing _OK to True keeps a failed probe for them from ending the
                            ' loop.
                            Case "SumDays", "SumMonths", "SumYears"
                                _OK = True
                            Case Else
                                _ObjDb._StrSql &= " varbinary(max) Null "
                        End Select

                        ''----------------------------------------------------------------------------------
                        If (_ObjClsTbTwo.Columns(_Index).ColumnName.ToLower = "SumDays".ToLower _
                            Or _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower = "SumMonths".ToLower _
                            Or _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower = "SumYears".ToLower) Then
                            '-------------------Check 99 - 5 -6-------------------------------------------------------------------
                            _OK = True
                        ElseIf _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower <> "ID_TbTwo".ToLower And _
                            _Var_Type_DataBase <> _TypeDataBase.Receive Or _
                            _Var_Type_DataBase = _TypeDataBase.Receive And _
                            _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower <> "ID_TbTwo_Transfer".ToLower Then
                            ' And binds tighter than Or, so the condition reads (not ID_TbTwo and
                            ' not Receive) or (Receive and not ID_TbTwo_Transfer). Because the
                            ' database type here is never Receive, every mapped column except
                            ' ID_TbTwo is altered or added, and the probe result is replaced by
                            ' this statement's result.
                            _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                                       _strPath, False)
                        End If
                    End If
                    ' The error message shows once for the failing column, and the loop then exits
                    ' on _OK.
                    If _OK = False Then
                        MsgBox("خطا در به روزرسانی جدول دو")
                    End If
                    _Index += 1
                Loop
                ' Stores the encrypted string '1' in Col2174 for each row whose Col2174 is NULL or
                ' decrypts to '0'. Coalesce also covers rows that fail to decrypt, because
                ' DecryptByPassPhrase gives NULL for them.
                If _OK = True Then
                    _ObjDb._StrSql = "Declare @Value nvarchar(max);"
                    _ObjDb._StrSql &= "set @Value='" & 1 & "';"
                    _ObjDb._StrSql &= " Update Tb24 Set Col2174 = EncryptByPassPhrase('" & ClsDataBase._Keys & "',@Value)"
                    _ObjDb._StrSql &= " where "
                    _ObjDb._StrSql &= " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2174)),'0')='0' "
                    _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                                 _strPath, False)

                End If

            End If
        Else
            ' The plain layout stores Col179–Col816 as nvarchar or numeric(18,0) without
            ' encryption.
            If _OK = False Then
                '-------------------------------------------------  
                _ObjDb._StrSql = " create Table Tb24 ( "
                ' Local and Transfer make Col186 the identity key, and Send makes Col847 the key
                ' instead. For Receive and the other types no case matches, so the statement
                ' starts directly with Col179.
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        _ObjDb._StrSql &= "Col186 numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        _ObjDb._StrSql &= "Col186 bigint identity(1,1) primary key,"
                        _ObjDb._StrSql &= "Col847 numeric(18,0) null,"
                    Case _TypeDataBase.Send
                        _ObjDb._StrSql &= "Col847 bigint identity(1,1) primary key,"
                        _ObjDb._StrSql &= "Col186 bigint,"

                End Select
                _ObjDb._StrSql &= "Col179 nvarchar(4000) null,"
                _ObjDb._StrSql &= "Col180 nvarchar(10) null,"
                _ObjDb._StrSql &= "Col181 nvarchar(10) null,"
                _ObjDb._StrSql &= "Col182 numeric(18,0) null,"
                _ObjDb._StrSql &= "Col183 numeric(18,0) null,"
                _ObjDb._StrSql &= "Col184 numeric(18,0) null,"
                _ObjDb._StrSql &= "Col185 numeric(18,0) null,"
                _ObjDb._StrSql &= "Col837 numeric(18,0) null,"
                _ObjDb._StrSql &= "Col2160 numeric(18,0) null,"
                _ObjDb._StrSql &= "Col2174 numeric(18,0) null,"
                _ObjDb._StrSql &= "Col816 numeric(18,0) null   ) "

                _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                              _strPath, False)
                '-------------------------------------------------
            Else

                '-------------------------------------------------------------------------
                Dim _Index As Integer = 0
                ' Same probe-then-alter loop as in the server branch, but the column type comes
                ' from the ClsTbTwo column name instead of defaulting to varbinary.
                Do While _Index < _ObjClsTbTwo.Columns.Count And _OK = True
                    If Not IsNothing(ClsTbTwo._AddColumns(_ObjClsTbTwo.Columns(_Index).ColumnName)) Then
                        _ObjDb._StrSql = "Select " & ClsTbTwo._AddColumns(_ObjClsTbTwo.Columns(_Index).ColumnName) & " From Tb24"
                        _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                                        _strPath, False)
                        '----------------------------------------------
                        _ObjDb._StrSql = " Alter Table Tb24" & IIf(_OK, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _
                                                                           _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & _
                                                                            ClsTbTwo._AddColumns(_ObjClsTbTwo.Columns(_Index).ColumnName)
                        ''----------------------------------------------------------------------------------
                        Select Case _ObjClsTbTwo.Columns(_Index).ColumnName
                            ' Names that match no case, such as the Sum columns, get no type
                            ' appended; the If below keeps them from being executed.
                            Case "Days_TbTwo", "Months_TbTwo", "Years_TbTwo", "AccetedInSanavat_TbTwo", "Type_For_Form_TbTwo"
                                _ObjDb._StrSql &= " numeric(18,0) null "
                            Case "StartDate_TbTwo", "EndDate_TbTwo"
                                _ObjDb._StrSql &= " nvarchar(10) null "
                            ' Select Case uses the first matching case, so ID_TbTwo_Transfer gets
                            ' numeric(18,0) null from this line for every database type.
                            Case "ID_TbH580", "Id_TbPrs_TbTwo", "ID_TbUser", "ID_TbTwo_Transfer"
                                _ObjDb._StrSql &= " numeric(18,0) null "

                            ' For Send and Receive, ID_TbTwo is a plain bigint, because on those
                            ' types ID_TbTwo_Transfer or Col847 carries the key.
                            Case "ID_TbTwo"
                                Select Case _Var_Type_DataBase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        _ObjDb._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                        _ObjDb._StrSql &= " bigint identity(1,1) primary key "
                                    Case _TypeDataBase.Send, _TypeDataBase.Receive
                                        _ObjDb._StrSql &= " bigint"
                                End Select

                            Case "ID_TbTwo_Transfer"
                                Select Case _Var_Type_DataBase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        _ObjDb._StrSql &= " numeric(18,0) null,"
                                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                        _ObjDb._StrSql &= " numeric(18,0) null,"
                                    Case _TypeDataBase.Send, _TypeDataBase.Receive
                                        _ObjDb._StrSql &= " bigint identity(1,1) primary key,"
                                End Select


                            Case "Sharhe_TbTwo"
                                _ObjDb._StrSql &= " nvarchar(4000) null "
                        End Select
                        ' A Send database whose ID_TbTwo_Transfer column already exists is left
                        ' unchanged; if the probe failed, the column is added by the branch below.
                        If (_ObjClsTbTwo.Columns(_Index).ColumnName.ToLower = "SumDays".ToLower _
                            Or _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower = "SumMonths".ToLower _
                            Or _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower = "SumYears".ToLower _
                            Or (_OK = True And _Var_Type_DataBase = _TypeDataBase.Send And _
                                _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower = "ID_TbTwo_Transfer".ToLower)) Then
                            '------------------- Check 88,5,1------------------------------------------------------------------- 
                            _OK = True
                        ElseIf _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower <> "ID_TbTwo".ToLower And _
                            _Var_Type_DataBase <> _TypeDataBase.Receive Or _
                            _Var_Type_DataBase = _TypeDataBase.Receive And _
                            _ObjClsTbTwo.Columns(_Index).ColumnName.ToLower <> "ID_TbTwo_Transfer".ToLower Then
                            ' Worked cases of the condition: on Local, ID_TbTwo fails the first
                            ' part and is not Receive, so it is skipped while Sharhe_TbTwo runs;
                            ' on Receive, ID_TbTwo runs as a bigint alter and ID_TbTwo_Transfer is
                            ' skipped.
                            _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                                       _strPath, False)
                        End If
                    End If
                    If _OK = False Then
                        MsgBox("خطا در به روزرسانی جدول دو")
                    End If
                    _Index += 1
                Loop
                If _OK = True Then
                    ' Same default as in the server branch, but as a plain number, because Col2174
                    ' is numeric(18,0) here and NULL or 0 is replaced by 1.
                    _ObjDb._StrSql = " Update Tb24 Set Col2174 =" & 1
                    _ObjDb._StrSql &= " where "
                    _ObjDb._StrSql &= "coalesce(Col2174,0)=0 "
                    _OK = _ObjDb._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _
                                                  _strPath, False)
                End If

            End If
        End If
        ' If the table had to be created, this is the result of the create statement alone; no
        ' default values are written in that case.
        Return _OK
    End Function
#End Region

End Class
