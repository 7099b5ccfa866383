Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Partial Public Class ClsDataBase
    Const _Str_Refrence As String = "REFERENCE_PASSPHRASE_PLACEHOLDER"
    Public Shared Function _CreateFileTableForSite_DecryptByPassPhrase_By_Asc(ByVal _Var_In As String, ByVal _var_Region As Integer, ByVal _str_Msg As String, ByVal _For_Web As Boolean, ByVal _var_For_WebPage As ClsGlobal._Type_WebPage) As String
        Try
            Dim i As Integer
            Dim j As Integer
            Dim q As Integer
            Dim r As Integer
            Dim _Str_In As String = String.Empty
            Dim _Str_Out As String = _Var_In
            _Str_Out = _Fix_For_DecryptByPassPhrase(_Str_Out, _var_For_WebPage, _For_Web)
            Dim _List_Primes As New List(Of Long)
            _List_Primes = ClsGlobal._Find_Prime_Number_For_Index(_Str_Out.Length / 2, True)
            Dim _Str_Ascii As String = String.Empty
            For i = 0 To _Str_Out.Length - 1 Step 2
                Try
                    _Str_Ascii = CType(_Str_Out.Chars(i).ToString, Integer) * 128 + Asc(_Str_Out.Chars(i + 1))
                    If _Str_Ascii.Length = 1 Then
                        _Str_Ascii = "00" & _Str_Ascii
                    ElseIf _Str_Ascii.Length = 2 Then
                        _Str_Ascii = "0" & _Str_Ascii
                    End If
                    _Str_In = _Str_In & _Str_Ascii
                Catch ex As Exception
                    Return Nothing
                End Try
            Next
            _Str_Out = _Str_In
            _Str_In = String.Empty
            For j = 0 To _Str_Out.Length - 1 Step 3
                _Str_Ascii = String.Empty
                For q = 0 To 2
                    If CType(_Str_Out.Chars(j + q).ToString, Integer) - _List_Primes.Item((j - 1) / 3) < 0 Then
                        If CType(_Str_Out.Chars(j + q).ToString, Integer) - _List_Primes.Item((j - 1) / 3) Mod 10 < 0 Then
                            _Str_Ascii = _Str_Ascii & CType(_Str_Out.Chars(j + q).ToString, Integer) - _List_Primes.Item((j - 1) / 3) Mod 10 + 10
                        Else
                            _Str_Ascii = _Str_Ascii & CType(_Str_Out.Chars(j + q).ToString, Integer) - _List_Primes.Item((j - 1) / 3) Mod 10
                        End If
                    Else
                        _Str_Ascii = _Str_Ascii & CType(_Str_Out.Chars(j + q).ToString, Integer) - _List_Primes.Item((j - 1) / 3)
                    End If
                Next
                If _Str_Ascii.Length = 1 Then
                    _Str_Ascii = "00" & _Str_Ascii
                ElseIf _Str_Ascii.Length = 2 Then
                    _Str_Ascii = "0" & _Str_Ascii
                End If
                _Str_In = _Str_In & _Str_Ascii
            Next
            _Str_Out = _Str_In
            _Str_In = String.Empty
            For r = 0 To _Str_Out.Length - 1 Step 3
                _Str_In = _Str_In & Chr(CType(_Str_Out.Substring(r, 3).ToString, Integer))
            Next
            _Str_In = _Str_In.Replace(_Str_Refrence, "")
            If _Str_In.Length = 0 Then
                Return _Str_In
            End If
            If _var_For_WebPage = ClsGlobal._Type_WebPage._BlogSky Or _var_For_WebPage = ClsGlobal._Type_WebPage._Kgsoftir Then
                _Str_In = _Str_In.Substring(4, _Str_In.Length - 4)
            End If

            Return _Str_In
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function _CreateFileTableForSite_EncryptByPassPhrase_By_Asc(ByVal _Var_In As String, ByVal _var_Region As Integer, ByVal _str_Msg As String, ByVal _For_Web As Boolean, ByVal _Var_For_WebPage As ClsGlobal._Type_WebPage) As String
        Try
            Dim p As Integer
            Dim j As Integer
            Dim Ph As Integer
            Dim _Num_Stop As Integer
            Dim _Str_In As String = String.Empty
            Dim _Str_Out As String = IIf(_Var_For_WebPage = ClsGlobal._Type_WebPage._BlogSky, _Str_Refrence & CStr(_var_Region).Substring(3, 1) & CStr(_var_Region).Substring(2, 1) & CStr(_var_Region).Substring(1, 1) & CStr(_var_Region).Substring(0, 1), String.Empty) + _Var_In
            Dim _Str_Sub As String = String.Empty
            Dim _List_Primes As New List(Of Long)
            _List_Primes = ClsGlobal._Find_Prime_Number_For_Index(_Str_Out.Length, True)
            For p = 0 To _Str_Out.Length - 1
                _Str_Sub = Asc(_Str_Out.Chars(p)).ToString
                If _Str_Sub.Length = 1 Then
                    _Str_Sub = "00" & _Str_Sub
                ElseIf _Str_Sub.Length = 2 Then
                    _Str_Sub = "0" & _Str_Sub
                End If
                Dim _Str_Sub1 As String = String.Empty
                For j = 0 To _Str_Sub.ToString.Length - 1
                    _Str_Sub1 = _Str_Sub1 & (CType(_Str_Sub.ToString.Substring(j, 1), Integer) + _List_Primes.Item(p)) Mod 10
                Next
                _Num_Stop = (CType(_Str_Sub1, Integer) - CType(_Str_Sub1, Integer) Mod 128) / 128

                _Str_Sub1 = CType(_Str_Sub1, Integer) - (_Num_Stop * 128)
                If _Str_Sub1.Length = 1 Then
                    _Str_Sub1 = "00" & _Str_Sub1
                ElseIf _Str_Sub1.Length = 2 Then
                    _Str_Sub1 = "0" & _Str_Sub1
                End If
                _Str_Sub1 = _Num_Stop & _Str_Sub1
                _Str_In = _Str_In & _Str_Sub1
            Next
            _Str_Out = _Str_In
            _Str_In = String.Empty
            For Ph = 0 To _Str_Out.Length - 1 Step 4
                _Str_In = _Str_In & _Str_Out.Substring(Ph, 1) & Chr(CType(_Str_Out.Substring(Ph + 1, 3), Integer))
            Next
            _Str_In = _Fix_For_EncryptByPassPhrase(_Str_In, _For_Web)
            Return _Str_In
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function _CreateFileTableForSite_DecryptByPassPhrase_By_AscW(ByVal _Var_In As String, ByVal _var_Region As Integer, ByVal _var_Msg As String, ByVal _For_Web As Boolean, ByVal _Var_For_WebPage As ClsGlobal._Type_WebPage) As String
        Try
            Dim jj As Integer
            Dim i As Integer
            Dim j As Integer
            Dim q As Integer
            Dim _Str_In As String = String.Empty
            Dim _Str_Out As String = _Var_In
            _Str_Out = _Fix_For_DecryptByPassPhrase(_Str_Out, ClsGlobal._Type_WebPage._Kgsoftir, _For_Web)
            Dim _List_Primes As New List(Of Long)
            _List_Primes = ClsGlobal._Find_Prime_Number_For_Index(_Str_Out.Length / 3, True)
            Dim _Str_Sub As String = String.Empty
            For jj = 0 To _Str_Out.Length - 1 Step 3
                _Str_Sub = CType(_Str_Out.Substring(jj, 2).ToString, Integer) * 1024 + AscW(_Str_Out.Substring(jj + 2, 1))
                If _Str_Sub.Length = 1 Then
                    _Str_Sub = "000" & _Str_Sub
                ElseIf _Str_Sub.Length = 2 Then
                    _Str_Sub = "00" & _Str_Sub
                ElseIf _Str_Sub.Length = 3 Then
                    _Str_Sub = "0" & _Str_Sub
                End If
                _Str_In = _Str_In & _Str_Sub
            Next
            _Str_Out = _Str_In
            _Str_In = String.Empty
            Dim _Str_Sub1 As String
            For i = 0 To _Str_Out.Length - 1 Step 4
                _Str_Sub1 = String.Empty
                For j = 0 To 3
                    If CType(_Str_Out.Chars(i + j).ToString, Integer) - _List_Primes.Item(i / 4) < 0 Then
                        If CType(_Str_Out.Chars(i + j).ToString, Integer) - _List_Primes.Item(i / 4) Mod 10 < 0 Then
                            _Str_Sub1 = _Str_Sub1 & CType(_Str_Out.Chars(i + j).ToString, Integer) - _List_Primes.Item(i / 4) Mod 10 + 10
                        Else
                            _Str_Sub1 = _Str_Sub1 & CType(_Str_Out.Chars(i + j).ToString, Integer) - _List_Primes.Item(i / 4) Mod 10
                        End If
                    Else
                        _Str_Sub1 = _Str_Sub1 & CType(_Str_Out.Chars(i + j).ToString, Integer) - _List_Primes.Item(i / 4)
                    End If
                Next
                If _Str_Sub1.Length = 1 Then
                    _Str_Sub1 = "000" & _Str_Sub1
                ElseIf _Str_Sub1.Length = 2 Then
                    _Str_Sub1 = "00" & _Str_Sub1
                ElseIf _Str_Sub1.Length = 3 Then
                    _Str_Sub1 = "0" & _Str_Sub1
                End If
                _Str_In = _Str_In & _Str_Sub1
            Next
            _Str_Out = _Str_In
            _Str_In = String.Empty
            For q = 0 To _Str_Out.Length - 1 Step 4
                _Str_In = _Str_In & ChrW(CType(_Str_Out.Substring(q, 4).ToString, Integer))
            Next
            _Str_In = _Str_In.Replace(_Str_Refrence, "")
            If _Str_In.Length = 0 Then
                Return _Str_In
            End If
            If _Var_For_WebPage = ClsGlobal._Type_WebPage._BlogSky Or _Var_For_WebPage = ClsGlobal._Type_WebPage._Kgsoftir Then
                _Str_In = _Str_In.Substring(4, _Str_In.Length - 4)
            End If

            Return _Str_In
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function _CreateFileTableForSite_EncryptByPassPhrase_By_AscW(ByVal _Var_In As String, ByVal _var_Region As Integer, ByVal _var_Msg As String, ByVal _For_Web As Boolean, ByVal _var_For_WebPage As ClsGlobal._Type_WebPage) As String
        Try
            Dim i As Integer
            Dim j As Integer
            Dim q As Integer
            Dim _Num_Stop As Integer

            Dim _Str_In As String = String.Empty
            Dim _Str_Out As String = IIf(_var_For_WebPage = ClsGlobal._Type_WebPage._BlogSky Or _var_For_WebPage = ClsGlobal._Type_WebPage._Kgsoftir, _Str_Refrence & CStr(_var_Region).Substring(3, 1) & CStr(_var_Region).Substring(2, 1) & CStr(_var_Region).Substring(1, 1) & CStr(_var_Region).Substring(0, 1), String.Empty) + _Var_In

            Dim _List_Primes As New List(Of Long)
            _List_Primes = ClsGlobal._Find_Prime_Number_For_Index(_Str_Out.Length, True)
            Dim _Str_Sub As String
            For i = 0 To _Str_Out.Length - 1
                Dim x As Integer = AscW(_Str_Out.Chars(i))
                _Str_Sub = x.ToString
                If _Str_Sub.Length = 1 Then
                    _Str_Sub = "000" & _Str_Sub
                ElseIf _Str_Sub.Length = 2 Then
                    _Str_Sub = "00" & _Str_Sub
                ElseIf _Str_Sub.Length = 3 Then
                    _Str_Sub = "0" & _Str_Sub
                End If
                Dim _Str_Sub1 As String = String.Empty
                For j = 0 To _Str_Sub.ToString.Length - 1
                    _Str_Sub1 = _Str_Sub1 & (CType(_Str_Sub.ToString.Substring(j, 1), Integer) + _List_Primes.Item(i)) Mod 10
                Next
                _Num_Stop = (CType(_Str_Sub1, Integer) - CType(_Str_Sub1, Integer) Mod 1024) / 1024
                _Str_Sub1 = CType(_Str_Sub1, Integer) - (_Num_Stop * 1024)
                If _Str_Sub1.Length = 1 Then
                    _Str_Sub1 = "000" & _Str_Sub1
                ElseIf _Str_Sub1.Length = 2 Then
                    _Str_Sub1 = "00" & _Str_Sub1
                ElseIf _Str_Sub1.Length = 3 Then
                    _Str_Sub1 = "0" & _Str_Sub1
                End If
                _Str_Sub1 = (IIf(CType(_Num_Stop, String).Length = 1, "0" & _Num_Stop, CType(_Num_Stop, String))) + _Str_Sub1
                _Str_In = _Str_In & _Str_Sub1
            Next
            _Str_Out = _Str_In
            _Str_In = String.Empty
            For q = 0 To _Str_Out.Length - 1 Step 6
                _Str_In = _Str_In & _Str_Out.Substring(q, 2) & ChrW(CType(_Str_Out.Substring(q + 2, 4), Integer))
            Next
            _Str_In = _Fix_For_EncryptByPassPhrase(_Str_In, _For_Web)
            Return _Str_In
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function _GetCurrent_DataBase() As Boolean
        Dim _Return As Boolean = True
        Try
            Select Case ClsGlobal._CurrentMantaghe
                Case ClsGlobal._Manategh._Tehran_Ostan_Shahriar, ClsGlobal._Manategh._Tehran_Ostan_EslamShahr, ClsGlobal._Manategh._Tehran_Ostan_Rey2, ClsGlobal._Manategh._Tehran_Ostan_Varamin, ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi, ClsGlobal._Manategh._Tehran_Shahr_One, ClsGlobal._Manategh._Tehran_Shahr_Two, ClsGlobal._Manategh._Tehran_Shahr_Four, ClsGlobal._Manategh._Tehran_Shahr_Nine, ClsGlobal._Manategh._Tehran_Shahr_Ten, ClsGlobal._Manategh._Tehran_Shahr_Eleven, ClsGlobal._Manategh._Tehran_Shahr_Twelve, ClsGlobal._Manategh._Test, ClsGlobal._Manategh._Tehran_Shahr_Sixteen
                    If ClsGlobal._Current_DataBase = -1 Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.None Then
                        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network
                    End If
                Case Nothing
                    If ClsGlobal._Current_DataBase = -1 Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.None Then
                        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss
                    End If
                Case Else
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local
            End Select
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Then
                Dim _Str_Msg As String = String.Empty
                Dim ClsDb As New ClsDataBase
                _DataSource = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._DataSource)
                _InitialCatalog = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._InitialCatalog)
                _User = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._User)
                _Password = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._Password)
                _Keys = ClsDb._CreateKeyForData()
                If IsNothing(_DataSource) Then
                    MsgBox("عدم تعریف مشخصات سرویس دهنده خدمات بانک اطلاعاتی نرم افزار", MsgBoxStyle.Information, "")
                    Return False
                End If
                If IsNothing(_InitialCatalog) Then
                    MsgBox("عدم تعریف مشخصات بانک اطلاعاتی نرم افزار", MsgBoxStyle.Information, "")
                    Return False
                End If
                If IsNothing(_User) Then
                    MsgBox("عدم تعریف صحیح مشخصات نام کاربری جهت اتصال به بانک اطلاعاتی  نرم افزار", MsgBoxStyle.Information, "")
                    Return False
                End If
                If IsNothing(_Password) Then
                    MsgBox("عدم تعریف صحیح مشخصات رمز عبور جهت اتصال به بانک اطلاعاتی  نرم افزار", MsgBoxStyle.Information, "")
                    Return False
                End If
                If IsNothing(_Keys) Then
                    MsgBox("عدم تعریف صحیح مشخصات رمزگذاری اطلاعات جهت ذخیره در  بانک اطلاعاتی  نرم افزار", MsgBoxStyle.Information, "")
                    Return False
                End If
                _Return = _Check_Connection(_DataSource, _InitialCatalog, _User, _Password, False, _Str_Msg)
                If Not _Return Then
                    _Return = _Modify_UserName(False)
                End If
                If Not _Return Then
                    _Return = _Check_Connection(_DataSource, _InitialCatalog, _User, _Password, True, _Str_Msg)
                End If
                If Not _Return Then
                    MessageBox.Show(_Str_Msg, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                End If
            ElseIf ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                Dim _Str_Msg As String = String.Empty
                Dim ClsDb As New ClsDataBase
                _DataSource = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._DataSource)
                _InitialCatalog = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._InitialCatalog)
                _User = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._User)
                _Password = ClsDb._Set_DataSource(ClsGlobal._CurrentMantaghe, ClsGlobal._ParameterDataBase._Password)
                _Keys = ClsDb._CreateKeyForData()
                If IsNothing(_DataSource) Then
                    MsgBox("عدم تعریف مشخصات سرویس دهنده خدمات بانک اطلاعاتی نرم افزار", MsgBoxStyle.Information, "")
                    _Return = False
                ElseIf IsNothing(_InitialCatalog) Then
                    MsgBox("عدم تعریف مشخصات بانک اطلاعاتی نرم افزار", MsgBoxStyle.Information, "")
                    _Return = False
                ElseIf IsNothing(_User) Then
                    MsgBox("عدم تعریف صحیح مشخصات نام کاربری جهت اتصال به بانک اطلاعاتی  نرم افزار", MsgBoxStyle.Information, "")
                    _Return = False
                ElseIf IsNothing(_Password) Then
                    MsgBox("عدم تعریف صحیح مشخصات رمز عبور جهت اتصال به بانک اطلاعاتی  نرم افزار", MsgBoxStyle.Information, "")
                    _Return = False
                ElseIf IsNothing(_Keys) Then
                    MsgBox("عدم تعریف صحیح مشخصات رمزگذاری اطلاعات جهت ذخیره در  بانک اطلاعاتی  نرم افزار", MsgBoxStyle.Information, "")
                    _Return = False
                Else
                    _Return = _Check_Connection(_DataSource, _InitialCatalog, _User, _Password, False, _Str_Msg)
                    If Not _Return Then
                        _Return = _Check_Connection(_DataSource, _InitialCatalog, _User, _Password, True, _Str_Msg)
                    End If
                    If Not _Return Then
                        MessageBox.Show(_Str_Msg, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            _Return = False
        End Try
        Return _Return
    End Function

End Class
