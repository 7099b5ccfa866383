' Manages the application's local SQL Server Compact database files and connection settings, and
' supplies helpers for text that passes through passphrase encryption. Shared fields hold two sets
' of server connection settings, while each instance keeps its own SQL text and parameter lists.
' _RepairDataBaseLocal rebuilds a working .sdf file from a source copy whose extension depends on
' the database type, then runs SqlCeEngine verification and repair on it; _validatin_File checks
' that the matching source file exists. Two key builders derive strings from fixed characters and
' the digits of ClsGlobal._CurrentMantaghe. The _Fix_For_* pair escapes and unescapes control
' characters and, for web output, HTML markup, while the _Set_Value* pair dispatches to Asc or
' AscW based routines.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Data.SqlServerCe

Partial Public Class ClsDataBase
#Region "Database Config"
    ''' <summary>
    ''' SQL text belongs to each ClsDataBase object, unlike the Shared connection settings below, so
    ''' two instances can prepare different statements at once.
    ''' </summary>
    Public _StrSql As String = String.Empty
    ''' <summary>
    ''' Parameter names, values and value-type names are all stored as strings, in three separate
    ''' per-instance lists.
    ''' </summary>
    Public _lstParameterName As New List(Of String)
    Public _lstParameterValue As New List(Of String)
    Public _lstParameterValueType As New List(Of String)

    Public Const _StrCom As String = "=@"
    Public Const _StrSign As String = "@"

    ''' <summary>
    ''' Every Shared field here holds one value for the whole process, so changing it from any
    ''' instance affects all of them.
    ''' </summary>
    Public Shared _IntegratedSecurity_Read As Boolean

    ''' <summary>
    ''' Main connection settings. "." names the local default SQL Server instance; the workstation
    ''' ID is read from the machine name once, when the class is first used.
    ''' </summary>
    Public Shared _DataSource As String = "."
    Public Shared _InitialCatalog As String = "misarele"
    Public Shared _WorkstationID As String = My.Computer.Name
    Public Shared _IntegratedSecurity As Boolean = False
    Public Shared _User As String = "sa"
    Public Shared _Password As String = "PASSWORD_PLACEHOLDER"

    ''' <summary>
    ''' A second, separate set of settings carries the _Read suffix, so the two sets can point at
    ''' different servers and databases.
    ''' </summary>
    Public Shared _DataSource_read As String = "admin"
    Public Shared _InitialCatalog_Read As String = "personnel100"
    Public Shared _WorkstationID_Read As String = My.Computer.Name
    Public Shared _User_Read As String = "sa"
    Public Shared _Password_Read As String = "PASSWORD_PLACEHOLDER"

    Public _IP As String = "10.30.170.6"
    ''' <summary>
    ''' _CreatePasswordDataBase reads this field as four two-character numbers, so it must hold at
    ''' least eight numeric characters or Substring or CInt throws.
    ''' </summary>
    Private _Key As String = "00000000"
    Public Shared _Keys As String = String.Empty

#End Region

