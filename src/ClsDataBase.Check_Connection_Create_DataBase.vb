' Resolves the SQL Server connection settings for the current office, tests a connection with
' them, and repairs or creates the office's login and database. _Set_DataSource returns one
' setting (server, catalog, user or password) for an office. _Check_Connection builds a connection
' string from its arguments or the shared fields _DataSource, _InitialCatalog, _User and
' _Password, and turns failures into messages. When the office login "misarel" plus
' _CurrentMantaghe is rejected, it calls _Modify_UserName, which recreates that login through
' statements staged in _StrSql. _Create_DataBase creates the "misarele" catalog, but only when
' this machine hosts the configured server.
Imports CrystalDecisions.Shared
Imports Janus.Windows.GridEX
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class ClsDataBase

    ''' <summary>
    ''' Maps an office to one connection setting. The catalog is always "misarele" plus
    ''' _CurrentMantaghe; for a value of 7 that gives misarele7. Most offices log in as "misarel"
    ''' plus the same value with a generated password. A few offices use the logins set in the
    ''' program's App.config instead.
    ''' </summary>
    Private Function _Set_DataSource(ByVal _Var_Manategh As _Manategh, ByVal _var_ParameterDataBase As _ParameterDataBase) As String

        ' Each office has an inner Select on the requested parameter. An office or parameter with
        ' no matching Case leaves both Select blocks and reaches the Nothing at the end.
        Select Case _Var_Manategh

            Case _Manategh._Test
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : Return ("test-server.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Ostan_EslamShahr
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : If My.Computer.Name = "DEV-PC.example" Then Return ("DEV-PC.example") Else Return ("server01.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    ' ConfigurationManager.AppSettings returns Nothing for a missing key, so an
                    ' absent key yields a Nothing user or password rather than an error.
                    Case _ParameterDataBase._User : If My.Computer.Name = "DEV-PC.example" Then Return (ConfigurationManager.AppSettings("SqlAdminUser")) Else Return (ConfigurationManager.AppSettings("EslamShahrUser"))
                    Case _ParameterDataBase._Password : If My.Computer.Name = "DEV-PC.example" Then Return (ConfigurationManager.AppSettings("SqlAdminPassword")) Else Return (ConfigurationManager.AppSettings("EslamShahrPassword"))
                End Select

            Case _Manategh._Tehran_Ostan_Shahriar
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : Return ("server02.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return (ConfigurationManager.AppSettings("SqlAdminUser"))
                    Case _ParameterDataBase._Password : Return (ConfigurationManager.AppSettings("SqlAdminPassword"))
                End Select

            Case _Manategh._Tehran_Ostan_Varamin
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : Return ("server03.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Ostan_Rey2
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : If My.Computer.Name = "DEV-PC.example" Then Return ("DEV-PC.example") Else Return ("server04.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Bazneshastegi
                Select Case _var_ParameterDataBase
                    ' "." addresses the default SQL Server instance on the local machine.
                    Case _ParameterDataBase._DataSource : Return (".")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return (ConfigurationManager.AppSettings("SqlAdminUser"))
                    Case _ParameterDataBase._Password : Return (ConfigurationManager.AppSettings("SqlAdminPassword"))
                End Select

            Case _Manategh._Tehran_Shahr_One
                Select Case _var_ParameterDataBase
                    ' Unlike the other branches, this test ignores case and reads _MyComputerName
                    ' instead of My.Computer.Name. IIf returns Object, which is converted to
                    ' String on return.
                    Case _ParameterDataBase._DataSource : Return (IIf(_MyComputerName.ToLower = "Dev-Pc.example".ToLower, "Dev-Pc.example", "server05.example"))
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select
            Case _Manategh._Tehran_Shahr_Two
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : Return ("server06.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Four
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : If My.Computer.Name = "DEV-PC.example" Then Return ("DEV-PC.example") Else Return ("server07.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Nine
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource : Return ("server08.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Ten
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource
                        Return ("server09.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Eleven
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource
                        If My.Computer.Name = "DEV-PC.example" Then Return ("DEV-PC.example") Else Return ("server10.example")

                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Twelve
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource

                        If My.Computer.Name = "DEV-PC.example" Then Return ("DEV-PC.example") Else Return ("server11.example")

                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Fourteen
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource
                        Return ("server12.example")
                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

            Case _Manategh._Tehran_Shahr_Sixteen
                Select Case _var_ParameterDataBase
                    Case _ParameterDataBase._DataSource
                        Return ("server13.example")

                    Case _ParameterDataBase._InitialCatalog : Return ("misarele" & _CurrentMantaghe)
                    Case _ParameterDataBase._User : Return ("misarel" & _CurrentMantaghe)
                    Case _ParameterDataBase._Password : Return (_CreatePasswordDataBase())
                End Select

        End Select

        ' _Modify_UserName and _Create_DataBase call ToLower on this result without a check, so an
        ' office with no DataSource case raises NullReferenceException there.
        Return (Nothing)
    End Function

    ''' <summary>
    ''' Opens a trial connection and reports through the ByRef _Var_Msg. The result is True only
    ''' when the connection reaches Open, or when the login repair at the misarel branch succeeds.
    ''' Every blank argument falls back to the matching shared field. For example, passing only a
    ''' user and password keeps the shared server and catalog but overrides the login.
    ''' </summary>
    Public Shared Function _Check_Connection(Optional ByVal _Var_DataSource As String = "",
                                      Optional ByVal _Var_InitialCatalog As String = "",
                                      Optional ByVal _Var_UserID As String = "",
                                      Optional ByVal _Var_Password As String = "",
                                      Optional ByVal _Var_IntegratedSecurity As Boolean = False,
                                      Optional ByRef _Var_Msg As String = "") As Boolean
        ' This default never survives. The state Select covers all six ConnectionState values, and
        ' every Catch branch assigns the result.
        _Check_Connection = True

        Dim _StrCn As String
        Dim _Cn As SqlConnection

        ' VB's IIf evaluates both operands. That does no harm here, because both are plain values.
        _StrCn = "Data Source = " + IIf(_Var_DataSource <> "", _Var_DataSource, _DataSource) + ";"
        _StrCn += "Initial Catalog = " + IIf(_Var_InitialCatalog <> "", _Var_InitialCatalog, _InitialCatalog) + ";"
        _StrCn += "  packet size =4096 ; "
        ' With integrated security, both the user and password arguments and the shared user and
        ' password fields are ignored.
        If _Var_IntegratedSecurity = False Then
            _StrCn += "User ID = " + IIf(_Var_UserID <> "", _Var_UserID, _User) + ";"
            _StrCn += "Password = " + IIf(_Var_Password <> "", _Var_Password, _Password) + ";"
        Else
            _StrCn += "Integrated Security = True;"
        End If
        ' The timeout is 50 seconds. _Create_DataBase uses 500 seconds for its master connection.
        _StrCn += "Connect Timeout = 50;"
        _Cn = New SqlConnection(_StrCn)

        Try

            ' SqlConnection.Open throws on failure, so the state Select normally sees Open, and
            ' failures go to the Catch mapping below.
            _Cn.Open()

            Select Case _Cn.State

                Case ConnectionState.Closed : _Var_Msg = "ارتباط بسته شد" : _Check_Connection = False
                Case ConnectionState.Connecting : _Var_Msg = "در حال اتصال" : _Check_Connection = False
                Case ConnectionState.Executing : _Var_Msg = "در حال عملیات" : _Check_Connection = False
                Case ConnectionState.Fetching : _Var_Msg = "در حال دریافت اطلاعات" : _Check_Connection = False
                Case ConnectionState.Open : _Var_Msg = "ارتباط با موفقیت انجام شد" : _Check_Connection = True
                Case ConnectionState.Broken : _Var_Msg = "ارتباط با موفقیت قطع شد" : _Check_Connection = False

            End Select

        Catch ex As Exception

            ' Order matters here. This full message contains the texts tested in the next two
            ' branches, so it must be tested first. Both sides are lowered, which makes every
            ' match case-insensitive.
            If ex.Message.ToLower.Contains(("A network-related or instance-specific error occurred while establishing a connection to SQL Server. The server was not found or was not accessible. Verify that the instance name is correct and that SQL Server is configured to allow remote connections." _
                                    + " (provider: Named Pipes Provider, error: 40 - Could not open a connection to SQL Server)").ToLower) Then
                _Var_Msg = "در شبکه مشخصات سرویس دهنده ای که خدمات بانک اطلاعات نرم افزار را ارائه کند ، یافت نشد"
                _Check_Connection = False
            ElseIf ex.Message.ToLower.Contains("Could not open a connection to SQL Server".ToLower) Then
                _Var_Msg = "عدم امکان ارتباط با نرم افزار بانک اطلاعاتی"
                _Check_Connection = False
            ElseIf ex.Message.ToLower.Contains("A network-related or instance-specific error occurred while establishing a connection to SQL Server.".ToLower) Then
                _Var_Msg = "از نصب نرم افزار بانک اطلاعاتی بر روی سیستم خود مطمئن هستید. نسبت به بررسی وجود نرم افزار بانک اطلاعاتی SQLSERVER بر روی سیستم خود اقدام نمایید."
                _Check_Connection = False
            ElseIf ex.Message.ToLower.Contains("Login failed for user".ToLower) And IsNothing(_DataSource) And IsNothing(_InitialCatalog) And IsNothing(_User) And IsNothing(_Password) Then
                _Var_Msg = "بانک اطلاعاتی و تنظیمات سیستم با هم همخوانی ندارد "
                _Check_Connection = False
            ElseIf ex.Message.ToLower.Contains(("Cannot open database " + """" + "misarele" & _CurrentMantaghe & """" + " requested by the login. The login failed.").ToLower) Then
                _Var_Msg = "بانک اطلاعاتی وجود ندارد یا کاربر پیش فرض امکان دسترسی به آن را ندارد"
                _Check_Connection = False
            ElseIf ex.Message.ToLower.Contains(("Login failed for user '" + "misarel" & _CurrentMantaghe & "'.").ToLower) Then
                _Check_Connection = _Modify_UserName(False)
                If Not _Check_Connection Then _Var_Msg = "ارتباط برقرار نشد"
            Else
                _Check_Connection = False
                _Var_Msg = "ارتباط برقرار نشد"
            End If

        End Try

        ' Runs after both success and a handled failure. Closing a SqlConnection that never opened
        ' has no effect.
        _Cn.Close()

    End Function

    ''' <summary>
    ''' Ensures the office login exists with a freshly generated password and broad rights. It works
    ''' on a new ClsDataBase instance, so staging statements in _StrSql leaves the caller's instance
    ''' untouched. Each statement is placed in _StrSql before _ExecuteDatabase is called with
    ''' _Current_DataBase.
    ''' </summary>
    Public Shared Function _Modify_UserName(ByVal _Var_IntegratedSecurity As Boolean) As Boolean
        Dim _Var_DataSource As String
        Dim _Class_DataBase As New ClsDataBase
        Dim _Var_Password As String

        _Var_DataSource = _Class_DataBase._Set_DataSource(_CurrentMantaghe, _ParameterDataBase._DataSource).ToLower
        ' Keeps only the host part before a backslash, so "host\instance" becomes "host" for
        ' comparison with the machine name.
        If _Var_DataSource.Split("\").Length > 1 Then _Var_DataSource = _Var_DataSource.Split("\")(0)
        ' With Or, the repair runs when this machine is the host or when integrated security is
        ' off. _Check_Connection passes False, so that call always proceeds.
        If _MyComputerName.ToLower = _Var_DataSource Or _Var_IntegratedSecurity = False Then


            ' The password is produced once and used by both the CREATE and ALTER statements, so
            ' both statements set the same value.
            _Var_Password = _Class_DataBase._CreatePasswordDataBase

            _Class_DataBase._StrSql = " USE MASTER "
            _Class_DataBase._StrSql += "  IF not EXISTS (SELECT * FROM sys.syslogins WHERE Name =N'" + "misarel" & _CurrentMantaghe & "')"
            _Class_DataBase._StrSql += " CREATE LOGIN [" + "misarel" & _CurrentMantaghe & "] WITH PASSWORD=N'" + _Var_Password + "' , DEFAULT_DATABASE=[master], DEFAULT_LANGUAGE=[us_english], CHECK_EXPIRATION=OFF, CHECK_POLICY=OFF"
            If _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True) = False Then MsgBox("عدم موفقیت در ساخت کاربر پیش فرض") : Return (False)

            _Class_DataBase._StrSql = " Alter LOGIN [" + "misarel" & _CurrentMantaghe & "] WITH PASSWORD=N'" + _Var_Password + "'"
            If _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True) = False Then MsgBox("عدم موفقیت در تغییر رمز عبور کاربر پیش فرض") : Return (False)

            _Class_DataBase._StrSql = "CREATE USER misarel" & _CurrentMantaghe & " FOR LOGIN misarel" & _CurrentMantaghe
            ' When CREATE USER fails, ALTER USER rebinds the user to the login instead, and its
            ' result is ignored.
            If _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True) = False Then

                _Class_DataBase._StrSql = "Alter USER misarel" & _CurrentMantaghe & " FOR LOGIN misarel" & _CurrentMantaghe
                _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True)
            End If

            ' This is a fallback chain. ALTER SERVER ROLE is tried first. If it fails, db_owner
            ' membership is tried, then sp_addsrvrolemember for sysadmin, and only the failure of
            ' both fallbacks stops the method.
            _Class_DataBase._StrSql = " ALTER SERVER ROLE sysadmin ADD MEMBER misarel" & _CurrentMantaghe
            If _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True) = False Then
                _Class_DataBase._StrSql = "EXEC sp_addrolemember N'db_owner', N'misarel" & _CurrentMantaghe & "'"
                If _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True) = False Then
                    _Class_DataBase._StrSql = "EXEC master..sp_addsrvrolemember @loginame = N'misarel" & _CurrentMantaghe & "', @rolename = N'sysadmin'"
                    If _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True) = False Then
                        MsgBox("عدم موفقیت در ارائه دسترسی کاربر پیش فرض")
                        Return (False)
                    End If
                End If

                _Class_DataBase._StrSql = "EXEC master..sp_addsrvrolemember @loginame = N'misarel" & _CurrentMantaghe & "', @rolename = N'sysadmin'"
                If _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True) = False Then
                    MsgBox("عدم موفقیت در ارائه دسترسی کاربر پیش فرض")
                    Return (False)
                End If

            End If

            ' The result is ignored, so the method returns True even if this schema change fails.
            _Class_DataBase._StrSql = " ALTER AUTHORIZATION ON SCHEMA::db_owner TO misarel" & _CurrentMantaghe
            _Class_DataBase._ExecuteDatabase(_Current_DataBase, "", True)
            Return (True)
        Else
            ' The host and integrated-security test failed. The method shows a critical message
            ' box and reports failure without touching the server.
            MsgBox("نرم افزار ابتدا باید بر روی سرور اجرا گردد", MsgBoxStyle.Critical, "خطا")
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Creates the office catalog on the local SQL Server when this machine's name matches the
    ''' configured data source host. On any other machine it does nothing and returns True.
    ''' </summary>
    Public Function _Create_DataBase(ByVal _Var_IntegratedSecurity As Boolean) As Boolean

        Dim _Var_DataSource As String
        Dim _Class_DataBase As New ClsDataBase
        Dim _Var_InstanceName As String

        Dim _Var_Query As String
        Dim _Var_Cn As SqlConnection
        Dim _Var_StrCn As String
        Dim _Cmd As SqlCommand

        _Var_DataSource = _Class_DataBase._Set_DataSource(_CurrentMantaghe, _ParameterDataBase._DataSource).ToLower
        _Var_InstanceName = String.Empty
        ' For example, "host\inst" gives instance "inst" and host "host". Without a backslash the
        ' instance stays empty.
        If _Var_DataSource.Split("\").Length > 1 Then _Var_InstanceName = _Var_DataSource.Split("\")(1) : _Var_DataSource = _Var_DataSource.Split("\")(0)

        ' Both sides are lowercase, because _Var_DataSource was lowered when it was read, so the
        ' match ignores case.
        If _MyComputerName.ToLower = _Var_DataSource Then

            ' Connects through "." plus the instance to master, because the target catalog may not
            ' exist yet.
            _Var_StrCn = "Data Source =.\" + _Var_InstanceName + ";"
            _Var_StrCn += "Initial Catalog = master;"
            _Var_StrCn += "  packet size =4096 ; "
            If _Var_IntegratedSecurity = False Then
                _Var_StrCn += "User ID =" + ConfigurationManager.AppSettings("SqlAdminUser") + ";"
                _Var_StrCn += "Password =" + ConfigurationManager.AppSettings("SqlAdminPassword") + ";"
            Else
                _Var_StrCn += "Integrated Security = True;"
            End If
            ' The timeout is 500 seconds, ten times the one in _Check_Connection, which leaves
            ' room for creating the database.
            _Var_StrCn += "Connect Timeout = 500;"
            _Var_Cn = New SqlConnection(_Var_StrCn)

            ' The EXISTS guard lets the method run again against an existing database without a
            ' CREATE error.
            _Var_Query = "IF not EXISTS (SELECT name FROM sys.databases WHERE name= N'misarele" & _CurrentMantaghe & "')"
            _Var_Query += "Create DATABASE misarele" & _CurrentMantaghe
            ' Open sits outside the Try, so a failure to connect is not turned into False here;
            ' the exception reaches the caller.
            _Var_Cn.Open()
            Try
                If _Var_Cn.State = ConnectionState.Open Then
                    _Cmd = New SqlCommand
                    Try
                        _Cmd.CommandText = _Var_Query
                        _Cmd.Connection = _Var_Cn
                        ' The Integer returned by ExecuteNonQuery is converted to Boolean: zero
                        ' gives False and any other value gives True.
                        Return (_Cmd.ExecuteNonQuery)
                    Finally
                        _Cmd.Dispose()
                    End Try
                End If
            Finally
                ' Dispose closes the connection on every path out of the Try, including the Return
                ' above.
                _Var_Cn.Dispose()
            End Try

        End If

        ' Reached when this machine is not the host, or when the connection is not Open after
        ' Open.
        Return (True)

    End Function

End Class
