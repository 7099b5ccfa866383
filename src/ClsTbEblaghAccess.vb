' Builds parameterized SQL against table Tb71 from the filled fields of an info structure, then
' hands it to a fresh ClsDataBase instance to read, insert, update or delete rows. Each method
' appends text to _StrSql and adds entries to _lstParameterName and _lstParameterValue in the same
' order, so each name stays paired with its value by index. A field is used only when it differs
' from its empty value (empty string, zero or _None), so callers choose filters or columns by
' filling fields. A local BooCheck flag records whether a clause has already been written, which
' decides whether a joining " and " or comma is needed first. _SearchView reuses the finished Tb71
' filter as a subquery that is left-joined to a selection from Tb22.
Imports System.Data.SqlServerCe

Public Class ClsTbEblaghAccess
    Public Function _Search(ByVal _info As ClsTbEblaghData.infoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbEblaghData
        Dim _DataBase As New ClsDataBase
        ' The column list comes from ClsTbEblaghData._GetSqlCommand, so the selected columns match
        ' what the ClsTbEblaghData passed to _ReadData expects.
        _DataBase._StrSql = " Select " & ClsTbEblaghData._GetSqlCommand & " From Tb71"
        Dim sqlWhere As String = String.Empty
        ' BooCheck stays False until the first condition is written. Each later condition checks
        ' it so that " and " goes only between conditions, never at the front.
        Dim BooCheck As Boolean = False


        Dim i As Integer
        With _info


            ' This is the first possible condition and BooCheck is still False here, so it never
            ' needs a joining prefix.
            If ._DtEnd <> String.Empty Then
                BooCheck = True
                sqlWhere &= "Col861=@Col861"
                _DataBase._lstParameterName.Add("@Col861")
                _DataBase._lstParameterValue.Add(._DtEnd)
            End If

            If ._DtStart <> String.Empty Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col860=@Col860"
                _DataBase._lstParameterName.Add("@Col860")
                _DataBase._lstParameterValue.Add(._DtStart)
            End If

            If ._hour <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col862=@Col862"
                _DataBase._lstParameterName.Add("@Col862")
                _DataBase._lstParameterValue.Add(._hour)
            End If

            If ._HourHesab <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col863=@Col863"
                _DataBase._lstParameterName.Add("@Col863")
                _DataBase._lstParameterValue.Add(._HourHesab)
            End If

            If ._ID_TBUser <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col864=@Col864"
                _DataBase._lstParameterName.Add("@Col864")
                _DataBase._lstParameterValue.Add(._ID_TBUser)
            End If

            If ._ID_TBPost <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col865=@Col865"
                _DataBase._lstParameterName.Add("@Col865")
                _DataBase._lstParameterValue.Add(._ID_TBPost)
            End If


            ' The ids in _lst are concatenated into the SQL text as a literal IN list, not passed
            ' as parameters. If _lst is Nothing or empty, no condition is added. For example, a
            ' list of 4 and 9 gives "Tb71.Col857 in ( 4,9)".
            If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                If BooCheck Then
                    sqlWhere &= " And "
                End If
                BooCheck = True
                sqlWhere &= "Tb71.Col857 in ( " & _lst(0)
                For i = 1 To _lst.Count - 1
                    sqlWhere &= "," & _lst(i)
                Next
                sqlWhere &= ")"
            End If

            ' _Selected decides how _ID_TbPrs and _ID_TbHBedehiKosor take part in the filter. An
            ' unlisted value adds neither of them.
            Select Case ._Selected
                ' _Prs always adds the Col857 IS NULL test, even when _ID_TbPrs is zero. It then
                ' optionally ANDs Col866 with _ID_TbPrs. _ID_TbHBedehiKosor is ignored in this
                ' branch.
                Case ClsTbEblaghData._Selected._Prs
                    If BooCheck Then
                        sqlWhere &= " And "
                    End If
                    BooCheck = True
                    sqlWhere &= "Col857 IS NULL "
                    If ._ID_TbPrs <> 0 Then
                        If BooCheck Then
                            sqlWhere &= " and "
                        End If
                        BooCheck = True
                        sqlWhere &= "Col866=@Col866"
                        _DataBase._lstParameterName.Add("@Col866")
                        _DataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If


                ' _Bedhi makes the two ids alternatives instead of joint conditions. With both set
                ' and an earlier filter present, the text is " and (Col866=@Col866 or
                ' Col857=@Col857)". With only _ID_TbHBedehiKosor set it is " and
                ' (Col857=@Col857)", or just "(Col857=@Col857)" when nothing came before. With
                ' neither set, nothing is added.
                Case ClsTbEblaghData._Selected._Bedhi
                    If ._ID_TbPrs <> 0 Then
                        If BooCheck Then
                            sqlWhere &= " and "
                        End If
                        BooCheck = True
                        sqlWhere &= "(Col866=@Col866"
                        _DataBase._lstParameterName.Add("@Col866")
                        _DataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    ' The opening parenthesis is written only by whichever branch starts the
                    ' group. When _ID_TbPrs already opened it, only " or " is needed before
                    ' Col857.
                    If ._ID_TbHBedehiKosor <> 0 Then
                        If ._ID_TbPrs <> 0 Then
                            sqlWhere &= " or "
                        ElseIf BooCheck Then
                            sqlWhere &= " and ("
                        Else
                            sqlWhere &= "("
                        End If
                        BooCheck = True
                        sqlWhere &= "Col857=@Col857)"
                        _DataBase._lstParameterName.Add("@Col857")
                        _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                    ' When only _ID_TbPrs was written, this closes the parenthesis that was opened
                    ' before Col866, giving "(Col866=@Col866)".
                    ElseIf ._ID_TbPrs <> 0 Then
                        sqlWhere &= ")"
                    End If


                ' _None ANDs each non-zero id as a separate condition, so a row must match both
                ' when both are set.
                Case ClsTbEblaghData._Selected._None

                    If ._ID_TbPrs <> 0 Then
                        If BooCheck Then
                            sqlWhere &= " and "
                        End If
                        BooCheck = True
                        sqlWhere &= "Col866=@Col866"
                        _DataBase._lstParameterName.Add("@Col866")
                        _DataBase._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    If ._ID_TbHBedehiKosor <> 0 Then
                        If BooCheck Then
                            sqlWhere &= " and "
                        End If
                        BooCheck = True
                        sqlWhere &= "Col857=@Col857"
                        _DataBase._lstParameterName.Add("@Col857")
                        _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                    End If

                ' _Unit keeps only rows whose Col868 is not NULL and ignores both _ID_TbPrs and
                ' _ID_TbHBedehiKosor.
                Case ClsTbEblaghData._Selected._Unit
                    If BooCheck Then
                        sqlWhere &= " and "
                    End If
                    BooCheck = True
                    sqlWhere &= "Col868 is Not NULL "

            End Select


        End With
        ' The Where keyword is added only when at least one condition was written. With an empty
        ' info and no list, every row of Tb71 is read.
        If BooCheck Then

            _DataBase._StrSql &= " Where " & sqlWhere
        End If

        Return _DataBase._ReadData(New ClsTbEblaghData, _Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Builds the same Tb71 filter as _Search, except that _Selected is not consulted. It then uses
    ''' that filter as a subquery left-joined to a Tb22 selection on ID_TbPrs, so each selected Tb22
    ''' row appears with empty Tb71 columns where no match exists. The combined rows fill a new
    ''' ClsTbEblaghView.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbEblaghView.infoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbEblaghView
        Dim _DataBase As New ClsDataBase
        ' The Tb71 column list still comes from ClsTbEblaghData._GetSqlCommand, even though the
        ' filter fields are read from ClsTbEblaghView.infoTable.
        _DataBase._StrSql = " Select " & ClsTbEblaghData._GetSqlCommand & " From Tb71"
        Dim sqlWhere As String = String.Empty
        Dim BooCheck As Boolean = False
        Dim StrTable71 As String
        Dim i As Integer
        With _info
            If ._DtEnd <> String.Empty Then
                BooCheck = True
                sqlWhere &= "Col861=@Col861"
                _DataBase._lstParameterName.Add("@Col861")
                _DataBase._lstParameterValue.Add(._DtEnd)
            End If

            If ._DtStart <> String.Empty Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col860=@Col860"
                _DataBase._lstParameterName.Add("@Col860")
                _DataBase._lstParameterValue.Add(._DtStart)
            End If

            If ._hour <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col862=@Col862"
                _DataBase._lstParameterName.Add("@Col862")
                _DataBase._lstParameterValue.Add(._hour)
            End If

            If ._HourHesab <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col863=@Col863"
                _DataBase._lstParameterName.Add("@Col863")
                _DataBase._lstParameterValue.Add(._HourHesab)
            End If

            If ._ID_TBUser <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col864=@Col864"
                _DataBase._lstParameterName.Add("@Col864")
                _DataBase._lstParameterValue.Add(._ID_TBUser)
            End If

            If ._ID_TBPost <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col865=@Col865"
                _DataBase._lstParameterName.Add("@Col865")
                _DataBase._lstParameterValue.Add(._ID_TBPost)
            End If


            If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                If BooCheck Then
                    sqlWhere &= " And "
                End If
                BooCheck = True
                sqlWhere &= "Tb71.Col857 in ( " & _lst(0)
                For i = 1 To _lst.Count - 1
                    sqlWhere &= "," & _lst(i)
                Next
                sqlWhere &= ")"
            End If
            ' Unlike _Search, _ID_TbPrs and _ID_TbHBedehiKosor are always ANDed here whenever they
            ' are non-zero.
            If ._ID_TbPrs <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col866=@Col866"
                _DataBase._lstParameterName.Add("@Col866")
                _DataBase._lstParameterValue.Add(._ID_TbPrs)
            End If

            If ._ID_TbHBedehiKosor <> 0 Then
                If BooCheck Then
                    sqlWhere &= " and "
                End If
                BooCheck = True
                sqlWhere &= "Col857=@Col857"
                _DataBase._lstParameterName.Add("@Col857")
                _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
            End If



        End With
        If BooCheck Then

            _DataBase._StrSql &= " Where " & sqlWhere
        End If


        ' This saves the finished Tb71 query before _StrSql is overwritten with the Tb22 query.
        ' The parameter lists are not cleared, so the Tb71 parameters stay in place and serve the
        ' final combined statement.
        StrTable71 = _DataBase._StrSql

        ' The column expression for Tb22 depends on the target.
        ' _Select_Source_By_DecryptByPassPhrase is used only when the caller left
        ' _Var_TypeDataBase as None and the global current database is Network or
        ' Local_SqlExperss. Every other case uses _Select_Source_By_Caption. The parentheses make
        ' the Or apply only to the two global database checks.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

            _DataBase._StrSql = "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
        Else
            _DataBase._StrSql = "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " from Tb22"
        End If
        ' This resets the clause state for the separate Tb22 filter. The shared parameter lists
        ' are kept on purpose.
        BooCheck = False
        sqlWhere = String.Empty
        ' A non-zero _ID_TbPrs narrows Tb22 by Col170 and Tb71 by Col866 with the same value, so
        ' both sides of the join are restricted. The parameter names differ (@Col170 and @Col866),
        ' so no name is added twice.
        If _info._ID_TbPrs <> 0 Then
            BooCheck = True
            sqlWhere &= "Col170=@Col170"
            _DataBase._lstParameterName.Add("@Col170")
            _DataBase._lstParameterValue.Add(_info._ID_TbPrs)
        End If
        If BooCheck Then

            _DataBase._StrSql &= " Where " & sqlWhere
        End If
        ' The final statement has the shape "Select * From (<Tb22 query>) as Tb22 left outer join
        ' ( <Tb71 query> ) as Tb71 on Tb22.ID_TbPrs=Tb71.ID_TbPrs". For this join to work, both
        ' column lists must expose a column named ID_TbPrs.
        _DataBase._StrSql = "Select * From (" & _DataBase._StrSql & ") as Tb22"
        _DataBase._StrSql &= " left  outer join ( " & StrTable71 & " ) as Tb71 on "
        _DataBase._StrSql &= "Tb22.ID_TbPrs="
        _DataBase._StrSql &= "Tb71.ID_TbPrs"
        Return _DataBase._ReadData(New ClsTbEblaghView, _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Builds the column list and the value-placeholder list side by side. It writes only the
    ''' fields that are set, or that are flagged for update, and returns the Long produced by
    ''' _InsertData on the default database with an empty path.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbEblaghData.infoTable) As Long
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb71 ( "
        Dim StrColumn As String = String.Empty
        Dim StrValuePara As String = String.Empty


        ' One BooCheck flag controls the commas in both StrColumn and StrValuePara. This keeps
        ' column i and placeholder i at the same position.
        Dim BooCheck As Boolean = False
        With _info
            If ._DtEnd <> String.Empty Then
                BooCheck = True
                ' This is the first possible column, so it assigns instead of appending because
                ' both strings are still empty.
                StrColumn = "Col861"
                StrValuePara = "@Col861"

                _DataBase._lstParameterName.Add("@Col861")
                _DataBase._lstParameterValue.Add(._DtEnd)

            End If

            If ._DtStart <> String.Empty Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col860"
                StrValuePara &= "@Col860"

                _DataBase._lstParameterName.Add("@Col860")
                _DataBase._lstParameterValue.Add(._DtStart)
            End If


            ' This column is written only when the id is non-zero, so an insert never stores 0 in
            ' Col857.
            If ._ID_TbHBedehiKosor <> 0 Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col857"
                StrValuePara &= "@Col857"
                _DataBase._lstParameterName.Add("@Col857")
                _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
            End If
            If ._hour <> 0 Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col862"
                StrValuePara &= "@Col862"

                _DataBase._lstParameterName.Add("@Col862")
                _DataBase._lstParameterValue.Add(._hour)
            End If

            If ._HourHesab <> 0 Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col863"
                StrValuePara &= "@Col863"

                _DataBase._lstParameterName.Add("@Col863")
                _DataBase._lstParameterValue.Add(._HourHesab)
            End If


            ' Col867 is written when it has text or when _Update_Dt_TbEblagh is anything other
            ' than _No. That flag lets an empty string be inserted on purpose.
            If ._Dt_TbEblagh <> String.Empty Or
                    ._Update_Dt_TbEblagh <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col867"
                StrValuePara &= "@Col867"

                _DataBase._lstParameterName.Add("@Col867")
                _DataBase._lstParameterValue.Add(._Dt_TbEblagh)
            End If

            ' Col868 follows the same rule as Col867: it is written when it has text or when
            ' _Update_Unit_TbEblagh differs from _No.
            If ._Unit_TbEblagh <> String.Empty Or
                    ._Update_Unit_TbEblagh <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col868"
                StrValuePara &= "@Col868"

                _DataBase._lstParameterName.Add("@Col868")
                _DataBase._lstParameterValue.Add(._Unit_TbEblagh)
            End If

            If ._Sn_TbEblagh <> String.Empty Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col858"
                StrValuePara &= "@Col858"

                _DataBase._lstParameterName.Add("@Col858")
                _DataBase._lstParameterValue.Add(._Sn_TbEblagh)
            End If



            If ._Dt_Register_TbEblagh <> String.Empty Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col859"
                StrValuePara &= "@Col859"

                _DataBase._lstParameterName.Add("@Col859")
                _DataBase._lstParameterValue.Add(._Dt_Register_TbEblagh)
            End If
            If ._Dt_Request_TbEblagh <> String.Empty Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col870"
                StrValuePara &= "@Col870"

                _DataBase._lstParameterName.Add("@Col870")
                _DataBase._lstParameterValue.Add(._Dt_Request_TbEblagh)
            End If
            ' The status is stored as the text of its underlying integer. For example, an enum
            ' member with value 2 is written as "2". _None leaves the column out.
            If ._Status_TbEblagh <> ClsGlobal._StateHokm._None Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col869"
                StrValuePara &= "@Col869"

                _DataBase._lstParameterName.Add("@Col869")
                _DataBase._lstParameterValue.Add(CStr(CInt(._Status_TbEblagh)))
            End If
            If ._ID_TBUser <> 0 Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col864"
                StrValuePara &= "@Col864"

                _DataBase._lstParameterName.Add("@Col864")
                _DataBase._lstParameterValue.Add(._ID_TBUser)
            End If


            If ._ID_TbPrs <> 0 Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col866"
                StrValuePara &= "@Col866"
                _DataBase._lstParameterName.Add("@Col866")
                _DataBase._lstParameterValue.Add(._ID_TbPrs)
            End If


            If ._ID_TBPost <> 0 Then
                If BooCheck Then
                    StrColumn &= ","
                    StrValuePara &= ","

                End If
                BooCheck = True
                StrColumn &= "Col865"
                StrValuePara &= "@Col865"
                _DataBase._lstParameterName.Add("@Col865")
                _DataBase._lstParameterValue.Add(._ID_TBPost)
            End If


        End With
        ' The column and Values lists are appended only when at least one field was chosen.
        If BooCheck Then
            _DataBase._StrSql = _DataBase._StrSql & StrColumn & " ) Values ( " & StrValuePara & ")"
        End If

        ' Inserts always go to ClsGlobal._TypeDataBase.None with an empty path. No caller-supplied
        ' target is accepted here, unlike the search methods.
        Return _DataBase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Builds a SET list from the chosen fields and targets the row whose Col856 equals
    ''' _ID_TbEblagh. _ID_TbEblagh itself is never checked for zero. If no field qualifies, no
    ''' statement runs and the function ends without a Return, so it yields the Boolean default,
    ''' False.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbEblaghData.infoTable) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Update Tb71 Set "
        Dim BooCheck As Boolean = False
        With _info
            ' The first assignment needs no comma because BooCheck is still False here. Each later
            ' field adds a comma only when something came before it.
            If ._DtEnd <> String.Empty Then
                BooCheck = True
                _DataBase._StrSql &= "Col861=@Col861"
                _DataBase._lstParameterName.Add("@Col861")
                _DataBase._lstParameterValue.Add(._DtEnd)
            End If

            If ._DtStart <> String.Empty Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col860=@Col860"
                _DataBase._lstParameterName.Add("@Col860")
                _DataBase._lstParameterValue.Add(._DtStart)
            End If
            If ._ID_TbHBedehiKosor <> 0 Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col857=@Col857"
                _DataBase._lstParameterName.Add("@Col857")
                _DataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
            End If


            ' The _Update_ flags allow a column to be set to zero or empty text. For example,
            ' _hour = 0 with _Update_hour not equal to _No writes 0 to Col862. With _No, Col862 is
            ' left unchanged.
            If ._hour <> 0 Or ._Update_hour <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col862=@Col862"
                _DataBase._lstParameterName.Add("@Col862")
                _DataBase._lstParameterValue.Add(._hour)
            End If

            If ._HourHesab <> 0 Or ._Update_HourHesab <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col863=@Col863"
                _DataBase._lstParameterName.Add("@Col863")
                _DataBase._lstParameterValue.Add(._HourHesab)
            End If

            ' Col858, Col868, Col867 and Col859 follow the same flag rule. Empty text is written
            ' when the matching _Update_ flag differs from _No.
            If ._Sn_TbEblagh <> String.Empty Or ._Update_Sn_TbEblagh <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col858=@Col858"
                _DataBase._lstParameterName.Add("@Col858")
                _DataBase._lstParameterValue.Add(._Sn_TbEblagh)
            End If
            If ._Unit_TbEblagh <> String.Empty Or ._Update_Unit_TbEblagh <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col868=@Col868"
                _DataBase._lstParameterName.Add("@Col868")
                _DataBase._lstParameterValue.Add(._Unit_TbEblagh)
            End If
            If ._Dt_TbEblagh <> String.Empty Or ._Update_Dt_TbEblagh <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col867=@Col867"
                _DataBase._lstParameterName.Add("@Col867")
                _DataBase._lstParameterValue.Add(._Dt_TbEblagh)
            End If


            If ._Dt_Register_TbEblagh <> String.Empty Or ._Update_Dt_Register_TbEblagh <> ClsGlobal._Updated._No Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col859=@Col859"
                _DataBase._lstParameterName.Add("@Col859")
                _DataBase._lstParameterValue.Add(._Dt_Register_TbEblagh)
            End If
            ' Col870, Col864, Col869, Col866, Col865 and Col857 have no update flag. An empty or
            ' zero value here leaves the stored column as it is.
            If ._Dt_Request_TbEblagh <> String.Empty Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col870=@Col870"
                _DataBase._lstParameterName.Add("@Col870")
                _DataBase._lstParameterValue.Add(._Dt_Request_TbEblagh)
            End If
            If ._ID_TBUser <> 0 Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col864=@Col864"
                _DataBase._lstParameterName.Add("@Col864")
                _DataBase._lstParameterValue.Add(._ID_TBUser)
            End If
            If ._Status_TbEblagh <> ClsGlobal._StateHokm._None Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col869=@Col869"
                _DataBase._lstParameterName.Add("@Col869")
                ' As in _Insert, the status enum is stored as the text of its integer value.
                _DataBase._lstParameterValue.Add(CStr(CInt(._Status_TbEblagh)))
            End If
            If ._ID_TbPrs <> 0 Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col866=@Col866"
                _DataBase._lstParameterName.Add("@Col866")
                _DataBase._lstParameterValue.Add(._ID_TbPrs)
            End If
            If ._ID_TBPost <> 0 Then
                If BooCheck Then
                    _DataBase._StrSql &= ","
                End If
                BooCheck = True
                _DataBase._StrSql &= "Col865=@Col865"
                _DataBase._lstParameterName.Add("@Col865")
                _DataBase._lstParameterValue.Add(._ID_TBPost)
            End If


            ' The Where clause and its @Col856 parameter are added only when there is at least one
            ' assignment. This also places @Col856 last in the parameter lists.
            If BooCheck Then
                _DataBase._StrSql &= " Where Col856=@Col856"
                _DataBase._lstParameterName.Add("@Col856")
                _DataBase._lstParameterValue.Add(._ID_TbEblagh)

                Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With


    End Function
    ''' <summary>
    ''' Deletes every Tb71 row whose Col856 equals _Nserial on the default database. _Delete builds
    ''' exactly the same statement.
    ''' </summary>
    Public Function _Delete_All(ByVal _Nserial As String) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Delete From Tb71 Where "
        _DataBase._StrSql &= "Col856 = @Col856"
        _DataBase._lstParameterName.Add("@Col856")
        _DataBase._lstParameterValue.Add(_Nserial)
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

    End Function
    ''' <summary>
    ''' Removes rows by Col856 through the same parameterized form as _Delete_All and returns the
    ''' Boolean from _ExecuteData.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As String) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Delete From Tb71 Where "
        _DataBase._StrSql &= "Col856 = @Col856"
        _DataBase._lstParameterName.Add("@Col856")
        _DataBase._lstParameterValue.Add(_Nserial)
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

    End Function

    ''' <summary>
    ''' Runs against the Transfer database at _strPath. It removes Tb71 rows whose Col857 is not
    ''' among the Col856 values of Tb32. Under standard SQL NOT IN rules, rows with a NULL Col857
    ''' are kept, and if the subquery returns any NULL Col856 then no row is deleted.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb71"
        _DataBase._StrSql &= " Where Col857"
        _DataBase._StrSql &= " not in ( Select Col856 From "
        _DataBase._StrSql &= "Tb32)"
        ' The database type is fixed to Transfer here. _strPath is the only caller input, and no
        ' parameters are added.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function
End Class