#Region "Sub Routine"
    ''' <summary>
    ''' Rebuilds the working .sdf database for the given type from its source file and repairs it if
    ''' SqlCeEngine reports corruption. Returns True when the copy and any repair attempts finished
    ''' without an exception. Exceptions from the first delete and copy are not caught here and
    ''' reach the caller, so _validatin_File can be used beforehand to confirm the source file
    ''' exists.
    ''' </summary>
    Public Function _RepairDataBaseLocal(ByVal _var_TypeDataBase As ClsGlobal._TypeDataBase, ByVal _Var_Path As String) As Boolean
        Dim _Var_out As Boolean
        Dim _Str_Path As String = String.Empty
        If _var_TypeDataBase = ClsGlobal._TypeDataBase.License Then
            ' An empty path selects the default file in the application folder; otherwise the last
            ' four characters are cut off as the extension, e.g. "D:\Data\Misarele.kdb" becomes
            ' "D:\Data\Misarele", and .sdf or the source extension is appended again. A path
            ' shorter than four characters makes Remove throw.
            If _Var_Path = "" Then
                _Str_Path = My.Application.Info.DirectoryPath & "\License"
            Else
                _Str_Path = _Var_Path.Remove(_Var_Path.Length - 4, 4)
            End If
            ' Any existing .sdf is deleted first because File.Copy without the overwrite flag
            ' throws when the target exists; either way the working file becomes a fresh copy of
            ' the .kgl source.
            If File.Exists(_Str_Path & ".sdf") Then
                File.Delete(_Str_Path & ".sdf")
                File.Copy(_Str_Path & ".kgl", _Str_Path & ".sdf")
                _Var_out = True
            Else
                File.Copy(_Str_Path & ".kgl", _Str_Path & ".sdf")
                _Var_out = True
            End If
        ElseIf _var_TypeDataBase = ClsGlobal._TypeDataBase.Key Then
            ' Key databases follow the same steps with .kgk as the source extension.
            If _Var_Path = "" Then
                _Str_Path = My.Application.Info.DirectoryPath & "\Keys"
            Else
                _Str_Path = _Var_Path.Remove(_Var_Path.Length - 4, 4)
            End If
            If File.Exists(_Str_Path & ".sdf") Then
                File.Delete(_Str_Path & ".sdf")
                File.Copy(_Str_Path & ".kgk", _Str_Path & ".sdf")
                _Var_out = True
            Else
                File.Copy(_Str_Path & ".kgk", _Str_Path & ".sdf")
                _Var_out = True
            End If
        ElseIf _var_TypeDataBase = ClsGlobal._TypeDataBase.FromTemp Then
            ' FromTemp has its own default file name but the same .kdb source extension as Local.
            If _Var_Path = "" Then
                _Str_Path = My.Application.Info.DirectoryPath & "\MisareleTemp"
            Else
                _Str_Path = _Var_Path.Remove(_Var_Path.Length - 4, 4)
            End If
            If File.Exists(_Str_Path & ".sdf") Then
                File.Delete(_Str_Path & ".sdf")
                File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                _Var_out = True
            Else
                File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                _Var_out = True
            End If
        ElseIf _var_TypeDataBase = ClsGlobal._TypeDataBase.Local Or _var_TypeDataBase = ClsGlobal._TypeDataBase.Parameter Then
            If _Var_Path = "" Then
                _Str_Path = My.Application.Info.DirectoryPath & "\Misarele"
            Else
                _Str_Path = _Var_Path.Remove(_Var_Path.Length - 4, 4)
            End If
            If File.Exists(_Str_Path & ".sdf") Then
                File.Delete(_Str_Path & ".sdf")
                File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                _Var_out = True
            Else
                File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                _Var_out = True
            End If
        End If

        ' The engine works on the fresh .sdf copy. When Verify returns True the whole repair block
        ' is skipped, and the result stays True from the copy step.
        Dim engine As New SqlCeEngine(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf", False))
        If Not engine.Verify() Then
            Try
                ' _Var_out only turns False when Repair throws, so each following attempt runs
                ' only if the previous one failed: up to three tries with RecoverCorruptedRows,
                ' then one with DeleteCorruptedRows, which drops damaged rows instead of
                ' recovering them.
                engine.Repair(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf", False), RepairOption.RecoverCorruptedRows)
            Catch ex As Exception
                _Var_out = False
            End Try
            If Not _Var_out Then
                Try
                    engine.Repair(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf", False), RepairOption.RecoverCorruptedRows)
                Catch ex As Exception
                    _Var_out = False
                End Try
            End If
            If Not _Var_out Then
                Try
                    engine.Repair(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf", False), RepairOption.RecoverCorruptedRows)
                Catch ex As Exception
                    _Var_out = False
                End Try
            End If
            If Not _Var_out Then
                Try
                    engine.Repair(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf", False), RepairOption.DeleteCorruptedRows)
                Catch ex As Exception
                    _Var_out = False
                End Try
            End If
            ' When all four attempts threw, the unrepairable .sdf is removed and the function
            ' returns False.
            If Not _Var_out Then
                File.Delete(_Str_Path & ".sdf")
            End If
            Try
                ' After a successful repair, a second pass runs per type inside one Try; any
                ' exception here is shown in a message box and turns the result False instead of
                ' propagating.
                If _Var_out Then
                    If _var_TypeDataBase = ClsGlobal._TypeDataBase.License Then
                        If File.Exists(_Str_Path & ".kgl") Then
                            ' The backup name adds ClsGlobal._CurrentMantaghe and the current date
                            ' and time, with the date separator and colons replaced by underscores
                            ' so the text can appear in a file name, e.g.
                            ' License_1234_<date>_<time>.kgl.
                            File.Copy(_Str_Path & ".kgl", _Str_Path & "_" & ClsGlobal._CurrentMantaghe & "_" & Date.Now.ToString.Replace(ClsGlobal._Dt_Seplator, "_").Replace(":", "_") & ".kgl")
                            File.Delete(_Str_Path & ".kgl")
                            File.Copy(_Str_Path & ".kgl", _Str_Path & ".sdf")
                            _Var_out = True
                        Else
                            File.Copy(_Str_Path & ".kgl", _Str_Path & ".sdf")
                            _Var_out = True
                        End If
                        If _Var_out Then
                            engine.Dispose()
                            ' The earlier engine is disposed before a new one is bound to the same
                            ' .sdf path with a bare Data Source string; the repair call itself
                            ' still takes the full connection string.
                            engine = New SqlCeEngine("Data Source=" & _Str_Path & ".sdf;")
                            Try
                                engine.Repair(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf;", False), RepairOption.RecoverCorruptedRows)
                            Catch ex As Exception
                                _Var_out = False
                            End Try
                            If _Var_out Then
                                If File.Exists(_Str_Path & ".kgl") Then
                                    File.Copy(_Str_Path & ".kgl", _Str_Path & ".sdf")
                                    _Var_out = True
                                Else
                                    File.Copy(_Str_Path & ".kgl", _Str_Path & ".sdf")
                                    _Var_out = True
                                End If
                            End If
                        End If
                        ' At the end of this branch the working .sdf is deleted whatever the
                        ' repair outcome, so only files with the source extension remain.
                        File.Delete(_Str_Path & ".sdf")
                    ElseIf _var_TypeDataBase = ClsGlobal._TypeDataBase.Key Then
                        If File.Exists(_Str_Path & ".kgk") Then
                            ' The backup is named as in the License branch, with a .Kgk extension.
                            File.Copy(_Str_Path & ".kgk", _Str_Path & "_" & ClsGlobal._CurrentMantaghe & "_" & Date.Now.ToString.Replace(ClsGlobal._Dt_Seplator, "_").Replace(":", "_") & ".Kgk")
                            File.Delete(_Str_Path & ".kgk")
                            File.Copy(_Str_Path & ".kgk", _Str_Path & ".sdf")
                            _Var_out = True
                        Else
                            File.Copy(_Str_Path & ".kgk", _Str_Path & ".sdf")
                            _Var_out = True
                        End If
                        If _Var_out Then
                            engine.Dispose()
                            engine = New SqlCeEngine("Data Source=" & _Str_Path & ".sdf;")
                            Try
                                engine.Repair(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf;", False), RepairOption.RecoverCorruptedRows)
                            Catch ex As Exception
                                _Var_out = False
                            End Try
                            If _Var_out Then
                                If File.Exists(_Str_Path & ".kgk") Then
                                    File.Copy(_Str_Path & ".kgk", _Str_Path & ".sdf")
                                    _Var_out = True
                                Else
                                    File.Copy(_Str_Path & ".kgk", _Str_Path & ".sdf")
                                    _Var_out = True
                                End If
                            End If
                        End If
                        File.Delete(_Str_Path & ".sdf")
                    ElseIf _var_TypeDataBase = ClsGlobal._TypeDataBase.Local Or _var_TypeDataBase = ClsGlobal._TypeDataBase.Parameter Or _var_TypeDataBase = ClsGlobal._TypeDataBase.FromTemp Then
                        If File.Exists(_Str_Path & ".sdf") Then
                            File.Delete(_Str_Path & ".sdf")
                            File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                            _Var_out = True
                        Else
                            File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                            _Var_out = True
                        End If
                        If _Var_out Then
                            engine.Dispose()
                            engine = New SqlCeEngine("Data Source=" & _Str_Path & ".sdf;")
                            Try
                                engine.Repair(GetConnectionString(_var_TypeDataBase, _Str_Path & ".sdf;", False), RepairOption.RecoverCorruptedRows)
                            Catch ex As Exception
                                _Var_out = False
                            End Try
                            If _Var_out Then
                                If File.Exists(_Str_Path & ".kdb") Then
                                    File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                                    _Var_out = True
                                Else
                                    File.Copy(_Str_Path & ".kdb", _Str_Path & ".sdf")
                                    _Var_out = True
                                End If
                            End If
                        End If
                        File.Delete(_Str_Path & ".sdf")
                    End If
                End If
            Catch ex As Exception
                ' Errors in the second pass go straight to the user, so this method can show UI
                ' and should not be called where a message box is unwanted.
                MsgBox(ex.Message)
                _Var_out = False
            End Try
        End If

        ' The engine is disposed on every path that reaches this point, including when Verify
        ' succeeded at once.
        engine.Dispose()
        Return _Var_out
    End Function
#End Region

#Region "Function"
    ''' <summary>
    ''' Checks that the source file for a database type exists and shows a critical message box when
    ''' it does not. An empty path falls back to the same default names _RepairDataBaseLocal uses
    ''' (.kdb, .kgk, .kgl in the application folder); Calrorio_Send and Calrorio_Receive have no
    ''' default and need an explicit path. Types not listed return True without any check.
    ''' </summary>
    Private Function _validatin_File(ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase, ByVal _var_Path As String) As Boolean
        Dim _Var_Out As Boolean = True
        Select Case _Var_TypeDataBase
            Case ClsGlobal._TypeDataBase.Local
                ' IIf evaluates both of its branches and returns Object; both branches are plain
                ' strings here, and CStr turns the result back into a path.
                If Not File.Exists(CStr(IIf(_var_Path = "", My.Application.Info.DirectoryPath & "\Misarele.kdb", _var_Path))) Then
                    MsgBox("فایل بانک اطلاعات نرم افزار وجود ندارد", MsgBoxStyle.Critical, "خطا")
                    _Var_Out = False
                End If
            Case ClsGlobal._TypeDataBase.Parameter
                ' Parameter checks the same default file as Local; only the message differs.
                If Not File.Exists(CStr(IIf(_var_Path = "", My.Application.Info.DirectoryPath & "\Misarele.kdb", _var_Path))) Then
                    MsgBox("فایل اطلاعات نرم افزار وجود ندارد", MsgBoxStyle.Critical, "خطا")
                    _Var_Out = False
                End If
            Case ClsGlobal._TypeDataBase.FromTemp
                If Not File.Exists(CStr(IIf(_var_Path = "", My.Application.Info.DirectoryPath & "\MisareleTemp.kdb", _var_Path))) Then
                    MsgBox("فایل بانک اطلاعات ورودی موقت نرم افزار وجود ندارد", MsgBoxStyle.Critical, "خطا")
                    _Var_Out = False
                End If
            Case ClsGlobal._TypeDataBase.Calrorio_Send, ClsGlobal._TypeDataBase.Calrorio_Receive
                If Not File.Exists(_var_Path) Then
                    MsgBox("فایل مد نظر یافت نشد", MsgBoxStyle.Critical, "خطا")
                    _Var_Out = False
                End If
            Case ClsGlobal._TypeDataBase.Key
                If Not File.Exists(CStr(IIf(_var_Path = "", My.Application.Info.DirectoryPath & "\Keys.kgk", _var_Path))) Then
                    MsgBox("فایل ثبت اطلاعات نرم افزار وجود ندارد", MsgBoxStyle.Critical, "خطا")
                    _Var_Out = False
                End If
            Case ClsGlobal._TypeDataBase.License
                If Not File.Exists(CStr(IIf(_var_Path = "", My.Application.Info.DirectoryPath & "\License.kgl", _var_Path))) Then
                    MsgBox("فایل مجوز اجرای نرم افزار وجود ندارد", MsgBoxStyle.Critical, "خطا")
                    _Var_Out = False
                End If
        End Select
        Return _Var_Out
    End Function

    ''' <summary>
    ''' Builds a fixed-length string by interleaving literal characters with digits. The first four
    ''' digits come from two-character pairs of strTemp taken modulo 2, 3, 5 and 7, so they lie in
    ''' 0–1, 0–2, 0–4 and 0–6. The next four are the digits of ClsGlobal._CurrentMantaghe in the
    ''' order fourth, first, third, second; e.g. 1234 contributes 4, 1, 3, 2.
    ''' </summary>
    Private Function _CreateKeyForData() As String
        Dim strOut As String
        Dim strTemp As String = "00000000"
        strOut = CStr(CInt(strTemp.Substring(0, 2)) Mod 2)
        strOut += "7"
        strOut += "m"
        strOut += CStr(CInt(strTemp.Substring(2, 2)) Mod 3)
        strOut += "5"
        strOut += "E"
        strOut += CStr(CInt(strTemp.Substring(4, 2)) Mod 5)
        strOut += "3"
        strOut += "z"
        strOut += CStr(CInt(strTemp.Substring(6, 2)) Mod 7)
        strOut += "2"
        strOut += "@"
        ' Only four-digit values from 1000 to 9999 are used as they are; anything else, such as
        ' 500 or 12345, is replaced by 9999. Substring(3, 1) therefore always has four characters
        ' to read, and each digit of an out-of-range value becomes 9.
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(3, 1)
        strOut += "K"
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(0, 1)
        strOut += "Y"
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(2, 1)
        strOut += "$"
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(1, 1)
        strOut += "#"
        strOut += "4"
        strOut += "&"
        strOut += "1"
        strOut += "R"
        strOut += "f"
        strOut += "*"
        strOut += "%"
        Return strOut
    End Function

    ''' <summary>
    ''' Uses the same scheme as _CreateKeyForData, but reads its four numeric pairs from the _Key
    ''' field and uses different literal characters, ending after the "1" without the last six
    ''' characters. The modulo results give digits in 0–1, 0–2, 0–4 and 0–6, followed by the
    ''' _CurrentMantaghe digits in the order fourth, first, third, second.
    ''' </summary>
    Private Function _CreatePasswordDataBase() As String
        Dim strOut As String
        ' CInt throws if any pair in _Key is not numeric.
        strOut = CStr(CInt(_Key.Substring(0, 2)) Mod 2)
        strOut += "7"
        strOut += "a"
        strOut += CStr(CInt(_Key.Substring(2, 2)) Mod 3)
        strOut += "5"
        strOut += "N"
        strOut += CStr(CInt(_Key.Substring(4, 2)) Mod 5)
        strOut += "3"
        strOut += "@"
        strOut += CStr(CInt(_Key.Substring(6, 2)) Mod 7)
        strOut += "2"
        strOut += "s"
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(3, 1)
        strOut += "@"
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(0, 1)
        strOut += "Y"
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(2, 1)
        strOut += "$"
        strOut += CStr(IIf(ClsGlobal._CurrentMantaghe > 999 And ClsGlobal._CurrentMantaghe < 10000, ClsGlobal._CurrentMantaghe, 9999)).Substring(1, 1)
        strOut += "#"
        strOut += "4"
        strOut += "&"
        strOut += "1"
        Return strOut

    End Function

    Private Function _DecryptByPassPhrase_String(ByVal _Var_Str As String) As String
        Dim _Var_Out As String = String.Empty

        Return _Var_Out

    End Function

    ''' <summary>
    ''' Reverses _Fix_For_EncryptByPassPhrase by turning each &amp;-token back into the control
    ''' character it stands for (codes 0–31 and 127). Then, for one web-page type, "&amp;#215;"
    ''' becomes a plain "x", and with _for_web the three HTML entities are unescaped. Example:
    ''' "a&amp;lt;b&amp;htb;" with _for_web True gives "a&lt;b" followed by a tab.
    ''' </summary>
    Public Shared Function _Fix_For_DecryptByPassPhrase(ByVal _Var_In As String, ByVal _Var_Type_webpage As ClsGlobal._Type_WebPage, ByVal _for_web As Boolean) As String
        Dim _Var_Out As String = _Var_In
        _Var_Out = _Var_Out.Replace("&nll;", ChrW(0).ToString)
        _Var_Out = _Var_Out.Replace("&soh;", ChrW(1).ToString)
        _Var_Out = _Var_Out.Replace("&sot;", ChrW(2).ToString)
        _Var_Out = _Var_Out.Replace("&eot;", ChrW(3).ToString)
        _Var_Out = _Var_Out.Replace("&eotm;", ChrW(4).ToString)
        _Var_Out = _Var_Out.Replace("&enqy;", ChrW(5).ToString)
        _Var_Out = _Var_Out.Replace("&acnlg;", ChrW(6).ToString)
        _Var_Out = _Var_Out.Replace("&bll;", ChrW(7).ToString)
        _Var_Out = _Var_Out.Replace("&bsp;", ChrW(8).ToString)
        _Var_Out = _Var_Out.Replace("&htb;", ChrW(9).ToString)
        _Var_Out = _Var_Out.Replace("&lfd;", ChrW(10).ToString)
        _Var_Out = _Var_Out.Replace("&vtb;", ChrW(11).ToString)
        _Var_Out = _Var_Out.Replace("&ffd;", ChrW(12).ToString)
        _Var_Out = _Var_Out.Replace("&crr;", ChrW(13).ToString)
        _Var_Out = _Var_Out.Replace("&sho;", ChrW(14).ToString)
        _Var_Out = _Var_Out.Replace("&shi;", ChrW(15).ToString)
        _Var_Out = _Var_Out.Replace("&dle;", ChrW(16).ToString)
        _Var_Out = _Var_Out.Replace("&dc1;", ChrW(17).ToString)
        _Var_Out = _Var_Out.Replace("&dc2;", ChrW(18).ToString)
        _Var_Out = _Var_Out.Replace("&dc3;", ChrW(19).ToString)
        _Var_Out = _Var_Out.Replace("&dc4;", ChrW(20).ToString)
        _Var_Out = _Var_Out.Replace("&ngnlg;", ChrW(21).ToString)
        _Var_Out = _Var_Out.Replace("&snide;", ChrW(22).ToString)
        _Var_Out = _Var_Out.Replace("&eotb;", ChrW(23).ToString)
        _Var_Out = _Var_Out.Replace("&cnl;", ChrW(24).ToString)
        _Var_Out = _Var_Out.Replace("&eom;", ChrW(25).ToString)
        _Var_Out = _Var_Out.Replace("&sst;", ChrW(26).ToString)
        _Var_Out = _Var_Out.Replace("&escp;", ChrW(27).ToString)
        _Var_Out = _Var_Out.Replace("&fspr;", ChrW(28).ToString)
        _Var_Out = _Var_Out.Replace("&gspr;", ChrW(29).ToString)
        _Var_Out = _Var_Out.Replace("&rspr;", ChrW(30).ToString)
        _Var_Out = _Var_Out.Replace("&uspr;", ChrW(31).ToString)
        _Var_Out = _Var_Out.Replace("&dll;", ChrW(127).ToString)
        ' The encoder has no matching step, so this change is applied in one direction only, and
        ' only for that page type.
        If _Var_Type_webpage = ClsGlobal._Type_WebPage._Kgsoftir Then
            _Var_Out = _Var_Out.Replace("&#215;", "x")
        End If
        ' &amp; is unescaped last, so an encoded literal such as "&amp;lt;" ends as the text
        ' "&lt;" rather than "<". The control tokens are restored before this step for the same
        ' reason, since "&amp;nll;" does not contain "&nll;".
        If _for_web Then
            _Var_Out = _Var_Out.Replace("&lt;", "<")
            _Var_Out = _Var_Out.Replace("&gt;", ">")
            _Var_Out = _Var_Out.Replace("&amp;", "&")
        End If
        Return _Var_Out
    End Function

    ''' <summary>
    ''' Prepares text for passphrase encryption by replacing each control character (codes 0–31 and
    ''' 127) with an &amp;-token, escaping HTML markup first if asked. _for_web defaults to False
    ''' here, while the decoder needs the flag passed explicitly.
    ''' </summary>
    Public Shared Function _Fix_For_EncryptByPassPhrase(ByVal _Var_In As String, Optional ByVal _for_web As Boolean = False) As String
        Dim _Var_Out As String = _Var_In
        If _for_web Then
            ' & must be escaped before < and >, or the & inside "&lt;" and "&gt;" would be escaped
            ' again to "&amp;lt;". The control-character tokens are added afterwards, so their
            ' leading & stays unescaped and the decoder can find them.
            _Var_Out = _Var_Out.Replace("&", "&amp;")
            _Var_Out = _Var_Out.Replace("<", "&lt;")
            _Var_Out = _Var_Out.Replace(">", "&gt;")
        End If
        ' Example: "a<b" followed by a tab, with _for_web True, becomes "a&lt;b&htb;".
        _Var_Out = _Var_Out.Replace(ChrW(0).ToString, "&nll;")
        _Var_Out = _Var_Out.Replace(ChrW(1).ToString, "&soh;")
        _Var_Out = _Var_Out.Replace(ChrW(2).ToString, "&sot;")
        _Var_Out = _Var_Out.Replace(ChrW(3).ToString, "&eot;")
        _Var_Out = _Var_Out.Replace(ChrW(4).ToString, "&eotm;")
        _Var_Out = _Var_Out.Replace(ChrW(5).ToString, "&enqy;")
        _Var_Out = _Var_Out.Replace(ChrW(6).ToString, "&acnlg;")
        _Var_Out = _Var_Out.Replace(ChrW(7).ToString, "&bll;")
        _Var_Out = _Var_Out.Replace(ChrW(8).ToString, "&bsp;")
        _Var_Out = _Var_Out.Replace(ChrW(9).ToString, "&htb;")
        _Var_Out = _Var_Out.Replace(ChrW(10).ToString, "&lfd;")
        _Var_Out = _Var_Out.Replace(ChrW(11).ToString, "&vtb;")
        _Var_Out = _Var_Out.Replace(ChrW(12).ToString, "&ffd;")
        _Var_Out = _Var_Out.Replace(ChrW(13).ToString, "&crr;")
        _Var_Out = _Var_Out.Replace(ChrW(14).ToString, "&sho;")
        _Var_Out = _Var_Out.Replace(ChrW(15).ToString, "&shi;")
        _Var_Out = _Var_Out.Replace(ChrW(16).ToString, "&dle;")
        _Var_Out = _Var_Out.Replace(ChrW(17).ToString, "&dc1;")
        _Var_Out = _Var_Out.Replace(ChrW(18).ToString, "&dc2;")
        _Var_Out = _Var_Out.Replace(ChrW(19).ToString, "&dc3;")
        _Var_Out = _Var_Out.Replace(ChrW(20).ToString, "&dc4;")
        _Var_Out = _Var_Out.Replace(ChrW(21).ToString, "&ngnlg;")
        _Var_Out = _Var_Out.Replace(ChrW(22).ToString, "&snide;")
        _Var_Out = _Var_Out.Replace(ChrW(23).ToString, "&eotb;")
        _Var_Out = _Var_Out.Replace(ChrW(24).ToString, "&cnl;")
        _Var_Out = _Var_Out.Replace(ChrW(25).ToString, "&eom;")
        _Var_Out = _Var_Out.Replace(ChrW(26).ToString, "&sst;")
        _Var_Out = _Var_Out.Replace(ChrW(27).ToString, "&escp;")
        _Var_Out = _Var_Out.Replace(ChrW(28).ToString, "&fspr;")
        _Var_Out = _Var_Out.Replace(ChrW(29).ToString, "&gspr;")
        _Var_Out = _Var_Out.Replace(ChrW(30).ToString, "&rspr;")
        _Var_Out = _Var_Out.Replace(ChrW(31).ToString, "&uspr;")
        _Var_Out = _Var_Out.Replace(ChrW(127).ToString, "&dll;")

        Return _Var_Out
    End Function

    ''' <summary>
    ''' Chooses the decryption routine by _Var_Type_Descrypt: _Asc selects the Asc-based routine,
    ''' and every other value, including the default _AscW, selects the AscW-based one. The other
    ''' arguments pass through unchanged; _Var_For_Web defaults to True.
    ''' </summary>
    Public Shared Function _Set_ValueDecrypt(ByVal _Var_in As String, ByVal _Var_Region As Integer, Optional ByVal _Var_Msg As String = "", _
                                             Optional ByVal _Var_For_Web As Boolean = True, Optional ByVal _Var_Type_Descrypt As ClsGlobal._Type_Descrypt = ClsGlobal._Type_Descrypt._AscW, Optional ByVal _For_WebPage As ClsGlobal._Type_WebPage = ClsGlobal._Type_WebPage._BlogSky) As String
        If _Var_Type_Descrypt = ClsGlobal._Type_Descrypt._Asc Then
            Return _CreateFileTableForSite_DecryptByPassPhrase_By_Asc(_Var_in, _Var_Region, _Var_Msg, _Var_For_Web, _For_WebPage)
        Else
            Return _CreateFileTableForSite_DecryptByPassPhrase_By_AscW(_Var_in, _Var_Region, _Var_Msg, _Var_For_Web, _For_WebPage)
        End If

    End Function
    ''' <summary>
    ''' Encryption counterpart of _Set_ValueDecrypt, with the same defaults and the same rule: only
    ''' _Asc picks the Asc-based routine.
    ''' </summary>
    Public Shared Function _Set_ValueEncrypt(ByVal _Var_in As String, ByVal _Var_Region As Integer, Optional ByVal _Var_Msg As String = "", _
                                             Optional ByVal _Var_For_Web As Boolean = True, Optional ByVal _Var_Type_Descrypt As ClsGlobal._Type_Descrypt = ClsGlobal._Type_Descrypt._AscW, Optional ByVal _For_WebPage As ClsGlobal._Type_WebPage = ClsGlobal._Type_WebPage._BlogSky) As String
        If _Var_Type_Descrypt = ClsGlobal._Type_Descrypt._Asc Then
            Return _CreateFileTableForSite_EncryptByPassPhrase_By_Asc(_Var_in, _Var_Region, _Var_Msg, _Var_For_Web, _For_WebPage)
        Else
            Return _CreateFileTableForSite_EncryptByPassPhrase_By_AscW(_Var_in, _Var_Region, _Var_Msg, _Var_For_Web, _For_WebPage)

        End If
    End Function

#End Region


End Class
