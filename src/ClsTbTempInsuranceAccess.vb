' Builds and runs parameterised SQL that reads, inserts, updates and deletes rows of table Tb03.
' Col031 is the key column and Col032 to Col037 hold the six data fields of a
' ClsTbTempInsuranceData.InfoTable. Each method creates its own ClsDataBase and fills its parallel
' _lstParameterName and _lstParameterValue lists while it writes the SQL text. It then sets
' _StrSql and hands execution to _ReadData, _InsertData or _ExecuteData. When no target is passed
' and ClsGlobal._Current_DataBase is Network or Local_SqlExperss, the column fragments come from
' the ClsGlobal pass-phrase helpers; otherwise plain Column=@Parameter text is used. Exceptions
' are shown in a message box and become an empty result, -1 or False.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
''' <summary>
''' Keeps no state between calls, because every method builds a fresh ClsDataBase, so the methods
''' can be called in any order.
''' </summary>
Public Class ClsTbTempInsuranceAccess
#Region "Search"
    ''' <summary>
    ''' Returns the Tb03 rows that match every filter set in the InfoTable, joined with And.
    ''' _Var_TypeDataBase chooses both the SQL form and the target given to _ReadData. _StrPath is
    ''' passed through unchanged.
    ''' </summary>
    Public Function Search_ClsTbTempInsuranceData(ByVal InfoClsTbTempInsuranceData As ClsTbTempInsuranceData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbTempInsuranceData
        Try
            Dim _strSql As String = String.Empty
            Dim _strSqlWhere As String = String.Empty
            ' _bolWhere records whether a condition has already been written, so each later
            ' condition gets an And prefix and WHERE is added only when at least one condition
            ' exists.
            Dim _bolWhere As Boolean = False
            ' This ClsDataBase carries both the SQL text and its parameters for this single call.
            Dim objDB As New ClsDataBase
            With InfoClsTbTempInsuranceData
                ' The pass-phrase branch runs only when no explicit target is given and the
                ' current database is Network or Local_SqlExperss. Passing any explicit type, even
                ' Network, selects the plain branch below.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list is taken from ClsTbTempInsuranceData.GetSqlCommand in its
                    ' pass-phrase form, so the columns read here match this mode.
                    _strSql &= " Select " & ClsTbTempInsuranceData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb03"
                    ' Code and national code are filtered only when they are non-zero. Search
                    ' ignores their update flags, so a zero code can never be searched for.
                    If ._Code_TbTempInsurance <> 0 Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        ' Each condition adds exactly one name and one value to the parallel
                        ' lists, which keeps the lists aligned by index for ClsDataBase.
                        _strSqlWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col032", "Code_TbTempInsurance", ClsGlobal._TypeItem._Select_Condition)
                        objDB._lstParameterName.Add("@Code_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Code_TbTempInsurance)
                    End If
                    If ._CodeNational_TbTempInsurance <> 0 Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col033", "CodeNational_TbTempInsurance", ClsGlobal._TypeItem._Select_Condition)
                        objDB._lstParameterName.Add("@CodeNational_TbTempInsurance")
                        objDB._lstParameterValue.Add(._CodeNational_TbTempInsurance)
                    End If
                    ' A zero normally means "not given", but the update flag makes zero
                    ' searchable. With _Primary_TbTempInsurance = 0 and
                    ' _Update_Primary_TbTempInsurance = _Yes, the Col034 condition is added with
                    ' the value 0.
                    If ._Primary_TbTempInsurance <> 0 Or ._Update_Primary_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col034", "Primary_TbTempInsurance", ClsGlobal._TypeItem._Select_Condition)
                        objDB._lstParameterName.Add("@Primary_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Primary_TbTempInsurance)
                    End If
                    If ._One_TbTempInsurance <> 0 Or ._Update_One_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col035", "One_TbTempInsurance", ClsGlobal._TypeItem._Select_Condition)
                        objDB._lstParameterName.Add("@One_TbTempInsurance")
                        objDB._lstParameterValue.Add(._One_TbTempInsurance)
                    End If
                    If ._Two_TbTempInsurance <> 0 Or ._Update_Two_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col036", "Two_TbTempInsurance", ClsGlobal._TypeItem._Select_Condition)
                        objDB._lstParameterName.Add("@Two_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Two_TbTempInsurance)
                    End If
                    If ._Three_TbTempInsurance <> 0 Or ._Update_Three_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col037", "Three_TbTempInsurance", ClsGlobal._TypeItem._Select_Condition)
                        objDB._lstParameterName.Add("@Three_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Three_TbTempInsurance)
                    End If
                Else
                    ' Plain branch, used for any other current database or for any explicit
                    ' target. The select list uses the caption form, and conditions compare
                    ' columns directly with named parameters.
                    _strSql &= " Select " & ClsTbTempInsuranceData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb03"
                    If ._Code_TbTempInsurance <> 0 Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        ' The conditions and their parameter order match the pass-phrase branch,
                        ' so only the SQL text differs between the two modes.
                        _strSqlWhere &= "Col032=@Code_TbTempInsurance"
                        objDB._lstParameterName.Add("@Code_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Code_TbTempInsurance)
                    End If
                    If ._CodeNational_TbTempInsurance <> 0 Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= "Col033=@CodeNational_TbTempInsurance"
                        objDB._lstParameterName.Add("@CodeNational_TbTempInsurance")
                        objDB._lstParameterValue.Add(._CodeNational_TbTempInsurance)
                    End If
                    If ._Primary_TbTempInsurance <> 0 Or ._Update_Primary_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= "Col034=@Primary_TbTempInsurance"
                        objDB._lstParameterName.Add("@Primary_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Primary_TbTempInsurance)
                    End If
                    If ._One_TbTempInsurance <> 0 Or ._Update_One_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= "Col035=@One_TbTempInsurance"
                        objDB._lstParameterName.Add("@One_TbTempInsurance")
                        objDB._lstParameterValue.Add(._One_TbTempInsurance)
                    End If
                    If ._Two_TbTempInsurance <> 0 Or ._Update_Two_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= "Col036=@Two_TbTempInsurance"
                        objDB._lstParameterName.Add("@Two_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Two_TbTempInsurance)
                    End If
                    If ._Three_TbTempInsurance <> 0 Or ._Update_Three_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _strSqlWhere &= " And "
                        _bolWhere = True
                        _strSqlWhere &= "Col037=@Three_TbTempInsurance"
                        objDB._lstParameterName.Add("@Three_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Three_TbTempInsurance)
                    End If
                End If
                ' The key filter lies outside both branches, is always written in plain form and
                ' is appended after the other conditions. Example: ID 5 with only Code 12 set
                ' gives the Col032 condition And Col031=@ID_TbTempInsurance, with the parameters
                ' 12 and 5 in that order.
                If ._ID_TbTempInsurance <> 0 Then
                    If _bolWhere Then _strSqlWhere &= " And "
                    _bolWhere = True
                    _strSqlWhere &= "Col031=@ID_TbTempInsurance"
                    objDB._lstParameterName.Add("@ID_TbTempInsurance")
                    objDB._lstParameterValue.Add(._ID_TbTempInsurance)
                End If
            End With
            ' When no condition was added, the query stays a bare select and every row of Tb03 is
            ' read.
            If _bolWhere Then _strSql &= " WHERE " & _strSqlWhere
            objDB._StrSql = _strSql
            ' The target is resolved as in Insert and Update. A new ClsTbTempInsuranceData is
            ' handed to _ReadData, and whatever _ReadData returns is passed back unchanged.
            Return objDB._ReadData(New ClsTbTempInsuranceData, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath)
        Catch _Err As Exception
            ' Any exception is shown to the user here instead of being rethrown.
            MsgBox(_Err.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' A new ClsTbTempInsuranceData is returned on failure, so callers get an object rather
            ' than an exception.
            Return New ClsTbTempInsuranceData
        End Try
    End Function
#End Region
#Region "Insert"
    ''' <summary>
    ''' Inserts one row into Tb03 from the fields chosen by value or update flag. Returns what
    ''' _InsertData returns, or -1 when no field qualifies or an exception occurs. Col031 is never
    ''' written here.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbTempInsuranceData As ClsTbTempInsuranceData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            Dim _bolWhere As Boolean = False
            ' _strCol and _strVal are built in step. Each chosen field appends one column name and
            ' one value fragment, and _strFild separates them once _bolWhere shows something is
            ' already written. The two lists therefore always have the same length and order.
            Dim _strFild As String = ","
            Dim objDB As New ClsDataBase
            Dim _strCol As String = String.Empty
            Dim _strVal As String = String.Empty
            With InfoClsTbTempInsuranceData
                ' Uses the same mode test as Search, so an explicit target always selects the
                ' plain branch.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' Unlike in Search, code and national code here honour their update flags, so
                    ' a flagged zero code is still inserted.
                    If ._Code_TbTempInsurance <> 0 Or ._Update_Code_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col032"
                        ' The value fragment comes from the pass-phrase encrypt helper, while the
                        ' column name goes into _strCol as plain text.
                        _strVal &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbTempInsurance", "Code_TbTempInsurance", ClsGlobal._TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@Code_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Code_TbTempInsurance)
                    End If
                    If ._CodeNational_TbTempInsurance <> 0 Or ._Update_CodeNational_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col033"
                        _strVal &= ClsGlobal._GetString_EncryptByPassPhrase("CodeNational_TbTempInsurance", "CodeNational_TbTempInsurance", ClsGlobal._TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@CodeNational_TbTempInsurance")
                        objDB._lstParameterValue.Add(._CodeNational_TbTempInsurance)
                    End If
                    ' A zero value is inserted only when its update flag is _Yes; otherwise the
                    ' column is left out of the statement entirely.
                    If ._Primary_TbTempInsurance <> 0 Or ._Update_Primary_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col034"
                        _strVal &= ClsGlobal._GetString_EncryptByPassPhrase("Primary_TbTempInsurance", "Primary_TbTempInsurance", ClsGlobal._TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@Primary_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Primary_TbTempInsurance)
                    End If
                    If ._One_TbTempInsurance <> 0 Or ._Update_One_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col035"
                        _strVal &= ClsGlobal._GetString_EncryptByPassPhrase("One_TbTempInsurance", "One_TbTempInsurance", ClsGlobal._TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@One_TbTempInsurance")
                        objDB._lstParameterValue.Add(._One_TbTempInsurance)
                    End If
                    If ._Two_TbTempInsurance <> 0 Or ._Update_Two_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col036"
                        _strVal &= ClsGlobal._GetString_EncryptByPassPhrase("Two_TbTempInsurance", "Two_TbTempInsurance", ClsGlobal._TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@Two_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Two_TbTempInsurance)
                    End If
                    If ._Three_TbTempInsurance <> 0 Or ._Update_Three_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col037"
                        _strVal &= ClsGlobal._GetString_EncryptByPassPhrase("Three_TbTempInsurance", "Three_TbTempInsurance", ClsGlobal._TypeItem._Insert_Value)
                        objDB._lstParameterName.Add("@Three_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Three_TbTempInsurance)
                    End If
                Else
                    ' Plain branch: each value is a bare named parameter that matches the name
                    ' added to the lists just below.
                    If ._Code_TbTempInsurance <> 0 Or ._Update_Code_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col032"
                        _strVal &= "@Code_TbTempInsurance"
                        objDB._lstParameterName.Add("@Code_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Code_TbTempInsurance)
                    End If
                    If ._CodeNational_TbTempInsurance <> 0 Or ._Update_CodeNational_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col033"
                        _strVal &= "@CodeNational_TbTempInsurance"
                        objDB._lstParameterName.Add("@CodeNational_TbTempInsurance")
                        objDB._lstParameterValue.Add(._CodeNational_TbTempInsurance)
                    End If
                    If ._Primary_TbTempInsurance <> 0 Or ._Update_Primary_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col034"
                        _strVal &= "@Primary_TbTempInsurance"
                        objDB._lstParameterName.Add("@Primary_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Primary_TbTempInsurance)
                    End If
                    If ._One_TbTempInsurance <> 0 Or ._Update_One_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col035"
                        _strVal &= "@One_TbTempInsurance"
                        objDB._lstParameterName.Add("@One_TbTempInsurance")
                        objDB._lstParameterValue.Add(._One_TbTempInsurance)
                    End If
                    If ._Two_TbTempInsurance <> 0 Or ._Update_Two_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col036"
                        _strVal &= "@Two_TbTempInsurance"
                        objDB._lstParameterName.Add("@Two_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Two_TbTempInsurance)
                    End If
                    If ._Three_TbTempInsurance <> 0 Or ._Update_Three_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then
                            _strCol &= _strFild
                            _strVal &= _strFild
                        End If
                        _bolWhere = True
                        _strCol &= "Col037"
                        _strVal &= "@Three_TbTempInsurance"
                        objDB._lstParameterName.Add("@Three_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Three_TbTempInsurance)
                    End If
                End If
            End With
            ' Guard against an insert with no columns. If nothing qualified, both strings are
            ' empty and -1 is returned before the database is touched. Example: all six fields are
            ' 0 and no update flag is set, so the result is -1.
            If _strCol.Trim = String.Empty Or _strVal.Trim = String.Empty Then Return -1
            Dim _StrSql As String = String.Empty
            _StrSql &= " Insert into Tb03"
            ' Example: if only Code = 7 and Two = 3 are set in the plain branch, the SQL is Insert
            ' into Tb03 ( Col032,Col036 ) values ( @Code_TbTempInsurance,@Two_TbTempInsurance ),
            ' with the parameters 7 and 3.
            _StrSql &= " ( " & _strCol & " ) values ( " & _strVal & " )"
            objDB._StrSql = _StrSql
            ' An explicit _Var_TypeDataBase is used as given. With None, Network and SQL Express map
            ' to None, and anything else maps to FromTemp.
            Return objDB._InsertData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath)
        Catch _Err As Exception
            ' A failure shows the message and returns -1, the same value as the empty-insert case,
            ' so the return value alone does not separate the two.
            MsgBox(_Err.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
#End Region
#Region "Update"
    ''' <summary>
    ''' Updates the Tb03 row whose Col031 equals _ID_TbTempInsurance, setting only the fields that
    ''' are non-zero or flagged. Returns what _ExecuteData returns, or False on an exception.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbTempInsuranceData As ClsTbTempInsuranceData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrSql As String = String.Empty
            Dim _bolWhere As Boolean = False
            Dim _strFild As String = ","
            Dim objDB As New ClsDataBase
            ' The SET items are appended straight after this text. Here _bolWhere only means an
            ' assignment is already written, so each later assignment is preceded by a comma.
            _StrSql &= " Update Tb03 Set "
            With InfoClsTbTempInsuranceData
                ' Uses the same mode test as Search and Insert, so the assignment form follows the
                ' same rule.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' A field is updated when it is non-zero or its update flag is _Yes. The flag
                    ' is the only way to set a column back to 0.
                    If ._Code_TbTempInsurance <> 0 Or ._Update_Code_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        ' In this branch each assignment fragment comes from the pass-phrase
                        ' encrypt helper, given the column and the parameter's field name.
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col032", "Code_TbTempInsurance", ClsGlobal._TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@Code_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Code_TbTempInsurance)
                    End If
                    If ._CodeNational_TbTempInsurance <> 0 Or ._Update_CodeNational_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col033", "CodeNational_TbTempInsurance", ClsGlobal._TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@CodeNational_TbTempInsurance")
                        objDB._lstParameterValue.Add(._CodeNational_TbTempInsurance)
                    End If
                    If ._Primary_TbTempInsurance <> 0 Or ._Update_Primary_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col034", "Primary_TbTempInsurance", ClsGlobal._TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@Primary_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Primary_TbTempInsurance)
                    End If
                    If ._One_TbTempInsurance <> 0 Or ._Update_One_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col035", "One_TbTempInsurance", ClsGlobal._TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@One_TbTempInsurance")
                        objDB._lstParameterValue.Add(._One_TbTempInsurance)
                    End If
                    If ._Two_TbTempInsurance <> 0 Or ._Update_Two_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col036", "Two_TbTempInsurance", ClsGlobal._TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@Two_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Two_TbTempInsurance)
                    End If
                    If ._Three_TbTempInsurance <> 0 Or ._Update_Three_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col037", "Three_TbTempInsurance", ClsGlobal._TypeItem._Update_Value)
                        objDB._lstParameterName.Add("@Three_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Three_TbTempInsurance)
                    End If
                Else
                    ' Plain branch: direct Column=@Parameter assignments in the same column order
                    ' as the pass-phrase branch.
                    If ._Code_TbTempInsurance <> 0 Or ._Update_Code_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= "Col032=@Code_TbTempInsurance"
                        objDB._lstParameterName.Add("@Code_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Code_TbTempInsurance)
                    End If
                    If ._CodeNational_TbTempInsurance <> 0 Or ._Update_CodeNational_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= "Col033=@CodeNational_TbTempInsurance"
                        objDB._lstParameterName.Add("@CodeNational_TbTempInsurance")
                        objDB._lstParameterValue.Add(._CodeNational_TbTempInsurance)
                    End If
                    If ._Primary_TbTempInsurance <> 0 Or ._Update_Primary_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= "Col034=@Primary_TbTempInsurance"
                        objDB._lstParameterName.Add("@Primary_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Primary_TbTempInsurance)
                    End If
                    If ._One_TbTempInsurance <> 0 Or ._Update_One_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= "Col035=@One_TbTempInsurance"
                        objDB._lstParameterName.Add("@One_TbTempInsurance")
                        objDB._lstParameterValue.Add(._One_TbTempInsurance)
                    End If
                    If ._Two_TbTempInsurance <> 0 Or ._Update_Two_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= "Col036=@Two_TbTempInsurance"
                        objDB._lstParameterName.Add("@Two_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Two_TbTempInsurance)
                    End If
                    If ._Three_TbTempInsurance <> 0 Or ._Update_Three_TbTempInsurance = ClsGlobal._Updated._Yes Then
                        If _bolWhere Then _StrSql &= _strFild
                        _bolWhere = True
                        _StrSql &= "Col037=@Three_TbTempInsurance"
                        objDB._lstParameterName.Add("@Three_TbTempInsurance")
                        objDB._lstParameterValue.Add(._Three_TbTempInsurance)
                    End If
                End If
                ' The key condition is added after all SET items, so @ID_TbTempInsurance is always
                ' the last parameter in the lists. The ID is used even when it is zero, and the
                ' statement then targets rows where Col031 = 0.
                _StrSql &= " Where Col031=@ID_TbTempInsurance"
                objDB._lstParameterName.Add("@ID_TbTempInsurance")
                objDB._lstParameterValue.Add(._ID_TbTempInsurance)
            End With
            objDB._StrSql = _StrSql
            ' As in Insert, an explicit _Var_TypeDataBase is used as given, and with None the target
            ' comes from the current database type.
            Return objDB._ExecuteData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath)
        Catch _Err As Exception
            ' An exception shows the message and returns False.
            MsgBox(_Err.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region
#Region "Delete"
    ''' <summary>
    ''' Removes the Tb03 rows whose Col031 equals NSerial, the same key column that Update and
    ''' Search match against.
    ''' </summary>
    Public Function Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim objDB As New ClsDataBase
            ' NSerial is a Long and is concatenated into the text instead of being passed as a
            ' parameter, so the parameter lists stay empty for this call.
            objDB._StrSql = " Delete From Tb03 Where Col031  = " & NSerial
            ' Resolves the target the same way as the other methods: an explicit type is used as
            ' given, and None follows the current database type.
            Return objDB._ExecuteData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath)
        Catch _Err As Exception
            ' An exception shows the message and returns False.
            MsgBox(_Err.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region
End Class
