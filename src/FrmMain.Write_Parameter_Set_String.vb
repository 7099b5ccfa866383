' Builds a semicolon-separated "type:value" string from a user's stored parameters, and rewrites
' the rank columns of a DataRow into display text based on its start date.
' _Write_Parameter_Calculate picks the user id: a user found by name, or _CurrentUser when no name
' is given. It then searches the parameter rows and encodes each one by category.
' _Set_String_Rotbeh and _Set_String_Rank change the passed row in place through GetString_Rotbe,
' GetString_RotbeHerfei and GetString_Rank. Both report any exception in a message box instead of
' throwing it. Dtstart is read as a year at characters 0-3, a month at 5-6 and a day at 8-9.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Janus.Windows.GridEX
Imports System.Windows.Forms
Imports Janus.Windows.UI
Imports Janus.Windows.UI.Dock
Partial Friend Class FrmMain
    Inherits Form
#Region " _Parameter Setting "
    ''' <summary>
    ''' Returns one entry per parameter row. A type whose text is shorter than 3 characters gets a
    ''' single leading "0", so type 5 becomes "05" and type 12 becomes "012", and the entries are
    ''' joined as "05:1;012:0;".
    ''' </summary>
    Shared Function _Write_Parameter_Calculate(Optional ByVal _var_User As String = "", Optional _var_Selection As ClsParameter._Selection = ClsParameter._Selection._Form580_Options_Calculator) As String
        'define info table
        Dim objnewRecord As New ClsParameter.InfoTable
        objnewRecord._Selection = _var_Selection
        ' An empty or all-space name falls through to the current user. ToLower does not change
        ' the emptiness test.
        If _var_User.Trim.ToLower <> "" Then
            'read User Info
            Dim objnewRecordUser As New ClsTbUserData.InfoTable
            objnewRecordUser._Selection = ClsTbUserData._Selection._NoLogged
            objnewRecordUser._Namek = _var_User.Trim
            objnewRecordUser._ID_Group = ClsGlobal._Current_Software
            Dim _UserInfo As ClsTbUserData = New ClsTbUserAccess()._Search(objnewRecordUser)
            ' The id is set only on exactly one match. With zero or several matches, _Id_TbUser
            ' keeps whatever the new InfoTable holds.
            If _UserInfo.Rows.Count = 1 Then
                objnewRecord._Id_TbUser = _UserInfo.Rows(0).Item("Id_TbUser")
            End If
        Else
            objnewRecord._Id_TbUser = _CurrentUser
        End If
        'search info
        Dim _SearchTB As ClsParameter = New ClsParameterAccess()._Search(objnewRecord, _TypeDataBase.None, "")

        Dim Str As String = String.Empty
        For Each Row As DataRow In _SearchTB.Rows()
            ' The case picks how a value, or a missing value, is written for each parameter type.
            Select Case Row("Type_TbPara")
                Case ClsGlobal.Parameter._Form580_Shoghl_RoundType, _
                   ClsGlobal.Parameter._Form580_Shoghl_Score_RoundType, _
                    ClsGlobal.Parameter._Form580_Shaghel_RoundType, ClsGlobal.Parameter._Form580_FogholAdeModiriat_RoundType, ClsGlobal.Parameter._Form580_FogholAdeIsargari_RoundType, _
                    ClsGlobal.Parameter._Form580_Vige_RoundType, ClsGlobal.Parameter._Form580_RotbeBandi_RoundType, _
                    ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_Zarib_Round_Digit, _
                    ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_Zarib_RoundType, ClsGlobal.Parameter._Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType, _
                    ClsGlobal.Parameter._Form580_Average_Hoghogh_RoundType, _
                    ClsGlobal.Parameter._Form580_ShowHeaderPrs_IN_Form2, _
                    ClsGlobal.Parameter._Form580_Hoghogh, ClsGlobal.Parameter._Form580_AutomaticSanavat
                    ' In this group of types a null value is written as 1, and any other value is
                    ' written as its raw text.
                    If IsDBNull(Row("Value_TbPara")) Then
                        Str += IIf(CStr(Row("Type_TbPara")).Length < 3, "0", "") & CStr(Row("Type_TbPara")) & ":1;"
                    Else
                        Str += IIf(CStr(Row("Type_TbPara")).Length < 3, "0", "") & CStr(Row("Type_TbPara")) & ":" & IIf(IsDBNull(Row("Value_TbPara")), 0, Row("Value_TbPara")) & ";"
                    End If
                ' For these types a null value is written as '' (two single quotes) instead of a
                ' number.
                Case ClsGlobal.Parameter._Form580_Tarmim_From_Date, ClsGlobal.Parameter._Form580_FogholadeTakhassosi_From_Date, ClsGlobal.Parameter._Form580_FogholadeKhas_From_Date, ClsGlobal.Parameter._Form580_FogholadeMashaghelKhadamati_From_Date, ClsGlobal.Parameter._Form580_FogholadeHemayatGhazaei_From_Date
                    If IsDBNull(Row("Value_TbPara")) Then
                        Str += IIf(CStr(Row("Type_TbPara")).Length < 3, "0", "") & CStr(Row("Type_TbPara")) & ":'';"
                    Else
                        Str += IIf(CStr(Row("Type_TbPara")).Length < 3, "0", "") & CStr(Row("Type_TbPara")) & ":" & IIf(IsDBNull(Row("Value_TbPara")), 0, Row("Value_TbPara")) & ";"
                    End If
                ' All other types are treated as flags. Only text exactly equal to "True" gives 1,
                ' so "False", "1" and null all give 0.
                Case Else
                    If IsDBNull(Row("Value_TbPara")) Then
                        Str += IIf(CStr(Row("Type_TbPara")).Length < 3, "0", "") & CStr(Row("Type_TbPara")) & ":0;"
                    Else
                        Str += IIf(CStr(Row("Type_TbPara")).Length < 3, "0", "") & CStr(Row("Type_TbPara")) & ":" & IIf(IsDBNull(Row("Value_TbPara")), 0, IIf(Row("Value_TbPara").ToString = "True", 1, 0)) & ";"
                    End If
            End Select
        Next
        ' With no parameter rows the result is an empty string.
        Return Str
    End Function
#End Region
#Region "Set Rotbeh And Rank Str"
    ''' <summary>
    ''' Works only when Dtstart is not null. Start dates before month 7 of 1398 use the RotbeHerfei
    ''' rules, for example "1398/06/15". Later numeric RotbeHokm values take the maximum-comparison
    ''' branch, for example "1398/07/01".
    ''' </summary>
    Public Sub _Set_String_Rotbeh(ByRef objRow As DataRow)
        Try
            If Not IsDBNull(objRow("Dtstart")) Then
                ' A Dtstart shorter than 7 characters makes Substring throw, and the Catch below
                ' reports the error.
                If CDbl(objRow("Dtstart").ToString.Substring(0, 4)) < 1398 Or (CDbl(objRow("Dtstart").ToString.Substring(0, 4)) = 1398 And CDbl(objRow("Dtstart").ToString.Substring(5, 2)) < 7) Then
                    If Not IsDBNull(objRow("RotbeHerfei")) Then
                        If IsNumeric(objRow("RotbeHerfei")) Then
                            ' A RotbeHerfei of 0 means RotbeShoghli is converted from its own
                            ' number. A non-zero value overwrites RotbeShoghli with the
                            ' RotbeHerfei text. A non-numeric RotbeHerfei leaves the row
                            ' unchanged.
                            If objRow("RotbeHerfei") = 0 Then
                                If IsNumeric(objRow("RotbeShoghli")) Then
                                    objRow("RotbeShoghli") = GetString_Rotbe(objRow("RotbeShoghli"))
                                End If
                            Else
                                objRow("RotbeShoghli") = GetString_RotbeHerfei(objRow("RotbeHerfei"))
                            End If
                        End If
                    Else
                        If IsNumeric(objRow("RotbeShoghli")) Then
                            objRow("RotbeShoghli") = GetString_Rotbe(objRow("RotbeShoghli"))
                        Else
                            objRow("RotbeShoghli") = objRow("RotbeShoghli")
                        End If
                    End If
                    ' Same rule for the ruling columns. The Rotbe_Hokm column is read, but the
                    ' result goes into RotbeHokm.
                    If Not IsDBNull(objRow("RotbeHerfei_Hokm")) Then
                        If IsNumeric(objRow("RotbeHerfei_Hokm")) Then
                            If objRow("RotbeHerfei_Hokm") = 0 Then
                                If IsNumeric(objRow("Rotbe_Hokm")) Then
                                    objRow("RotbeHokm") = GetString_Rotbe(objRow("Rotbe_Hokm"))
                                End If
                            Else
                                objRow("RotbeHokm") = GetString_RotbeHerfei(objRow("RotbeHerfei_Hokm"))
                            End If
                        End If
                    Else
                        If IsNumeric(objRow("RotbeHokm")) Then
                            objRow("RotbeHokm") = GetString_Rotbe(objRow("RotbeHokm"))
                        Else
                            objRow("RotbeHokm") = objRow("RotbeHokm")
                        End If
                    End If
                ElseIf IsNumeric(objRow("RotbeHokm")) Then
                    '----- Compare Rotbe And GradeRotbe ------
                    Dim Tb_Hokm, Tb_esteghdad As New DataTable("TbMax")
                    ' Each one-column table collects candidate values, with nulls as 0. Tb_Hokm
                    ' holds RotbeHokm, RotbeHerfei and GradeRotbeHokm. Tb_esteghdad holds
                    ' RotbeShoghli and GradeRotbe.
                    Tb_Hokm.Columns.Add("Value", GetType(Integer))
                    Tb_esteghdad.Columns.Add("Value", GetType(Integer))

                    Dim objRow_TbHe As DataRow
                    objRow_TbHe = Tb_Hokm.NewRow
                    objRow_TbHe.Item("Value") = IIf(IsDBNull(objRow("RotbeHokm")), 0, objRow("RotbeHokm"))
                    Tb_Hokm.Rows.Add(objRow_TbHe)
                    objRow_TbHe = Tb_Hokm.NewRow
                    objRow_TbHe.Item("Value") = IIf(IsDBNull(objRow("RotbeHerfei")), 0, objRow("RotbeHerfei"))
                    Tb_Hokm.Rows.Add(objRow_TbHe)
                    objRow_TbHe = Tb_Hokm.NewRow
                    objRow_TbHe.Item("Value") = IIf(IsDBNull(objRow("GradeRotbeHokm")), 0, objRow("GradeRotbeHokm"))
                    Tb_Hokm.Rows.Add(objRow_TbHe)

                    objRow_TbHe = Tb_esteghdad.NewRow
                    objRow_TbHe.Item("Value") = IIf(IsDBNull(objRow("RotbeShoghli")), 0, objRow("RotbeShoghli"))
                    Tb_esteghdad.Rows.Add(objRow_TbHe)
                    objRow_TbHe = Tb_esteghdad.NewRow
                    objRow_TbHe.Item("Value") = IIf(IsDBNull(objRow("GradeRotbe")), 0, objRow("GradeRotbe"))
                    Tb_esteghdad.Rows.Add(objRow_TbHe)
                    Dim dv1 As New DataView()
                    dv1.Table = Tb_esteghdad
                    ' A descending sort puts the largest candidate at index 0. For example,
                    ' RotbeShoghli 3 and GradeRotbe 5 put 5 first.
                    dv1.Sort = " Value Desc "

                    Dim dv As New DataView()
                    dv.Table = Tb_Hokm
                    dv.Sort = " Value Desc "
                    ' Raises the value only when _Form580_Replace_Rotbe_GradeRotbe is on and the
                    ' current value is below the maximum. For example, RotbeHokm 2, RotbeHerfei 0
                    ' and GradeRotbeHokm 4 give 4. "And" evaluates both operands.
                    If _Form580_Replace_Rotbe_GradeRotbe And IIf(IsDBNull(objRow("RotbeHokm")), 0, objRow("RotbeHokm")) < dv.Item(0).Item("Value") Then
                        objRow("RotbeHokm") = dv.Item(0).Item("Value")
                    End If
                    If _Form580_Replace_Rotbe_GradeRotbe And IIf(IsDBNull(objRow("RotbeShoghli")), 0, objRow("RotbeShoghli")) < dv1.Item(0).Item("Value") Then
                        objRow("RotbeShoghli") = dv1.Item(0).Item("Value")
                    End If
                    ' The conversion to text comes after the raise so that the comparisons above
                    ' work on numbers.
                    objRow("RotbeHokm") = GetString_Rotbe(objRow("RotbeHokm"))
                    objRow("RotbeShoghli") = GetString_Rotbe(objRow("RotbeShoghli"))
                End If
            End If
        Catch ex As Exception
            ' The row may be left partly converted when an error is reported here.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Ranks are kept only for start dates after "1400/06/30": a later year, month 7 or later of
    ''' 1400, or day 31 of month 6. For example, "1400/06/30" clears both columns and "1400/06/31"
    ''' keeps them.
    ''' </summary>
    Public Sub _Set_String_Rank(ByRef objRow As DataRow)
        Try
            If Not IsDBNull(objRow("Dtstart")) Then
                ' "Or" evaluates every operand, so any Dtstart shorter than 10 characters throws
                ' here, even for years after 1400.
                If CDbl(objRow("Dtstart").ToString.Substring(0, 4)) > 1400 Or (CDbl(objRow("Dtstart").ToString.Substring(0, 4)) = 1400 And CDbl(objRow("Dtstart").ToString.Substring(5, 2)) > 6) Or (CDbl(objRow("Dtstart").ToString.Substring(0, 4)) = 1400 And CDbl(objRow("Dtstart").ToString.Substring(5, 2)) = 6 And CDbl(objRow("Dtstart").ToString.Substring(8, 2)) = 31) Then
                    If Not IsDBNull(objRow("RankHokm")) Then
                        If IsNumeric(objRow("RankHokm")) Then
                            ' A rank of 0 becomes an empty string, and a non-zero rank becomes its
                            ' GetString_Rank text. Non-numeric values stay as they are.
                            If objRow("RankHokm") = 0 Then
                                objRow("RankHokm") = ""
                            Else
                                objRow("RankHokm") = GetString_Rank(objRow("RankHokm"))
                            End If
                        End If
                    End If
                    If Not IsDBNull(objRow("Rank")) Then
                        If IsNumeric(objRow("Rank")) Then
                            If objRow("Rank") = 0 Then
                                objRow("Rank") = ""
                            Else
                                objRow("Rank") = GetString_Rank(objRow("Rank"))
                            End If
                        End If
                    End If
                Else
                    ' Both rank columns are cleared for earlier start dates.
                    objRow("Rank") = ""
                    objRow("RankHokm") = ""
                End If
            Else
                ' A null Dtstart also clears both rank columns.
                objRow("Rank") = ""
                objRow("RankHokm") = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region
End Class
